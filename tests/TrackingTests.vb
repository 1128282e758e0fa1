Public Class TrackingTests

    ''' <summary>
    ''' Moves the mouse over the chart to the point of second x of the page, half way up.
    ''' </summary>
    Private Sub MoveTo(main As THView.Main, x As Double)
        Dim d = main.Drawed
        Raise(main.PictureBoxCover, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, d.CXtoPix(x), d.CYtoPix(5000), 0))
    End Sub

    <Fact>
    Public Sub FixedIntervalFindsTheRecordByIndex()
        Dim main = OpenMain()
        Link(main, WriteLog("0115.csv", #2024-01-15#, 1440))
        main.TabControl2.SelectedIndex = 0
        main.ComboBoxMeter.SelectedIndex = 1
        MoveTo(main, -600)
        Assert.Equal("----", main.LabelCH4Value.Text)
        MoveTo(main, 30 * 60 + 1)
        Assert.Equal("90.0", main.LabelCH4Value.Text)
        Assert.Equal("0.5", main.LabelCH1Value.Text)
        Assert.Equal("10.0", main.LabelCH2Value.Text)
        Assert.Equal("2024/01/15", main.LabelDate.Text)
        Assert.InRange(TimeSpan.Parse(main.LabelTime.Text).TotalSeconds, 30 * 60 - 7, 30 * 60 + 7)
        main.Close()
    End Sub

    <Fact>
    Public Sub DynamicIntervalFindsTheNearestRecord()
        Dim main = OpenMain()
        Link(main, WriteLog("0115.csv", #2024-01-15#, 1440, , , 20))
        main.TabControl2.SelectedIndex = 0
        main.ComboBoxMeter.SelectedIndex = 1
        main.動態時間間隔較慢ToolStripMenuItem.PerformClick()
        Assert.False(main.固定時間間隔ToolStripMenuItem.Checked)
        ' Record 31 is at 00:31:20, so the first two records, 80 s apart, would give index 24.
        MoveTo(main, 31 * 60 + 20 + 1)
        Assert.Equal("91.0", main.LabelCH4Value.Text)
        Assert.InRange(TimeSpan.Parse(main.LabelTime.Text).TotalSeconds, 31 * 60 + 20 - 7, 31 * 60 + 20 + 7)
        main.Close()
    End Sub
End Class
