Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set when the linked files change, so the next ReadCSV reads them again; ReadCSV clears it,
    ''' so page changes reuse DT.
    ''' </summary>
    Private ReadFileFlag As Boolean

    Private components As System.ComponentModel.IContainer

    Friend WithEvents TextBoxTitle As System.Windows.Forms.TextBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LabelFilecount As System.Windows.Forms.Label

    Private Sub ButtonListCLR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonListCLR.Click
        ' Every clearing step runs even if an earlier one fails.
        On Error Resume Next
        ListBoxFilenames.Items.Clear()
        ListBox1.Items.Clear()
        LabelFilecount.Text = "0"
        TXTinitail()
        DT.Rows.Clear()
        DataGridView1.Rows.Clear()

        ' Clearing the saved chart title keeps it from being redrawn on the next reload.
        My.Settings.曲線標題 = ""
        DrawInitail()
        GridDrawing()

        ToolStripStatusLabel1.Text = "目前無曲線資料"

    End Sub

    Private Sub TabControl2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl2.SelectedIndexChanged

        ' Reloads only when returning to the first tab after files were read.
        If TabControl2.SelectedIndex = 0 And ReadFileFlag = True Then
            ' From here on, a failing step is skipped and the rest still run.
            On Error Resume Next
            If Me.ListBoxFilenames.Items.Count > 0 Then
                ReadFileFlag = True

                曲線重繪()
                My.Settings.檔名標題 = ""
                For i = 0 To ListBox1.Items.Count - 1
                    My.Settings.檔名標題 = My.Settings.檔名標題 & ListBox1.Items.Item(i) & vbCrLf
                Next

                ' Drops the final vbCrLf.
                My.Settings.檔名標題 = My.Settings.檔名標題.Remove(My.Settings.檔名標題.Length - 2, 2)
            Else
                TXTinitail()
                DT.Rows.Clear()
                DataGridView1.Rows.Clear()
                DrawInitail()
                GridDrawing()
            End If

            Me.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Draws page Pagecount of the linked files with the chart title, reading them first when they
    ''' are not read yet, or the empty grid when no file is linked.
    ''' </summary>
    Private Sub 曲線重繪()
        ' As on the 曲線 tab, a failing step is skipped and the rest still run.
        On Error Resume Next
        If ListBoxFilenames.Items.Count > 0 Then
            If ReadFileFlag Then DT.Rows.Clear()
            ReadCSV()
            DrawTrace()
            Dim writeTitlefont As New Font("Arial", 14)
            ' The title is drawn after the trace. Its x position scales with DataNumber: 1000
            ' points gives x = 400.
            Drawed.DrawString(My.Settings.曲線標題, writeTitlefont, Brushes.Black, DataNumber * 0.4, Drawed.Grid_Y_Stop + Drawed.Margin_Top * 0.7)
        Else
            DrawInitail()
            GridDrawing()
        End If
        Me.Refresh()
    End Sub

    Private Sub 開啟檔案OToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 開啟檔案OToolStripMenuItem.Click
        TabControl2.SelectedTab = TabPage3
    End Sub

    Private Sub ButtonPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTop.Click, ButtonPrev.Click, ButtonNext.Click, ButtonEnd.Click
        If sender Is ButtonTop Then Pagecount = 1
        If sender Is ButtonPrev Then Pagecount -= 1
        If sender Is ButtonNext Then Pagecount += 1
        If sender Is ButtonEnd Then Pagecount = PageNumber
        Pagecount = Math.Max(1, Math.Min(Pagecount, PageNumber))
        TextBoxPage.Text = Pagecount
        曲線重繪()
    End Sub

    ''' <summary>
    ''' The index kept from the last change, so a cancelled 自訂 can go back to it.
    ''' </summary>
    Private MeterIndex As Integer

    Private Sub ComboBoxMeter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxMeter.SelectedIndexChanged
        If ComboBoxMeter.SelectedIndex = 8 Then
            ' 自訂 asks for the start and the end, offering those of the shown page.
            Dim startText As String = InputBox("起始日期時間", "自訂", SBdate & " " & SBtime)
            Dim endText As String = ""
            If IsDate(startText) Then endText = InputBox("結束日期時間", "自訂", SEdate & " " & SEtime)
            If Not IsDate(endText) OrElse CDate(endText) <= CDate(startText) Then
                RemoveHandler ComboBoxMeter.SelectedIndexChanged, AddressOf ComboBoxMeter_SelectedIndexChanged
                ComboBoxMeter.SelectedIndex = MeterIndex
                AddHandler ComboBoxMeter.SelectedIndexChanged, AddressOf ComboBoxMeter_SelectedIndexChanged
                Exit Sub
            End If
            SBdate = CDate(startText).ToShortDateString()
            SBtime = CDate(startText).ToLongTimeString()
            MTimeDev = DateDiff(DateInterval.Second, CDate(startText), CDate(endText))
        End If
        MeterIndex = ComboBoxMeter.SelectedIndex
        Pagecount = 1
        TextBoxPage.Text = Pagecount
        曲線重繪()
    End Sub

    Private Sub 顯示CH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 顯示CH1ToolStripMenuItem.Click, 顯示CH2ToolStripMenuItem.Click, 顯示CH3ToolStripMenuItem.Click, 顯示CH4ToolStripMenuItem.Click, 顯示CH5ToolStripMenuItem.Click, 顯示CH6ToolStripMenuItem.Click
        曲線重繪()
    End Sub

    Private Sub 曲線顏色線條樣式ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 曲線顏色線條樣式ToolStripMenuItem.Click
        If New CurveSetting().ShowDialog() = Windows.Forms.DialogResult.OK Then 曲線重繪()
    End Sub

    Private Sub 曲線背景顏色設定ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 曲線背景顏色設定ToolStripMenuItem.Click
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then 曲線重繪()
    End Sub

    Private Sub 曲線顯示刻度設定ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 曲線顯示刻度設定ToolStripMenuItem.Click
        ' Enter in a box confirms through ButtonOK_Click without setting a DialogResult, so the
        ' chart is redrawn whatever the dialog returns.
        Call New MeterSet().ShowDialog()
        曲線重繪()
    End Sub

    Private Sub 關於ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 關於ToolStripMenuItem.Click
        Call New About().ShowDialog()
    End Sub

    Private Sub 離開QToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 離開QToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub 語言_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 繁體中文ToolStripMenuItem.Click, 简体中文ToolStripMenuItem.Click, EnglishToolStripMenuItem.Click
        If sender Is 繁體中文ToolStripMenuItem Then CI = New System.Globalization.CultureInfo("zh-TW")
        If sender Is 简体中文ToolStripMenuItem Then CI = New System.Globalization.CultureInfo("zh-CN")
        If sender Is EnglishToolStripMenuItem Then CI = New System.Globalization.CultureInfo("en")
        語言切換()
        繁體中文ToolStripMenuItem.Checked = sender Is 繁體中文ToolStripMenuItem
        简体中文ToolStripMenuItem.Checked = sender Is 简体中文ToolStripMenuItem
        EnglishToolStripMenuItem.Checked = sender Is EnglishToolStripMenuItem
    End Sub

    Private Sub 儲存曲線SToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 儲存曲線SToolStripMenuItem.Click, ButtonSave.Click
        SaveFileDialog1.Filter = "png files (*.png)|*.png"
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Drawed.Mybmp.Save(SaveFileDialog1.FileName, System.Drawing.Imaging.ImageFormat.Png)
        End If
    End Sub

    Private Sub 列印文件PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 列印文件PToolStripMenuItem.Click, ButtonPrint.Click
        PrintPreviewDialog1.Document = PreparePrintDocument()
        PrintPreviewDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Writes the header line and every record of the linked files, in list order, to one CSV
    ''' file.
    ''' </summary>
    Private Sub 匯出CSVToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 匯出CSVToolStripMenuItem.Click, ButtonExport.Click
        If ListBoxFilenames.Items.Count = 0 Then Exit Sub
        ' Files that are linked but not read yet are read first, as the 曲線 tab reads them.
        If ReadFileFlag Then 曲線重繪()
        SaveFileDialog1.Filter = "csv files (*.csv)|*.csv"
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Using sw As New System.IO.StreamWriter(SaveFileDialog1.FileName)
                sw.WriteLine(MyTitle)
                For Each row As DataRow In DT.Rows
                    sw.WriteLine(String.Join(",", row.ItemArray))
                Next
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Shows the date and time under the cursor and, for the record at that time, each channel's
    ''' value in its own unit. Outside the grid, or with nothing loaded, the labels keep their text.
    ''' </summary>
    Private Sub PictureBoxCover_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBoxCover.MouseMove
        If ListBoxFilenames.Items.Count = 0 OrElse HTdata Is Nothing OrElse UBound(HTdata) < 1 Then Exit Sub
        Dim sec As Double = DrawCover.PixToCX(e.X)
        Dim level As Double = DrawCover.PixToCY(e.Y)
        If sec < DrawCover.Grid_X_Start Or sec > DrawCover.Grid_X_Stop Or level < DrawCover.Grid_Y_Start Or level > DrawCover.Grid_Y_Stop Then Exit Sub
        Dim n As Integer = 0
        If 固定時間間隔ToolStripMenuItem.Checked Then
            ' The index follows from the time and the interval between the first two records.
            Dim interval As Double = Val(HTdata(1).LogTime) - Val(HTdata(0).LogTime)
            If interval > 0 Then n = Math.Max(0, Math.Min(Math.Round((sec - Val(HTdata(0).LogTime)) / interval), UBound(HTdata)))
        Else
            For m = 1 To UBound(HTdata)
                If HTdata(m).LogTime <> Nothing AndAlso Math.Abs(Val(HTdata(m).LogTime) - sec) < Math.Abs(Val(HTdata(n).LogTime) - sec) Then n = m
            Next
        End If
        Dim cursorTime As Date = CDate(TimeOffset).AddSeconds(sec)
        LabelDate.Text = Format(cursorTime, "yyyy/MM/dd")
        LabelTime.Text = Format(cursorTime, "HH:mm:ss")
        Dim values() As Double = {HTdata(n).CH1, HTdata(n).CH2, HTdata(n).CH3, HTdata(n).CH4, HTdata(n).CH5, HTdata(n).CH6}
        Dim lows() As Double = {My.Settings.CH1lo, My.Settings.CH2lo, My.Settings.CH3lo, My.Settings.CH4lo, My.Settings.CH5lo, My.Settings.CH6lo}
        Dim highs() As Double = {My.Settings.CH1hi, My.Settings.CH2hi, My.Settings.CH3hi, My.Settings.CH4hi, My.Settings.CH5hi, My.Settings.CH6hi}
        Dim labels() As Label = {LabelCH1Value, LabelCH2Value, LabelCH3Value, LabelCH4Value, LabelCH5Value, LabelCH6Value}
        For c = 0 To 5
            ' HTdata holds each value on a 0 to 10000 scale from the channel's low to its high limit.
            labels(c).Text = Format(values(c) / 10000 * (highs(c) - lows(c)) + lows(c), "0.0")
        Next
    End Sub

    Private Sub 鼠標追蹤_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 固定時間間隔ToolStripMenuItem.Click, 動態時間間隔較慢ToolStripMenuItem.Click
        固定時間間隔ToolStripMenuItem.Checked = sender Is 固定時間間隔ToolStripMenuItem
        動態時間間隔較慢ToolStripMenuItem.Checked = sender Is 動態時間間隔較慢ToolStripMenuItem
    End Sub

    Private Sub 連結檔案ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 連結檔案ToolStripMenuItem1.Click
        Dim openDialog As New multiopen()
        openDialog.ListBoxFilenames.Items.AddRange(ListBoxFilenames.Items)

        If (openDialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            ReadFileFlag = True

            ' The dialog started with the linked files, so its list replaces them.
            ListBoxFilenames.Items.Clear()
            ListBoxFilenames.Items.AddRange(openDialog.ListBoxFilenames.Items)
            On Error Resume Next
            If Me.ListBoxFilenames.Items.Count > 0 Then
                ReadFileFlag = True

                DT.Rows.Clear()


                ReadCSV()
                DrawTrace()
            Else
                TXTinitail()
                DT.Rows.Clear()
                DataGridView1.Rows.Clear()
                DrawInitail()
                GridDrawing()
            End If
            openDialog.Close()
            Me.Refresh()
        End If
    End Sub

    Private Sub 曲線標題ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 曲線標題ToolStripMenuItem.Click
        Dim titleDialog As New TitleInput()
        If (titleDialog.ShowDialog = Windows.Forms.DialogResult.OK) Then
            TextBoxTitle.Text = titleDialog.TextBoxTitle.Text
            ' The title is stored before redrawing, because the drawing reads it from My.Settings.
            My.Settings.曲線標題 = TextBoxTitle.Text

            曲線重繪()
            titleDialog.Close()

        End If
        titleDialog.Dispose()
    End Sub


    Private Sub 量測抬頭及單位設定ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 量測抬頭及單位設定ToolStripMenuItem.Click
        Dim titleDialog As New CustumizeTitle()
        If (titleDialog.ShowDialog = Windows.Forms.DialogResult.OK) Then
            標題單位顯示()
            ' Columns are rebuilt as date, time, then CH1 to CH6. DataTable column names must be
            ' unique, so two equal titles make Add throw. An empty title gets a default column
            ' name.
            DT.Columns.Clear()
            DT.Columns.Add("日期")
            DT.Columns.Add("時間")
            DT.Columns.Add(LabeltitleCH1.Text)
            DT.Columns.Add(LabeltitleCH2.Text)
            DT.Columns.Add(LabeltitleCH3.Text)
            DT.Columns.Add(LabeltitleCH4.Text)
            DT.Columns.Add(LabelTitleCH5.Text)
            DT.Columns.Add(LabelTitleCH6.Text)
            ' The rows lost their values with the columns, so the files are read again.
            ReadFileFlag = True
            曲線重繪()
            titleDialog.Close()
        End If
    End Sub

    ''' <summary>
    ''' Shows the channel titles and units from My.Settings on the labels and the 檢視 menu.
    ''' </summary>
    Private Sub 標題單位顯示()
        LabeltitleCH1.Text = My.Settings.CH1Title
        LabeltitleCH2.Text = My.Settings.CH2Title
        LabeltitleCH3.Text = My.Settings.CH3Title
        LabeltitleCH4.Text = My.Settings.CH4Title
        LabelTitleCH5.Text = My.Settings.CH5Title
        LabelTitleCH6.Text = My.Settings.CH6Title
        LabelUnitCH1.Text = My.Settings.CH1Unit
        LabelUnitCH2.Text = My.Settings.CH2Unit
        LabelUnitCH3.Text = My.Settings.CH3Unit
        LabelUnitCH4.Text = My.Settings.CH4Unit
        LabelUnitCH5.Text = My.Settings.CH5Unit
        LabelUnitCH6.Text = My.Settings.CH6Unit
        '曲線切換功能
        顯示CH1ToolStripMenuItem.Text = "顯示" & My.Settings.CH1Title
        顯示CH2ToolStripMenuItem.Text = "顯示" & My.Settings.CH2Title
        顯示CH3ToolStripMenuItem.Text = "顯示" & My.Settings.CH3Title
        顯示CH4ToolStripMenuItem.Text = "顯示" & My.Settings.CH4Title
        顯示CH5ToolStripMenuItem.Text = "顯示" & My.Settings.CH5Title
        顯示CH6ToolStripMenuItem.Text = "顯示" & My.Settings.CH6Title
    End Sub

    Private Sub btnDEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDEL.Click
        ' Nothing happens when nothing is selected (-1).
        If (ListBox1.SelectedIndex >= 0) Then
            ' ListBoxFilenames is removed first because removing from ListBox1 changes
            ' SelectedIndex. Both lists share indices, so each edit must touch both.
            ListBoxFilenames.Items.RemoveAt(ListBox1.SelectedIndex)
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
            LabelFilecount.Text = ListBoxFilenames.Items.Count.ToString
            ' The files left are read again on the 曲線 tab.
            ReadFileFlag = True
        End If
    End Sub

    Private Sub btnUP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUP.Click
        ' The top item cannot move up.
        If (ListBox1.SelectedIndex > 0) Then
            Dim i As Integer
            i = ListBox1.SelectedIndex - 1
            ListBox1.Items.Insert(i, ListBox1.SelectedItem)
            ' After the Insert above, the moved file's old entries are at i + 2 in both lists, and
            ' i + 1 in ListBoxFilenames before its own Insert. Mono, unlike .NET, does not shift
            ' the selection down with the Insert, so the indices do not come from it. E.g.
            ' selected 3: copies go to 2, and the old entries at 4 are removed.
            ListBoxFilenames.Items.Insert(i, ListBoxFilenames.Items(i + 1))
            ListBoxFilenames.Items.RemoveAt(i + 2)
            ListBox1.Items.RemoveAt(i + 2)
            ListBox1.SelectedIndex = i
        End If
    End Sub

    Private Sub btnDN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDN.Click
        ' The last item cannot move down.
        If (ListBox1.SelectedIndex >= 0 And ListBox1.SelectedIndex < (ListBox1.Items.Count - 1)) Then
            Dim i As Integer
            ' +2 places the copy after the next item. E.g. selected 1: copy goes in at 3, the
            ' original at 1 is removed, and the moved item ends at 2 (i - 1).
            i = ListBox1.SelectedIndex + 2
            ListBox1.Items.Insert(i, ListBox1.SelectedItem)
            ListBoxFilenames.Items.Insert(i, ListBoxFilenames.Items(ListBox1.SelectedIndex))
            ListBoxFilenames.Items.RemoveAt(ListBox1.SelectedIndex)
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
            ListBox1.SelectedIndex = i - 1
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
