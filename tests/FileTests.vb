Imports System.IO

''' <summary>
''' Each test opens its own main form, drives it with clicks and selections, and closes it at the
''' end.
''' </summary>
Public Class FileTests

    <Fact>
    Public Sub AddRemoveMoveAndClearKeepBothListsInStep()
        Dim main = OpenMain()
        Dim a = WriteLog("a.csv", #2024-01-15#, 3)
        ' The folder of b.csv also receives c.csv, so adding that folder brings in both.
        Dim dir = Path.GetDirectoryName(WriteLog("b.csv", #2024-01-16#, 3))
        WriteLog("c.csv", #2024-01-17#, 3, , dir)
        Link(main, a)
        main.FolderBrowserDialog1.SelectedPath = dir
        Answer(Sub(d) Press(d, "OK"))
        ' With the folder dialog answered OK on SelectedPath, btnDir adds that folder's files to
        ' the one already linked, giving a count of 3.
        main.btnDir.PerformClick()
        Assert.Equal("3", main.LabelFilecount.Text)
        ' ListBox1 shows each file as its parent folder's name, a backslash and the file name.
        Assert.Equal(Path.GetFileName(Path.GetDirectoryName(a)) & "\a.csv", main.ListBox1.Items(0))
        Dim names = Function() main.ListBoxFilenames.Items.Cast(Of String).Select(Function(f) Path.GetFileName(f)).ToArray()
        ' shown drops everything up to the first backslash, leaving the bare file name so the two
        ' lists can be compared item by item.
        Dim shown = Function() main.ListBox1.Items.Cast(Of String).Select(Function(f) f.Substring(f.IndexOf("\") + 1)).ToArray()
        ' Sorted first, since the order in which the folder's files arrive is not asserted.
        Assert.Equal({"a.csv", "b.csv", "c.csv"}, names().OrderBy(Function(f) f))

        main.ListBox1.SelectedIndex = 0
        ' Moving down changes both lists and keeps the moved item selected, so the btnUP below
        ' acts on a.csv again.
        main.btnDN.PerformClick()
        Assert.Equal(1, main.ListBox1.SelectedIndex)
        Assert.Equal("a.csv", names()(1))
        Assert.Equal(names(), shown())
        main.btnUP.PerformClick()
        Assert.Equal("a.csv", names()(0))
        Assert.Equal(names(), shown())

        main.ListBox1.SelectedIndex = 0
        ' Deleting from the display list must drop the matching entry from ListBoxFilenames and
        ' lower the count from 3 to 2.
        main.btnDEL.PerformClick()
        Assert.DoesNotContain("a.csv", names())
        Assert.Equal(names(), shown())
        Assert.Equal("2", main.LabelFilecount.Text)

        main.ButtonListCLR.PerformClick()
        Assert.Empty(main.ListBoxFilenames.Items)
        Assert.Empty(main.ListBox1.Items)
        Assert.Equal("0", main.LabelFilecount.Text)
        main.Close()
    End Sub

    <Fact>
    Public Sub TwoFilesInDateOrderJoinIntoOneRecording()
        ' Two day logs of 1440 records each give 2880 rows, which fit on one page at the current
        ' span.
        Dim main = OpenTwoDays()
        Assert.Equal(2880, main.DataGridView1.RowCount)
        Assert.Equal("完成，共2880筆資料", main.ToolStripStatusLabel1.Text)
        Assert.Equal("1", main.TextBoxPageTotal.Text)
        ' The window runs from 12*3600+60 = 43260 to 12*3600+3000 = 46200 seconds from the start.
        Assert.True(Covered(main, Color.Red, 2625, 12 * 3600 + 60, 12 * 3600 + 3000) > 0.9)

        ' A file removed after the read is left out of the next one, in both lists.
        main.TabControl2.SelectedTab = main.TabPage3
        ' ListBox1 sits on TabPage3; removing its second entry after the read must also drop that
        ' file from the next read.
        main.ListBox1.SelectedIndex = 1
        main.btnDEL.PerformClick()
        ' Returning to the first tab starts a new read, and DoEvents lets it finish before the
        ' status is checked.
        main.TabControl2.SelectedIndex = 0
        Application.DoEvents()
        Assert.Equal("完成，共1440筆資料", main.ToolStripStatusLabel1.Text)
        main.TabControl2.SelectedTab = main.TabPage3
        ' This deletion goes through ButtonDEL on ListBoxFilenames, and ListBox1 must follow it.
        main.ListBoxFilenames.SelectedIndex = 0
        Click(main.ButtonDEL)
        Assert.Empty(main.ListBox1.Items)
        main.TabControl2.SelectedIndex = 0
        Application.DoEvents()
        Assert.Equal(0, main.DataGridView1.RowCount)

        ' Files with one channel and a blank last line are each read to the end.
        Dim dir = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        For Each name In {"a.csv", "b.csv"}
            Dim start = If(name = "a.csv", 0, 300)
            ' Each file has a header, five TPV records a minute apart and an extra CrLf; b starts
            ' at 300 s, so its last minute is (300+4*60)\60 = 9, giving 00:09:00.
            File.WriteAllText(Path.Combine(dir, name), "Date,Time,TPV" & vbCrLf & String.Concat(Enumerable.Range(0, 5).Select(Function(i) "2024/01/15,00:0" & (start + i * 60) \ 60 & ":00,10" & vbCrLf)) & vbCrLf)
        Next
        Link(main, Path.Combine(dir, "a.csv"), Path.Combine(dir, "b.csv"))
        main.TabControl2.SelectedIndex = 0
        Application.DoEvents()
        Assert.Equal("完成，共10筆資料", main.ToolStripStatusLabel1.Text)
        Assert.False(main.LabelWait.Visible)
        ' Red must cover 60 to 530 seconds, across the gap between a's last record at 240 s and
        ' b's first at 300 s.
        Assert.True(Covered(main, Color.Red, 2500, 60, 530) > 0.9)
        main.Close()
    End Sub

    <Fact>
    Public Sub HiddenLinkItemLinksReadsAndDrawsTheChosenFiles()
        Dim main = OpenMain()
        Dim files = {WriteLog("0115.csv", #2024-01-15#, 1440), WriteLog("0116.csv", #2024-01-16#, 1440)}
        ' The handler picks each file and presses the add button for it, then confirms, so the
        ' files are linked in this order.
        Answer(Sub(d)
                   For Each f In files
                       PickFile(f)
                       Press(d, "加入檔案")
                   Next
                   Press(d, "確定")
               End Sub)
        main.連結檔案ToolStripMenuItem1.PerformClick()
        ' The list keeps the order of adding, and the read runs on confirm without a tab change.
        Assert.Equal(files, main.ListBoxFilenames.Items.Cast(Of String))
        Assert.Equal("完成，共2880筆資料", main.ToolStripStatusLabel1.Text)
        Assert.True(Covered(main, Color.Red, 2625, 12 * 3600 + 60, 12 * 3600 + 3000) > 0.9)
        main.Close()
    End Sub

    <Fact>
    Public Sub AnEmptyFileLeavesTheProgramUsable()
        Dim main = OpenMain()
        Dim empty = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".csv")
        File.WriteAllText(empty, "")
        Link(main, empty)
        main.TabControl2.SelectedIndex = 0
        Application.DoEvents()
        ' An empty file reads as zero records, and a normal log read after clearing still draws in
        ' full.
        Assert.Equal("完成，共0筆資料", main.ToolStripStatusLabel1.Text)
        main.ButtonListCLR.PerformClick()
        Link(main, WriteLog("0115.csv", #2024-01-15#, 1440))
        main.TabControl2.SelectedIndex = 0
        Application.DoEvents()
        Assert.Equal("完成，共1440筆資料", main.ToolStripStatusLabel1.Text)
        Assert.True(Covered(main, Color.Red, 2625, 12 * 3600 + 60, 12 * 3600 + 3000) > 0.9)
        main.Close()
    End Sub

    <Fact>
    Public Sub FilesOutOfDateOrderAreRefused()
        Dim main = OpenMain()
        Link(main, WriteLog("0116.csv", #2024-01-16#, 3), WriteLog("0115.csv", #2024-01-15#, 3))
        Answer(Sub(d) Press(d, "OK"))
        main.TabControl2.SelectedIndex = 0
        Application.DoEvents()
        ' Refused files are removed from both lists, and the view stays on the file tab.
        Assert.Empty(main.ListBoxFilenames.Items)
        Assert.Empty(main.ListBox1.Items)
        Assert.Equal("0", main.LabelFilecount.Text)
        Assert.Same(main.TabPage3, main.TabControl2.SelectedTab)
        main.Close()
    End Sub

    <Fact>
    Public Sub SpansSplitTheRecordingIntoPages()
        Dim main = OpenTwoDays()
        Dim pages As New List(Of String)
        ' Over 48 hours of records, indices 1 to 7 give 48, 24, 12, 6, 2, 1 and 1 pages, so index
        ' 5 spans 48/2 = 24 hours.
        For i = 1 To 7
            main.ComboBoxMeter.SelectedIndex = i
            pages.Add(main.TextBoxPageTotal.Text)
        Next
        Assert.Equal({"48", "24", "12", "6", "2", "1", "1"}, pages)

        main.ComboBoxMeter.SelectedIndex = 5
        main.ButtonNext.PerformClick()
        Assert.Equal("2", main.TextBoxPage.Text)
        ' Page 2 starts at most a minute before midnight of the second day.
        Assert.InRange((main.Drawed.LabelTimeOffset - #2024-01-16#).TotalSeconds, -60, 0)
        Assert.True(Covered(main, Color.FromArgb(255, 128, 0), 2500, 3600, 80000) > 0.9)
        main.ButtonNext.PerformClick()
        Assert.Equal("2", main.TextBoxPage.Text)
        main.ButtonTop.PerformClick()
        Assert.Equal("1", main.TextBoxPage.Text)
        Assert.True(Covered(main, Color.FromArgb(255, 128, 0), 1666.7, 3600, 80000) > 0.9)
        ' CH3 to CH6 stop at the page's last record, as CH1 does; CH4 draws no drop to 0 there.
        Assert.Equal(0.0, Covered(main, Color.FromArgb(0, 192, 192), 2500, 0, 88000))
        main.ButtonEnd.PerformClick()
        Assert.Equal("2", main.TextBoxPage.Text)
        ' Prev on page 1 stays there, so two presses from page 2 end on page 1.
        main.ButtonPrev.PerformClick()
        main.ButtonPrev.PerformClick()
        Assert.Equal("1", main.TextBoxPage.Text)
        main.Close()
    End Sub

    <Fact>
    Public Sub CustomRangeShowsItsStartToItsEnd()
        Dim main = OpenTwoDays()
        main.ComboBoxMeter.SelectedIndex = 5
        Dim shown = main.Drawed
        ' Cancelling the range dialog puts the selection back to index 5 and keeps the same Drawed
        ' object.
        Answer(Sub(d) Press(d, "Cancel"))
        main.ComboBoxMeter.SelectedIndex = 8
        Assert.Equal(5, main.ComboBoxMeter.SelectedIndex)
        Assert.Same(shown, main.Drawed)

        ' Start and end are queued before the selection opens the range dialog; 13:00 minus 12:00
        ' gives a Grid_X_Stop of 3600 s.
        Type("2024/01/16 12:00:00", "2024/01/16 13:00:00")
        main.ComboBoxMeter.SelectedIndex = 8
        Assert.Equal(#2024-01-16 12:00:00#, main.Drawed.LabelTimeOffset)
        Assert.Equal(3600.0, main.Drawed.Grid_X_Stop)
        Assert.True(Covered(main, Color.Red, 2625, 60, 3540) > 0.9)
        Assert.Equal(0.0, Covered(main, Color.FromArgb(0, 192, 192), 2500, 0, 3700))
        Assert.True(Covered(main, Color.FromArgb(255, 128, 0), 2500, 60, 3540) > 0.9)
        main.Close()
    End Sub

    <Fact>
    Public Sub ChannelCheckShowsAndHidesItsCurve()
        Dim main = OpenTwoDays()
        ' Unchecking CH1 removes every red pixel and hides its value label; checking it again
        ' redraws the curve.
        main.顯示CH1ToolStripMenuItem.PerformClick()
        Assert.Equal(0, CountColour(main.Drawed.Mybmp, Color.Red))
        Assert.False(main.LabelCH1Value.Visible)
        main.顯示CH1ToolStripMenuItem.PerformClick()
        Assert.True(Covered(main, Color.Red, 2625, 12 * 3600 + 60, 12 * 3600 + 3000) > 0.9)
        Assert.True(main.LabelCH1Value.Visible)
        main.Close()
    End Sub
End Class
