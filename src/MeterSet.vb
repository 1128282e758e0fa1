''' <summary>
''' Dialog for editing a low and a high value for each of six channels, labelled with channel titles
''' from the settings. On load, labels get the title settings and the text boxes get the numeric
''' settings. OK rounds every box to two decimals, shows the rounded text, stores it back into the
''' matching settings and closes the form. Cancel closes without storing anything. Pressing Enter in
''' any value box takes the same path as OK.
''' </summary>
Public Class MeterSet
    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        ' Val reads only the leading number, so empty or non-numeric text becomes 0 and
        ' "12.3456abc" becomes 12.35. The rounded value is written back with Str, which, like Val,
        ' always uses a point, so the settings below store what the box shows.
        Me.txtHiCH1.Text = Trim(Str(Math.Round(Val(Me.txtHiCH1.Text), 2)))
        Me.txtLoCH1.Text = Trim(Str(Math.Round(Val(Me.txtLoCH1.Text), 2)))
        Me.txtLoCH2.Text = Trim(Str(Math.Round(Val(Me.txtLoCH2.Text), 2)))
        Me.txtHiCH2.Text = Trim(Str(Math.Round(Val(Me.txtHiCH2.Text), 2)))
        Me.txtHiCH3.Text = Trim(Str(Math.Round(Val(Me.txtHiCH3.Text), 2)))
        Me.txtLoCH3.Text = Trim(Str(Math.Round(Val(Me.txtLoCH3.Text), 2)))
        Me.txtLoCH4.Text = Trim(Str(Math.Round(Val(Me.txtLoCH4.Text), 2)))
        Me.txtHiCH4.Text = Trim(Str(Math.Round(Val(Me.txtHiCH4.Text), 2)))
        Me.txtHiCH5.Text = Trim(Str(Math.Round(Val(Me.txtHiCH5.Text), 2)))
        Me.txtLoCH5.Text = Trim(Str(Math.Round(Val(Me.txtLoCH5.Text), 2)))
        Me.txtLoCH6.Text = Trim(Str(Math.Round(Val(Me.txtLoCH6.Text), 2)))
        Me.txtHiCH6.Text = Trim(Str(Math.Round(Val(Me.txtHiCH6.Text), 2)))

        ' Every box is rounded before any setting is written, so each setting gets exactly what
        ' its box shows: typing 1.236 shows 1.24 and stores 1.24.
        My.Settings.CH1lo = Val(Me.txtLoCH1.Text)
        My.Settings.CH1hi = Val(Me.txtHiCH1.Text)

        My.Settings.CH2lo = Val(Me.txtLoCH2.Text)
        My.Settings.CH2hi = Val(Me.txtHiCH2.Text)

        My.Settings.CH3lo = Val(Me.txtLoCH3.Text)
        My.Settings.CH3hi = Val(Me.txtHiCH3.Text)

        My.Settings.CH4lo = Val(Me.txtLoCH4.Text)
        My.Settings.CH4hi = Val(Me.txtHiCH4.Text)

        My.Settings.CH5lo = Val(Me.txtLoCH5.Text)
        My.Settings.CH5hi = Val(Me.txtHiCH5.Text)

        My.Settings.CH6lo = Val(Me.txtLoCH6.Text)
        My.Settings.CH6hi = Val(Me.txtHiCH6.Text)

        ' Closing only after all twelve settings are assigned means the form never closes with
        ' some channels stored and others not.
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        ' The typed values are dropped here, and the next load refills the boxes from the
        ' settings.
        Me.Close()
    End Sub

    Private Sub MeterSet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.LabelCH1.Text = My.Settings.CH1Title
        Me.LabelCH2.Text = My.Settings.CH2Title
        Me.LabelCH3.Text = My.Settings.CH3Title
        Me.LabelCH4.Text = My.Settings.CH4Title
        Me.LabelCH5.Text = My.Settings.CH5Title
        Me.LabelCH6.Text = My.Settings.CH6Title


        ' The numeric settings are turned into text for display, with a point whatever the
        ' culture, as Val reads them back.
        Me.txtLoCH1.Text = Trim(Str(My.Settings.CH1lo))
        ' Str puts a leading space before non-negative numbers, and Trim removes it.
        Me.txtHiCH1.Text = Trim(Str(My.Settings.CH1hi))
        Me.txtLoCH2.Text = Trim(Str(My.Settings.CH2lo))
        Me.txtHiCH2.Text = Trim(Str(My.Settings.CH2hi))
        Me.txtLoCH3.Text = Trim(Str(My.Settings.CH3lo))
        Me.txtHiCH3.Text = Trim(Str(My.Settings.CH3hi))
        Me.txtLoCH4.Text = Trim(Str(My.Settings.CH4lo))
        Me.txtHiCH4.Text = Trim(Str(My.Settings.CH4hi))
        Me.txtLoCH5.Text = Trim(Str(My.Settings.CH5lo))
        Me.txtHiCH5.Text = Trim(Str(My.Settings.CH5hi))
        Me.txtLoCH6.Text = Trim(Str(My.Settings.CH6lo))
        Me.txtHiCH6.Text = Trim(Str(My.Settings.CH6hi))

    End Sub

    Private Sub MeterSet_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress, txtLoCH1.KeyPress, txtHiCH6.KeyPress, txtHiCH5.KeyPress, txtHiCH4.KeyPress, txtHiCH3.KeyPress, txtHiCH2.KeyPress, txtHiCH1.KeyPress, txtLoCH6.KeyPress, txtLoCH5.KeyPress, txtLoCH4.KeyPress, txtLoCH3.KeyPress, txtLoCH2.KeyPress
        ' The twelve value boxes are all wired to this handler, so Enter in any of them commits
        ' the whole form. Nothing is passed for sender and e because ButtonOK_Click reads neither.
        If e.KeyChar() = ControlChars.Cr Then
            ButtonOK_Click(Nothing, Nothing)
        End If
    End Sub
End Class
