''' <summary>
''' Lets the user edit a title and a unit for each of six channels, kept in My.Settings. Load copies
''' the twelve stored strings into text boxes and then sets Openflag. OK writes all twelve boxes
''' back and saves them; Cancel closes the form without writing. Each title box's Leave handler
''' compares its text with the other five titles and appends "_1" until it matches none of them.
''' Openflag is the only state the handlers share, and each check is skipped until Load has
''' finished.
''' </summary>
Public Class CustumizeTitle
    ''' <summary>
    ''' Read by all six title Leave handlers; while False, each returns without comparing anything.
    ''' </summary>
    Dim Openflag As Boolean = False
    Private Sub CustumizeTitle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TXTtitleCH1.Text = My.Settings.CH1Title
        TXTtitleCH2.Text = My.Settings.CH2Title
        TXTtitleCH3.Text = My.Settings.CH3Title
        TXTtitleCH4.Text = My.Settings.CH4Title
        TXTtitleCH5.Text = My.Settings.CH5Title
        TXTtitleCH6.Text = My.Settings.CH6Title
        ' Unit boxes have no Leave handler, so two channels may share a unit such as "V".
        TXTCH1Unit.Text = My.Settings.CH1Unit
        TXTCH2Unit.Text = My.Settings.CH2Unit
        TXTCH3Unit.Text = My.Settings.CH3Unit
        TXTCH4Unit.Text = My.Settings.CH4Unit
        TXTCH5Unit.Text = My.Settings.CH5Unit
        TXTCH6Unit.Text = My.Settings.CH6Unit
        ' Set only after all twelve boxes are filled, so names already saved are checked only
        ' once the user leaves a box.
        Openflag = True
    End Sub

    ''' <summary>
    ''' Copies every box to the in-memory My.Settings, then Save persists all twelve values
    ''' together.
    ''' </summary>
    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        My.Settings.CH1Title = TXTtitleCH1.Text
        My.Settings.CH2Title = TXTtitleCH2.Text
        My.Settings.CH3Title = TXTtitleCH3.Text
        My.Settings.CH4Title = TXTtitleCH4.Text
        My.Settings.CH5Title = TXTtitleCH5.Text
        My.Settings.CH6Title = TXTtitleCH6.Text
        My.Settings.CH1Unit = TXTCH1Unit.Text
        My.Settings.CH2Unit = TXTCH2Unit.Text
        My.Settings.CH3Unit = TXTCH3Unit.Text
        My.Settings.CH4Unit = TXTCH4Unit.Text
        My.Settings.CH5Unit = TXTCH5Unit.Text
        My.Settings.CH6Unit = TXTCH6Unit.Text
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Closes without touching My.Settings, so edits made since the last OK are discarded.
    ''' </summary>
    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    Private Sub TXTtitleCH1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXTtitleCH1.Leave
        ' The check runs when the box loses focus, not on each key, so with CH2 named "A",
        ' typing "AB" here keeps "AB".
        If Openflag = True AndAlso TXTtitleCH1.Text <> "" Then

            ' Holds five results, one for each other channel. Any zero triggers the rename, so the
            ' order of the checks only affects which match is found first. For example, CH1 "Temp"
            ' with CH3 "Temp" gives compareValue(1) = 0, and CH1 becomes "Temp_1".
            Dim compareValue(4) As Integer
            ' StrComp without a compare argument follows the Option Compare setting. An empty box
            ' is left empty, even when another box is empty too.
            compareValue(0) = StrComp(TXTtitleCH1.Text, TXTtitleCH2.Text)
            compareValue(1) = StrComp(TXTtitleCH1.Text, TXTtitleCH3.Text)
            compareValue(2) = StrComp(TXTtitleCH1.Text, TXTtitleCH4.Text)
            compareValue(3) = StrComp(TXTtitleCH1.Text, TXTtitleCH5.Text)
            compareValue(4) = StrComp(TXTtitleCH1.Text, TXTtitleCH6.Text)

            For i = 0 To 4
                If compareValue(i) = 0 Then
                    ' The new name is rechecked: if "A_1" also matches another channel it
                    ' becomes "A_1_1", and so on until it is unique.
                    TXTtitleCH1.Text = TXTtitleCH1.Text & "_1"
                    ' Exit Sub after the recursive call is needed because compareValue was filled
                    ' for the text before the rename. Going on with the loop would act on those
                    ' old results and could append a second "_1".
                    TXTtitleCH1_Leave(sender, e)
                    Exit Sub
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Same check for CH2 against CH1 and CH3 to CH6. Only the box being left is renamed: with CH2
    ''' "Flow" and CH5 "Flow", CH2 becomes "Flow_1" and CH5 keeps "Flow".
    ''' </summary>
    Private Sub TXTtitleCH2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXTtitleCH2.Leave
        If Openflag = True AndAlso TXTtitleCH2.Text <> "" Then
            Dim compareValue(4) As Integer
            compareValue(0) = StrComp(TXTtitleCH2.Text, TXTtitleCH1.Text)
            compareValue(1) = StrComp(TXTtitleCH2.Text, TXTtitleCH3.Text)
            compareValue(2) = StrComp(TXTtitleCH2.Text, TXTtitleCH4.Text)
            compareValue(3) = StrComp(TXTtitleCH2.Text, TXTtitleCH5.Text)
            compareValue(4) = StrComp(TXTtitleCH2.Text, TXTtitleCH6.Text)
            For i = 0 To 4
                If compareValue(i) = 0 Then
                    TXTtitleCH2.Text = TXTtitleCH2.Text & "_1"
                    ' Passes on the original sender and e; the handler reads the box directly and
                    ' uses neither argument.
                    TXTtitleCH2_Leave(sender, e)
                    Exit Sub
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Same check for CH3. CH2 is compared before CH1 here, which does not change the result.
    ''' </summary>
    Private Sub TXTtitleCH3_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXTtitleCH3.Leave
        If Openflag = True AndAlso TXTtitleCH3.Text <> "" Then

            Dim compareValue(4) As Integer
            compareValue(0) = StrComp(TXTtitleCH3.Text, TXTtitleCH2.Text)
            compareValue(1) = StrComp(TXTtitleCH3.Text, TXTtitleCH1.Text)
            compareValue(2) = StrComp(TXTtitleCH3.Text, TXTtitleCH4.Text)
            compareValue(3) = StrComp(TXTtitleCH3.Text, TXTtitleCH5.Text)
            compareValue(4) = StrComp(TXTtitleCH3.Text, TXTtitleCH6.Text)
            For i = 0 To 4
                If compareValue(i) = 0 Then
                    TXTtitleCH3.Text = TXTtitleCH3.Text & "_1"
                    ' Each call adds exactly one "_1", so the text grows until it differs from all
                    ' five other titles.
                    TXTtitleCH3_Leave(sender, e)
                    Exit Sub
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Same check for CH4 against the other five titles.
    ''' </summary>
    Private Sub TXTtitleCH4_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXTtitleCH4.Leave
        If Openflag = True AndAlso TXTtitleCH4.Text <> "" Then

            Dim compareValue(4) As Integer
            compareValue(0) = StrComp(TXTtitleCH4.Text, TXTtitleCH2.Text)
            compareValue(1) = StrComp(TXTtitleCH4.Text, TXTtitleCH3.Text)
            compareValue(2) = StrComp(TXTtitleCH4.Text, TXTtitleCH1.Text)
            compareValue(3) = StrComp(TXTtitleCH4.Text, TXTtitleCH5.Text)
            compareValue(4) = StrComp(TXTtitleCH4.Text, TXTtitleCH6.Text)
            For i = 0 To 4
                If compareValue(i) = 0 Then
                    TXTtitleCH4.Text = TXTtitleCH4.Text & "_1"
                    TXTtitleCH4_Leave(sender, e)
                    Exit Sub
                End If
            Next
        End If

    End Sub


    ''' <summary>
    ''' Same check for CH5. Two boxes with equal names are only renamed when one of them is left
    ''' with the flag set.
    ''' </summary>
    Private Sub TXTtitleCH5_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXTtitleCH5.Leave
        If Openflag = True AndAlso TXTtitleCH5.Text <> "" Then

            Dim compareValue(4) As Integer
            compareValue(0) = StrComp(TXTtitleCH5.Text, TXTtitleCH2.Text)
            compareValue(1) = StrComp(TXTtitleCH5.Text, TXTtitleCH3.Text)
            compareValue(2) = StrComp(TXTtitleCH5.Text, TXTtitleCH4.Text)
            compareValue(3) = StrComp(TXTtitleCH5.Text, TXTtitleCH1.Text)
            compareValue(4) = StrComp(TXTtitleCH5.Text, TXTtitleCH6.Text)
            For i = 0 To 4
                If compareValue(i) = 0 Then
                    TXTtitleCH5.Text = TXTtitleCH5.Text & "_1"
                    TXTtitleCH5_Leave(sender, e)
                    Exit Sub
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same check for CH6. An empty title fails the Text &lt;&gt; "" test, so it is never compared
    ''' or renamed.
    ''' </summary>
    Private Sub TXTtitleCH6_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXTtitleCH6.Leave
        If Openflag = True AndAlso TXTtitleCH6.Text <> "" Then

            Dim compareValue(4) As Integer
            compareValue(0) = StrComp(TXTtitleCH6.Text, TXTtitleCH2.Text)
            compareValue(1) = StrComp(TXTtitleCH6.Text, TXTtitleCH3.Text)
            compareValue(2) = StrComp(TXTtitleCH6.Text, TXTtitleCH4.Text)
            compareValue(3) = StrComp(TXTtitleCH6.Text, TXTtitleCH5.Text)
            compareValue(4) = StrComp(TXTtitleCH6.Text, TXTtitleCH1.Text)
            For i = 0 To 4
                If compareValue(i) = 0 Then
                    TXTtitleCH6.Text = TXTtitleCH6.Text & "_1"
                    ' Recurses until CH6's title is unique among the six title boxes.
                    TXTtitleCH6_Leave(sender, e)
                    Exit Sub
                End If
            Next
        End If
    End Sub

End Class
