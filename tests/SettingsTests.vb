''' <summary>
''' Checks that each settings dialog reached from the main menu stores its values in My.Settings and
''' that they reach the labels, menu texts, data table and drawn curve. Each test registers a
''' handler with Answer before the menu click, and that handler drives the dialog the click opens.
''' Assertions then read MySettings.Default and the chart bitmap. Tests that change the thread
''' culture set it back before they end.
''' </summary>
Public Class SettingsTests

    <Fact>
    Public Sub TitlesAndUnitsReachLabelsMenuAndDataTab()
        Dim main = OpenTwoDays()
        Answer(Sub(d)
                   Dim t = CType(d, THView.CustumizeTitle)
                   ' leave raises OnLeave on a box, as moving the focus away would.
                   Dim leave = Sub(c As Control) Raise(c, "OnLeave", EventArgs.Empty)
                   ' Typed key by key, "TSV2" passes through CH2's "TSV" on the way.
                   t.TXTtitleCH3.Text = "TSV"
                   t.TXTtitleCH3.Text &= "2"
                   leave(t.TXTtitleCH3)
                   t.TXTtitleCH1.Text = "溫度"
                   leave(t.TXTtitleCH1)
                   ' CH2 is given the title CH1 already holds.
                   t.TXTtitleCH2.Text = "溫度"
                   leave(t.TXTtitleCH2)
                   t.TXTCH1Unit.Text = "K"
                   Press(d, "確定")
               End Sub)
        main.量測抬頭及單位設定ToolStripMenuItem.PerformClick()
        ' The duplicate title is stored with _1 appended, so 溫度 on CH2 becomes 溫度_1.
        Assert.Equal("溫度_1", THView.My.MySettings.Default.CH2Title)
        Assert.Equal("溫度_1", main.LabeltitleCH2.Text)
        Assert.Equal("TSV2", THView.My.MySettings.Default.CH3Title)
        Assert.Equal("K", main.LabelUnitCH1.Text)
        Assert.Equal("顯示溫度", main.顯示CH1ToolStripMenuItem.Text)
        Dim dt = CType(main.DataGridView1.DataSource, DataTable)
        ' Column 2 belongs to CH1 and is named after its new title.
        Assert.Equal("溫度", dt.Columns(2).ColumnName)
        Assert.Equal(2880, dt.Rows.Count)
        ' Row 12*60 = 720 is the noon record of the first day, whose CH1 value is 12.5.
        Assert.Equal("12.5", dt.Rows(12 * 60)(2))
        main.Close()
    End Sub

    <Fact>
    Public Sub CurveColourAndWidthReachSettingsAndCurve()
        Dim main = OpenTwoDays()
        Answer(Sub(d)
                   Dim c = CType(d, THView.CurveSetting)
                   Assert.Equal("TPV", c.LabelCH1.Text)
                   Assert.Equal("CH6", c.LabelCH6.Text)
                   c.ColorDialog1.Color = Color.Lime
                   ' The colour dialog opened by clicking the TPV swatch is answered OK, taking
                   ' ColorDialog1's preset Lime.
                   Answer(Sub(cd) Press(cd, "OK"))
                   Click(c.PictureTPV)
                   c.NumTPV.Value = 5
                   Press(d, "確定")
               End Sub)
        main.曲線顏色線條樣式ToolStripMenuItem.PerformClick()
        Assert.Equal(Color.Lime.ToArgb(), THView.My.MySettings.Default.CH1顏色.ToArgb())
        Assert.Equal(5.0, THView.My.MySettings.Default.CH1線條)
        Assert.True(Covered(main, Color.Lime, 2625, 12 * 3600 + 60, 12 * 3600 + 3000) > 0.9)
        Dim d2 = main.Drawed
        Dim x = d2.CXtoPix(12 * 3600 + 1800)
        ' In the pixel column for 12:30 on the first day, a line width of 5 gives exactly five
        ' lime pixels.
        Assert.Equal(5, Enumerable.Range(0, d2.Mybmp.Height).Count(Function(y) d2.Mybmp.GetPixel(x, y).ToArgb() = Color.Lime.ToArgb()))
        main.Close()
    End Sub

    <Fact>
    Public Sub BackgroundColourFillsTheChart()
        Dim main = OpenTwoDays()
        main.ColorDialog1.Color = Color.LightYellow
        Answer(Sub(d) Press(d, "OK"))
        main.曲線背景顏色設定ToolStripMenuItem.PerformClick()
        ' Pixel (2,2) lies in the background, which the chosen colour fills.
        Assert.Equal(Color.LightYellow.ToArgb(), main.Drawed.Mybmp.GetPixel(2, 2).ToArgb())
        Assert.True(Covered(main, Color.Red, 2625, 12 * 3600 + 60, 12 * 3600 + 3000) > 0.9)
        main.Close()
    End Sub

    <Fact>
    Public Sub EnterInALimitBoxSetsTheScale()
        Dim main = OpenTwoDays()
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        ' A culture that writes a comma before the fraction, where Val stops.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        ' enter raises a KeyPress of Enter on a box, which applies the limits.
        Dim enter = Sub(box As Control) Raise(box, "OnKeyPress", New KeyPressEventArgs(ControlChars.Cr))
        Try
            Answer(Sub(d)
                       Dim m = CType(d, THView.MeterSet)
                       m.txtLoCH1.Text = "0.5"
                       m.txtHiCH1.Text = "50"
                       enter(m.txtHiCH1)
                   End Sub)
            main.曲線顯示刻度設定ToolStripMenuItem.PerformClick()
            Assert.Equal(0.5, THView.My.MySettings.Default.CH1lo)
            Assert.Equal(50.0, THView.My.MySettings.Default.CH1hi)
            Assert.Equal(50.0, main.Drawed.CH1hi)
            ' With limits 0.5 to 50 the range is 49.5, and the level passed is 12/49.5*10000,
            ' about 2424.2.
            Assert.True(Covered(main, Color.Red, 12 / 49.5 * 10000, 12 * 3600 + 60, 12 * 3600 + 3000) > 0.9)
            ' Opened again and confirmed as shown, the limits stay.
            Answer(Sub(d) enter(CType(d, THView.MeterSet).txtHiCH1))
            main.曲線顯示刻度設定ToolStripMenuItem.PerformClick()
            Assert.Equal(0.5, THView.My.MySettings.Default.CH1lo)
        Finally
            ' Restored in Finally so a failed assertion does not leave de-DE set for later tests.
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        main.Close()
    End Sub

    <Fact>
    Public Sub TitleIsKeptInSettings()
        Dim main = OpenTwoDays()
        ' The title text is queued before the menu click that opens the title dialog.
        Type("Room 1")
        main.曲線標題ToolStripMenuItem.PerformClick()
        Assert.Equal("Room 1", THView.My.MySettings.Default.曲線標題)
        Assert.Equal("Room 1", main.TextBoxTitle.Text)
        main.Close()
    End Sub

    <Fact>
    Public Sub SavedSettingsComeBackWhole()
        ' The fault shows only when the settings were read with no user.config, as at a first
        ' start, which is how OpenMain leaves them.
        Dim main = OpenMain()
        Answer(Sub(d)
                   CType(d, THView.CustumizeTitle).TXTtitleCH1.Text = "溫度"
                   Press(d, "確定")
               End Sub)
        main.量測抬頭及單位設定ToolStripMenuItem.PerformClick()
        ' Reload discards the values in memory, so these asserts see only what was written: the
        ' changed title and two values left at their defaults.
        THView.My.MySettings.Default.Reload()
        Assert.Equal("溫度", THView.My.MySettings.Default.CH1Title)
        Assert.Equal(-40.0, THView.My.MySettings.Default.CH1lo)
        Assert.Equal(Color.Red.ToArgb(), THView.My.MySettings.Default.CH1顏色.ToArgb())
        main.Close()
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionAndQuitCloses()
        Dim main = OpenMain()
        Dim version As String = Nothing
        Answer(Sub(d)
                   version = CType(d, THView.About).LBver.Text
                   Press(d, "確定")
               End Sub)
        main.關於ToolStripMenuItem.PerformClick()
        Assert.Equal("1.12", version)
        ' Quitting from the menu disposes the main form.
        main.離開QToolStripMenuItem.PerformClick()
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub LanguageItemSetsTheCultureAndChecksItselfOnly()
        Dim main = OpenMain()
        Dim before = Threading.Thread.CurrentThread.CurrentUICulture
        main.简体中文ToolStripMenuItem.PerformClick()
        Assert.Equal("zh-CN", Threading.Thread.CurrentThread.CurrentUICulture.Name)
        Assert.True(main.简体中文ToolStripMenuItem.Checked)
        Assert.False(main.繁體中文ToolStripMenuItem.Checked)
        Assert.False(main.EnglishToolStripMenuItem.Checked)
        ' The UI culture is set back so later tests run under the one they started with.
        Threading.Thread.CurrentThread.CurrentUICulture = before
        main.Close()
    End Sub
End Class
