''' <summary>
''' Checks that a new main window takes its channel titles and units from the settings, builds its
''' menu texts from them, and shows a drawn chart.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MainShowsSettingsTitlesAndEmptyGrid()
        THView.My.MySettings.Default.Reset()
        THView.My.MySettings.Default.CH1Title = "溫度"
        THView.My.MySettings.Default.CH3Unit = "%"
        Dim main As New THView.Main()
        main.Show()
        ' Lets the window's pending messages run before the labels and image are read.
        Application.DoEvents()
        Assert.Equal("溫度", main.LabeltitleCH1.Text)
        Assert.Equal("%", main.LabelUnitCH3.Text)
        Assert.Equal("顯示溫度", main.顯示CH1ToolStripMenuItem.Text)
        Assert.Equal("顯示TSV", main.顯示CH2ToolStripMenuItem.Text)
        Assert.Same(main.Drawed.Mybmp, main.PictureBoxCurve.Image)
        ' More than a thousand black pixels is the sign that the empty grid was drawn.
        Assert.True(CountColour(main.Drawed.Mybmp, Color.Black) > 1000)
        main.Close()
    End Sub
End Class
