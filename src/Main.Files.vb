' Loads a list of comma- or tab-separated log files into the shared table DT and turns one time
' window of that data into scaled points in HTdata. ReadFileFlag gates the costly load: the list
' buttons set it, ReadCSV clears it, and later calls only recompute the window from DT and the
' kept TimeDev. ListBoxFilenames holds full paths and ListBox1 holds short "folder\file" names at
' the same indices, so every add or remove must touch both. Printing goes through
' PreparePrintDocument, whose handler draws a channel legend beside the bitmap Drawed.Mybmp.
Imports System.IO
Imports System.Threading
Imports System.Drawing.Printing


Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works in two phases. When ReadFileFlag is set, every listed file is read into DT in list
    ''' order while TimeDev sums the seconds from the first row to the last. On every call, a window
    ''' measured in seconds of log time, not in rows, is then picked from ComboBoxMeter and
    ''' Pagecount, and the rows inside it are scaled into HTdata.
    ''' </summary>
    Private Sub ReadCSV()
        Dim Filename As String
        Dim sr As StreamReader
        Dim theline As String
        Dim splitData() As String
        Dim fileCount As Integer
        Dim StartNumber, EndNumber, PointIndex As Integer
        ' Datehold and Timehold carry the previous row's date and time across files, so the
        ' seconds count runs on from one file into the next.
        Dim Datehold As String = "01-01-01"
        Dim Timehold As String = "00:00:00"
        ' The channel ranges are read once per call and used only to scale values into HTdata
        ' below.
        Dim CH1low As Double = My.Settings.CH1lo
        Dim CH1high As Double = My.Settings.CH1hi
        Dim CH2low As Double = My.Settings.CH2lo
        Dim CH2high As Double = My.Settings.CH2hi
        Dim CH3low As Double = My.Settings.CH3lo
        Dim CH3high As Double = My.Settings.CH3hi
        Dim CH4low As Double = My.Settings.CH4lo
        Dim CH4high As Double = My.Settings.CH4hi
        Dim CH5low As Double = My.Settings.CH5lo
        Dim CH5high As Double = My.Settings.CH5hi
        Dim CH6low As Double = My.Settings.CH6lo
        Dim CH6high As Double = My.Settings.CH6hi
        fileCount = ListBoxFilenames.Items.Count
        LabelFilecount.Text = fileCount.ToString
        If fileCount > 0 Then
            ' The flag is cleared first, so page changes reuse DT and skip reloading. A load that
            ' fails sets it again, so the next call reads the files again.
            If ReadFileFlag = True Then
                ReadFileFlag = False
                LabelWait.Visible = True
                ToolStripStatusLabel1.Text = "讀取進度"
                ToolStripProgressBar1.Value = 0
                ToolStripProgressBar1.Visible = True

                ' TimeDev is rebuilt only here and kept for later calls that skip the load, so
                ' page changes still know the total span.
                ROWcount = 0
                TimeDev = 0 '資料差異時間歸零
                Try

                    Cursor.Current = Cursors.WaitCursor '滑鼠指標變成等待
                    ' During the load EndNumber holds the seconds between the first two rows,
                    ' which is the sampling interval the progress estimate needs. After the load
                    ' it is reused as the window end.
                    EndNumber = 0

                    For y As Integer = 0 To fileCount - 1
                        Application.DoEvents()
                        Filename = ListBoxFilenames.Items(y)
                        sr = New StreamReader(Filename)

                        ' An empty file skips the header step, and the read loop below ends at
                        ' once.
                        If sr.Peek > 0 Then
                            ' Every file's first line is used as a header even when the columns
                            ' are not rebuilt, so data starts on the second line of each file.
                            MyTitle = sr.ReadLine
                            ' The columns are built only while DT holds at most one row, so later
                            ' files' headers add none. The header's field count picks the
                            ' channels: "Date,Time,A,B" has 4 fields, which gives CH1 and CH2 and
                            ' leaves CH3 to CH6 unchecked. Column names come from the labels, not
                            ' from the header text.
                            If DT.Rows.Count <= 1 Then
                                DT.Columns.Clear()
                                DT.Columns.Add("日期")
                                DT.Columns.Add("時間")
                                顯示CH1ToolStripMenuItem.Checked = False
                                顯示CH2ToolStripMenuItem.Checked = False
                                顯示CH3ToolStripMenuItem.Checked = False
                                顯示CH4ToolStripMenuItem.Checked = False
                                顯示CH5ToolStripMenuItem.Checked = False
                                顯示CH6ToolStripMenuItem.Checked = False
                                Dim strAry() As String
                                strAry = MyTitle.Split(","c)
                                ' Tab is tried only when the comma split gives a single field.
                                If strAry.Length = 1 Then strAry = Split(MyTitle, vbTab)
                                If strAry.Length >= 3 Then
                                    顯示CH1ToolStripMenuItem.Checked = True
                                    DT.Columns.Add(LabeltitleCH1.Text)
                                End If
                                If strAry.Length >= 4 Then
                                    顯示CH2ToolStripMenuItem.Checked = True
                                    DT.Columns.Add(LabeltitleCH2.Text)
                                End If
                                If strAry.Length >= 5 Then
                                    顯示CH3ToolStripMenuItem.Checked = True
                                    DT.Columns.Add(LabeltitleCH3.Text)
                                End If
                                If strAry.Length >= 6 Then
                                    顯示CH4ToolStripMenuItem.Checked = True
                                    DT.Columns.Add(LabeltitleCH4.Text)
                                End If
                                If strAry.Length >= 7 Then
                                    顯示CH5ToolStripMenuItem.Checked = True
                                    DT.Columns.Add(LabelTitleCH5.Text)
                                End If
                                If strAry.Length >= 8 Then
                                    顯示CH6ToolStripMenuItem.Checked = True
                                    DT.Columns.Add(LabelTitleCH6.Text)
                                End If
                            End If
                        End If

                        ' Peek returns -1 at end of stream, which ends the loop.
                        Do While sr.Peek > 0
                            Application.DoEvents()
                            theline = sr.ReadLine
                            splitData = Split(theline, ",")
                            If splitData.Length = 1 Then '判斷資料分隔鍵 , or Tab
                                splitData = Split(theline, vbTab)
                            End If


                            colunmCount = splitData.Length
                            Select Case colunmCount
                                Case Is > 1
                                    If DT.Rows.Count > 0 Then '時間差異計算
                                        ' DateDev is the number of calendar days between the
                                        ' previous row and this one. A positive value means the
                                        ' log crossed midnight.
                                        DateDev = DateDiff(DateInterval.Day, CDate(Datehold), CDate(splitData(0))) '跨日時間差異計算
                                        ' This is set at the first row after DT's first, so it
                                        ' holds the gap between rows one and two. A zero gap
                                        ' leaves it at 0, and the next row tries again.
                                        If EndNumber = 0 Then
                                            EndNumber = DateDiff(DateInterval.Second, CDate(Timehold), CDate(splitData(1))) '整數小時資料起始點
                                        End If
                                        If DateDev > 0 Then
                                            If DateDiff(DateInterval.Second, CDate(Timehold), CDate("00:00:00")) = 0 Then
                                                TimeDev += DateDiff(DateInterval.Second, CDate(Timehold), CDate(splitData(1)))
                                            Else
                                                ' Sums the rest of the old day and the part of the
                                                ' new one. For example, 23:59:58 followed by
                                                ' 00:00:01 adds 1 + 1 + 1 = 3 seconds.
                                                TimeDev += (DateDiff(DateInterval.Second, CDate(Timehold), CDate("23:59:59"))) + (DateDiff(DateInterval.Second, CDate("00:00:00"), CDate(splitData(1))) + 1)
                                            End If
                                        Else
                                            ' A date earlier than the previous row's stops the
                                            ' load with a message to place the files in one path
                                            ' in date order. Both lists are cleared, but
                                            ' ReadFileFlag stays cleared and rows already added
                                            ' stay in DT.
                                            If DateDev < 0 Then
                                                MsgBox("請將資料夾放至同一路徑，並依照日期順序編排檔案!")
                                                ListBoxFilenames.Items.Clear()
                                                ListBox1.Items.Clear()
                                                ToolStripProgressBar1.Value = 0
                                                LabelFilecount.Text = 0
                                                TabControl2.SelectedTab = TabPage3
                                                sr.Close()
                                                Exit Sub
                                            End If
                                            TimeDev += DateDiff(DateInterval.Second, CDate(Timehold), CDate(splitData(1))) '時間差異= 時間總和
                                        End If
                                        Timehold = splitData(1)
                                        Datehold = splitData(0)
                                    Else
                                        ' For the first row overall, Timehold is set to its own
                                        ' time before the sum, so it adds 0 and the count starts
                                        ' there.
                                        DateDev = DateDiff(DateInterval.Day, CDate(Datehold), CDate(splitData(0))) '跨日時間差異計算
                                        Timehold = splitData(1)
                                        Datehold = splitData(0)
                                        TimeDev += DateDiff(DateInterval.Second, CDate(Timehold), CDate(splitData(1))) '時間差異= 時間總和
                                    End If


                                    ' A line with more fields than DT has columns makes Add throw,
                                    ' and the Catch below handles it.
                                    DT.Rows.Add(splitData) '增加資料列
                                    Dim progressPercent As Double
                                    ' Estimates progress from the expected row count, on the basis
                                    ' of one day per file at the first interval. For example, 2
                                    ' files at a 1-second interval expect 172800 rows, so 86400
                                    ' rows shows 50%.
                                    progressPercent = DT.Rows.Count / (86400 * fileCount / EndNumber) * 100
                                    If progressPercent > 100 Then progressPercent = 100
                                    ' Under Mono each set repaints the status strip, which takes long, so the bar
                                    ' is set only when its value changes.
                                    If ToolStripProgressBar1.Value <> CInt(progressPercent) Then ToolStripProgressBar1.Value = CInt(progressPercent)

                                Case Else
                                    ' A line with a single field, such as a blank last line, ends
                                    ' this file; the next file is still read.
                                    Exit Do
                            End Select
                        Loop
                        sr.Close()
                    Next

                Catch ex As Exception

                    ' Any exception ends the whole load. This includes CDate on an unreadable date
                    ' or time, a row wider than DT, or a file that cannot be opened.
                    MsgBox("檔案開啟失敗!")
                    If sr IsNot Nothing Then sr.Close()
                    ReadFileFlag = True
                    Exit Sub
                End Try


                ' This point is reached only after every file has been read.
                ToolStripProgressBar1.Visible = False
                ToolStripStatusLabel1.Text = "完成，共" + DT.Rows.Count.ToString + "筆資料"
                LabelWait.Visible = False
            End If


            ' DataNumber is the window length in seconds. Index 0 takes the whole span, 1 to 7
            ' take 1, 2, 4 and 8 hours, a day, a week and 30 days, and 8 takes MTimeDev.
            Select Case ComboBoxMeter.SelectedIndex
                Case 0
                    DataNumber = TimeDev '單次資料筆數
                Case 1
                    DataNumber = 3600 '單次資料筆數
                Case 2
                    DataNumber = 7200 '單次資料筆數
                Case 3
                    DataNumber = 14400 '單次資料筆數
                Case 4
                    DataNumber = 28800 '單次資料筆數
                Case 5
                    DataNumber = 86400 '單次資料筆數
                Case 6
                    DataNumber = 604800 '單次資料筆數
                Case 7
                    DataNumber = 2592000 '單次資料筆數
                Case 8
                    DataNumber = MTimeDev
            End Select

            ' A span of 0 happens in whole-span mode when a file is empty, holds one record, or all
            ' its rows share one timestamp. The \ and Mod below divide by the span and DrawGrid's
            ' loops step by it, so it takes one day, as at start.
            If DataNumber = 0 Then DataNumber = 86400
            ' The division rounds up. For example, TimeDev 10000 with DataNumber 3600 gives 2
            ' remainder 2800, so there are 3 pages.
            PageNumber = TimeDev \ DataNumber '總頁數
            If TimeDev Mod DataNumber > 0 Then
                PageNumber += 1
            End If

            ' Every row is at most one point, so the row count bounds PointIndex.
            ReDim HTdata(0 To DT.Rows.Count - 1)




            PointIndex = 0
            Dim tmpTimeDev As Integer = 0
            ' Index 8 places one window at a chosen start time instead of paging, so there is only
            ' ever one page.
            If ComboBoxMeter.SelectedIndex = 8 Then
                ' The window starts at SBdate SBtime, counted as tmpTimeDev counts below, where
                ' the first row is second 1.
                StartNumber = DateDiff(DateInterval.Second, CDate(DT.Rows(0)(0) & " " & DT.Rows(0)(1)), CDate(SBdate & " " & SBtime)) + 1 '單次開始行數
                ' The window covers the seconds from StartNumber to StartNumber + DataNumber + 1,
                ' both included.
                EndNumber = StartNumber + DataNumber + 1 '單次結束行數
                PageNumber = 1
            Else
                ' For example, page 2 at 3600 gives StartNumber 3600 and EndNumber 7201. Page 1
                ' starts at 0, so the first row, at second 1, is inside.
                StartNumber = DataNumber * (Pagecount - 1) '單次開始行數
                EndNumber = StartNumber + DataNumber + 1 '單次結束行數
            End If
            TextBoxPageTotal.Text = PageNumber
            ' The loop below counts the first row as second 1, so the last row is at TimeDev + 1.
            Dim TimeDevRec As Integer = TimeDev + 1 '目前記錄後半段時間差異 (記@月檢視 後半段時間)
            Try
                ' tmpTimeDev repeats the load's seconds count row by row, so each row's position
                ' can be tested against the window.
                For y As Integer = 0 To DT.Rows.Count - 1
                    ' This branch covers the rows up to the window start. Each of these rows moves
                    ' SBdate, SBtime and TimeOffset along, unless index 8 fixed them, so they end
                    ' at the first row whose count passes StartNumber.
                    If StartNumber >= tmpTimeDev Then
                        If y <> 0 Then '時間差異計算
                            DateDev = DateDiff(DateInterval.Day, CDate(Datehold), CDate(DT.Rows(y)(0))) '跨日時間差異計算
                            If DateDev > 0 Then
                                If DateDiff(DateInterval.Second, CDate(Timehold), CDate("00:00:00")) = 0 Then
                                    tmpTimeDev += DateDiff(DateInterval.Second, CDate(Timehold), CDate(DT.Rows(y)(1)))
                                Else
                                    tmpTimeDev += (DateDiff(DateInterval.Second, CDate(Timehold), CDate("23:59:59"))) + (DateDiff(DateInterval.Second, CDate("00:00:00"), CDate(DT.Rows(y)(1))) + 1)
                                End If
                            Else
                                tmpTimeDev += DateDiff(DateInterval.Second, CDate(Timehold), CDate(DT.Rows(y)(1))) '時間差異= 時間總和
                            End If
                        Else
                            tmpTimeDev = 1
                        End If
                        Timehold = DT.Rows(y)(1)
                        Datehold = DT.Rows(y)(0)
                        If ComboBoxMeter.SelectedIndex = 8 Then
                            TimeOffset = CDate(SBdate + " " + SBtime)  '每日時間軸設定
                        Else
                            SBdate = Datehold
                            SBtime = Timehold
                            TimeOffset = CDate(Datehold + " " + Timehold)  '每日時間軸設定
                        End If
                    Else
                        ' Once the count is past the start, SEdate and SEtime follow each row, so
                        ' they end at the last row handled before the loop stops.
                        DateDev = DateDiff(DateInterval.Day, CDate(Datehold), CDate(DT.Rows(y)(0))) '跨日時間差異計算
                        If DateDev > 0 Then
                            If DateDiff(DateInterval.Second, CDate(Timehold), CDate("00:00:00")) = 0 Then
                                tmpTimeDev += DateDiff(DateInterval.Second, CDate(Timehold), CDate(DT.Rows(y)(1)))
                            Else
                                tmpTimeDev += (DateDiff(DateInterval.Second, CDate(Timehold), CDate("23:59:59"))) + (DateDiff(DateInterval.Second, CDate("00:00:00"), CDate(DT.Rows(y)(1))) + 1)
                            End If
                        Else
                            tmpTimeDev += DateDiff(DateInterval.Second, CDate(Timehold), CDate(DT.Rows(y)(1))) '時間差異= 時間總和
                        End If
                        Timehold = DT.Rows(y)(1)
                        Datehold = DT.Rows(y)(0)
                        SEdate = Datehold
                        SEtime = Timehold
                    End If


                    ' The values are stored as hundredths of a percent of the channel range. For
                    ' example, low 0, high 50 and value 25 give 25 * 100 / 50 * 100 = 5000. CH1 is
                    ' always read. Equal low and high give an infinite or NaN Double, not an
                    ' error.
                    If StartNumber <= tmpTimeDev And EndNumber >= tmpTimeDev Then
                        HTdata(PointIndex).CH1 = (Val(DT.Rows(y)(2)) - CH1low) * 100 / (CH1high - CH1low) * 100
                        If 顯示CH2ToolStripMenuItem.Checked Then
                            HTdata(PointIndex).CH2 = (Val(DT.Rows(y)(3)) - CH2low) * 100 / (CH2high - CH2low) * 100
                        End If
                        If 顯示CH3ToolStripMenuItem.Checked Then
                            HTdata(PointIndex).CH3 = (Val(DT.Rows(y)(4)) - CH3low) * 100 / (CH3high - CH3low) * 100
                        End If
                        If 顯示CH4ToolStripMenuItem.Checked Then
                            HTdata(PointIndex).CH4 = (Val(DT.Rows(y)(5)) - CH4low) * 100 / (CH4high - CH4low) * 100
                        End If
                        If 顯示CH5ToolStripMenuItem.Checked Then
                            HTdata(PointIndex).CH5 = (Val(DT.Rows(y)(6)) - CH5low) * 100 / (CH5high - CH5low) * 100
                        End If
                        If 顯示CH6ToolStripMenuItem.Checked Then
                            HTdata(PointIndex).CH6 = (Val(DT.Rows(y)(7)) - CH6low) * 100 / (CH6high - CH6low) * 100
                        End If

                        ' LogTime is the row's offset in seconds from the window start, so the
                        ' first point can be 0.
                        HTdata(PointIndex).LogTime = tmpTimeDev - StartNumber
                        HTdata(PointIndex).LogDate = DT.Rows(y)(0)
                        ' Stops at the last row of the data, whose count equals TimeDev + 1.
                        If TimeDevRec = tmpTimeDev Then Exit For
                        PointIndex += 1
                        ' This compares the point count with a span in seconds. The two match only
                        ' when the sampling rate is 1 per second, where a span of DataNumber seconds
                        ' holds DataNumber + 1 points.
                        If PointIndex > DataNumber Then Exit For
                    End If
                Next
                ' The grid always shows all loaded rows, not just the window.
                DataGridView1.DataSource = DT

                Cursor.Current = Cursors.Default '滑鼠指標變成預設
            Catch ex As Exception
                ' Filename is the last file opened in this call. It is Nothing when the load was
                ' skipped.
                MsgBox("檔案格式有誤!" & vbCrLf & Filename)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Each call returns a new landscape document with its own single PrintPage handler.
    ''' </summary>
    Private Function PreparePrintDocument() As PrintDocument
        Dim mydocument As PrintDocument = New PrintDocument
        mydocument.DefaultPageSettings.Landscape = True

        AddHandler mydocument.PrintPage, AddressOf Print_PrintPage
        Return mydocument
    End Function

    ''' <summary>
    ''' Draws the file title at the top left. Under it, one legend entry per checked channel shows
    ''' the label text and a short line in that channel's pen, and the chart bitmap sits to the
    ''' right.
    ''' </summary>
    Private Sub Print_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        ' The first entry lands at 580, and each later one sits 40 lower.
        Dim texthight As Integer = 540
        Dim PenCH1 As Pen = New Pen(My.Settings.CH1顏色, My.Settings.CH1線條)
        Dim PenCH2 As Pen = New Pen(My.Settings.CH2顏色, My.Settings.CH2線條)
        Dim PenCH3 As Pen = New Pen(My.Settings.CH3顏色, My.Settings.CH3線條)
        Dim PenCH4 As Pen = New Pen(My.Settings.CH4顏色, My.Settings.CH4線條)
        Dim PenCH5 As Pen = New Pen(My.Settings.CH5顏色, My.Settings.CH5線條)
        Dim PenCH6 As Pen = New Pen(My.Settings.CH6顏色, My.Settings.CH6線條)
        Dim Tfont As New Font("Arial", 9)
        Dim Ttext As RectangleF = New RectangleF(0, 10, 240, 480)

        e.Graphics.DrawString(My.Settings.檔名標題, Tfont, _
        Brushes.Black, Ttext)

        If 顯示CH1ToolStripMenuItem.Checked Then
            texthight += 40
            Dim MFont As New Font("Arial", 12)
            Dim CH1Rectangl As RectangleF = New RectangleF(10, texthight, 120, 20)
            e.Graphics.DrawString(LabeltitleCH1.Text, MFont, _
            Brushes.Black, CH1Rectangl)
            ' The sample line is drawn at the middle of the 20-high label box.
            e.Graphics.DrawLine(PenCH1, 100, texthight + 10, 150, texthight + 10)
        End If
        If 顯示CH2ToolStripMenuItem.Checked Then
            texthight += 40
            Dim MFont As New Font("Arial", 12)
            Dim CH2Rectangl As RectangleF = New RectangleF(10, texthight, 120, 20)
            e.Graphics.DrawString(LabeltitleCH2.Text, MFont, _
            Brushes.Black, CH2Rectangl)
            e.Graphics.DrawLine(PenCH2, 100, texthight + 10, 150, texthight + 10)
        End If
        If 顯示CH3ToolStripMenuItem.Checked Then
            texthight += 40
            Dim MFont As New Font("Arial", 12)
            Dim CH3Rectangl As RectangleF = New RectangleF(10, texthight, 120, 20)
            e.Graphics.DrawString(LabeltitleCH3.Text, MFont, _
            Brushes.Black, CH3Rectangl)
            e.Graphics.DrawLine(PenCH3, 100, texthight + 10, 150, texthight + 10)
        End If
        If 顯示CH4ToolStripMenuItem.Checked Then
            texthight += 40
            Dim MFont As New Font("Arial", 12)
            Dim CH4Rectangl As RectangleF = New RectangleF(10, texthight, 120, 20)
            e.Graphics.DrawString(LabeltitleCH4.Text, MFont, _
            Brushes.Black, CH4Rectangl)
            e.Graphics.DrawLine(PenCH4, 100, texthight + 10, 150, texthight + 10)
        End If
        If 顯示CH5ToolStripMenuItem.Checked Then
            texthight += 40
            Dim MFont As New Font("Arial", 12)
            Dim CH5Rectangl As RectangleF = New RectangleF(10, texthight, 120, 20)
            e.Graphics.DrawString(LabelTitleCH5.Text, MFont, _
            Brushes.Black, CH5Rectangl)
            e.Graphics.DrawLine(PenCH5, 100, texthight + 10, 150, texthight + 10)
        End If
        If 顯示CH6ToolStripMenuItem.Checked Then
            texthight += 40
            Dim MFont As New Font("Arial", 12)
            Dim CH6Rectangl As RectangleF = New RectangleF(10, texthight, 120, 20)
            e.Graphics.DrawString(LabelTitleCH6.Text, MFont, _
            Brushes.Black, CH6Rectangl)
            e.Graphics.DrawLine(PenCH6, 100, texthight + 10, 150, texthight + 10)
        End If

        ' The bitmap is stretched to 960 x 720 whatever its own size.
        e.Graphics.DrawImage(Drawed.Mybmp, 200, 40, 960, 720) ' Mybmp

    End Sub

    Public Sub 語言切換()
        ' This sets only the current thread's UI culture, so only resources looked up after this
        ' call follow it.
        Thread.CurrentThread.CurrentUICulture = CI


    End Sub

    Private Sub ButtonDEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDEL.Click
        ' The display list shares the indices, and the rest is read again.
        If ListBoxFilenames.SelectedIndex >= 0 Then ListBox1.Items.RemoveAt(ListBoxFilenames.SelectedIndex)
        ' This must run after the line above, which reads SelectedIndex from the item this line
        ' removes.
        ListBoxFilenames.Items.Remove(ListBoxFilenames.SelectedItem)
        ReadFileFlag = True


    End Sub

    Private Sub TXTinitail()
        ' CH5 and CH6 are not reset here.
        LabelCH1Value.Text = "----"
        LabelCH2Value.Text = "----"
        LabelCH3Value.Text = "----"
        LabelCH4Value.Text = "----"
        LabelDate.Text = "----/--/--"
        LabelTime.Text = "--:--:--"
        TextBoxPageTotal.Text = "1"
        TextBoxPage.Text = "1"
        Pagecount = 1
        ' Index 0 selects whole-span mode.
        ComboBoxMeter.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Adds one chosen file to both lists, unless its full path is already listed.
    ''' </summary>
    Private Sub ButtonBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBrowse.Click
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.FileName = Nothing
        OpenFileDialog1.Filter = "txt files (*.csv)|*.csv|All files (*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.RestoreDirectory = True

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' The duplicate check compares full paths and runs only when the short-name list has
            ' items.
            If ListBox1.Items.Count > 0 Then
                For x As Integer = 0 To ListBoxFilenames.Items.Count - 1
                    If ListBoxFilenames.GetItemText(ListBoxFilenames.Items(x)) = OpenFileDialog1.FileName Then
                        MsgBox("路徑或檔名重覆!")
                        Exit Sub
                    End If
                Next
            End If

            If OpenFileDialog1.SafeFileName <> Nothing Then
                Dim fileComment() As String = Split(OpenFileDialog1.FileName, IO.Path.DirectorySeparatorChar)
                ListBoxFilenames.Items.Add(OpenFileDialog1.FileName)
                ' Uses the last two path parts, so C:\data\day1\a.csv shows as "day1\a.csv".
                ListBox1.Items.Add(fileComment(fileComment.Length - 2) + "\" + fileComment(fileComment.Length - 1))
                LabelFilecount.Text = ListBoxFilenames.Items.Count.ToString
            End If
        End If

        ' This runs even when the dialog is cancelled, so any browse while files are listed forces
        ' a reload.
        If ListBoxFilenames.Items.Count > 0 Then
            ReadFileFlag = True
        End If

    End Sub
    ''' <summary>
    ''' Adds every .csv file under the chosen folder and its subfolders. There is no duplicate
    ''' check.
    ''' </summary>
    Private Sub btnDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDir.Click
        Dim fileNames As IEnumerable(Of String)
        Dim fileComment As String()
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            '找出特定檔型
            fileNames = My.Computer.FileSystem.GetFiles(FolderBrowserDialog1.SelectedPath, Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, "*.csv")

            ' ReadCSV reads the files in list order and stops when a date goes backward, so the
            ' order in which files are added here matters.
            For Each foundFile As String In fileNames
                fileComment = Split(foundFile, IO.Path.DirectorySeparatorChar)
                ListBoxFilenames.Items.Add(foundFile)
                ListBox1.Items.Add(fileComment(fileComment.Length - 2) + "\" + fileComment(fileComment.Length - 1))
            Next
            LabelFilecount.Text = ListBoxFilenames.Items.Count.ToString
        End If

        ' Setting the flag makes the next ReadCSV call read the whole list again.
        If ListBoxFilenames.Items.Count > 0 Then
            ReadFileFlag = True
        End If

    End Sub
End Class
