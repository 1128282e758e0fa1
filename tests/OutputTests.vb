Imports System.IO

Public Class OutputTests

    <Fact>
    Public Sub SavedImageIsTheChartAsShown()
        Dim main = OpenTwoDays()
        ' The queued name answers the save dialog; the PNG read back must match the chart bitmap's
        ' size and hold over 100 red pixels.
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".png")
        PickFile(file)
        main.ButtonSave.PerformClick()
        Using saved As New Bitmap(file)
            Assert.Equal(main.Drawed.Mybmp.Size, saved.Size)
            Assert.True(CountColour(saved, Color.Red) > 100)
        End Using
        main.Close()
    End Sub

    <Fact>
    Public Sub PrintPageDrawsLegendAndChart()
        Dim main = OpenTwoDays()
        Dim doc As Printing.PrintDocument = Nothing
        ' The handler keeps the preview dialog's document and closes the dialog, so the menu click
        ' returns.
        Answer(Sub(d)
                   doc = main.PrintPreviewDialog1.Document
                   d.Close()
               End Sub)
        main.列印文件PToolStripMenuItem.PerformClick()
        Assert.True(doc.DefaultPageSettings.Landscape)
        ' PreviewPrintController renders pages to images in memory, so the page can be printed
        ' without a printer.
        Dim preview As New Printing.PreviewPrintController
        doc.PrintController = preview
        doc.Print()
        Dim page = CType(preview.GetPreviewPageInfo()(0).Image, Bitmap)
        ' red scans whole pixel columns between two fractions of the page width: 0.08 to 0.15 for
        ' the legend, 0.2 to 0.9 for the chart.
        Dim red = Function(x0 As Double, x1 As Double) Enumerable.Range(CInt(x0 * page.Width), CInt((x1 - x0) * page.Width)).Any(Function(x) Enumerable.Range(0, page.Height).Any(Function(y) page.GetPixel(x, y).ToArgb() = Color.Red.ToArgb()))
        Assert.True(red(0.08, 0.15))
        Assert.True(red(0.2, 0.9))
        main.Close()
    End Sub

    <Fact>
    Public Sub ExportWritesHeaderAndAllRecordsOnceInOrder()
        Dim main = OpenMain()
        Link(main, WriteLog("0115.csv", #2024-01-15#, 1440), WriteLog("0116.csv", #2024-01-16#, 1440))
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".csv")
        PickFile(file)
        main.ButtonExport.PerformClick()
        Dim lines = IO.File.ReadAllLines(file)
        ' One header line plus 2880 records gives 2881 lines.
        Assert.Equal(2881, lines.Length)
        Assert.Equal("Date,Time,TPV,TSV,HPV,HSV", lines(0))
        Assert.Equal("2024/01/15,00:00:00,0.5,10,50.0,60", lines(1))
        Assert.Equal("2024/01/16,23:59:00,23.5,20,50.0,119", lines(2880))
        ' All records are distinct, so no day was written twice.
        Assert.Equal(2880, lines.Skip(1).Distinct().Count())
        main.ButtonListCLR.PerformClick()
        Link(main, file)
        main.TabControl2.SelectedIndex = 0
        Assert.Equal("完成，共2880筆資料", main.ToolStripStatusLabel1.Text)
        main.Close()
    End Sub
End Class
