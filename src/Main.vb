' Draws up to six logged channels as curves on a chart bitmap, with a transparent cover bitmap
' laid over it. DrawTrace first calls DrawInitail to create a fresh Drawed, then GridDrawing to
' set its ranges and margins. It then draws each checked channel from HTdata, updates the labels
' and Ymeter flags, and calls GridDrawing again. GridDrawing also rebuilds the cover through
' DrawCoverInitail, and both layers share DataNumber as the X span. DrawInitail sets DrawFresh, so
' the Paint raised by Refresh moves both bitmaps into the picture boxes once.
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaced with a new instance on every DrawTrace, so anything set on it beforehand is lost.
    ''' </summary>
    Public Drawed As DrawGrid
    ''' <summary>
    ''' Rebuilt by each GridDrawing call, which happens twice in every DrawTrace.
    ''' </summary>
    Private DrawCover As DrawGrid

    Private DT As DataTable
    ''' <summary>
    ''' X span of both grids, in the same units as the LogTime values DrawCurve converts with CDbl.
    ''' </summary>
    Private DataNumber As Integer
    ''' <summary>
    ''' DrawCurve walks these records from index 0 and stops at the first one with an empty LogTime.
    ''' </summary>
    Private HTdata() As DataValueSet
    ''' <summary>
    ''' Held as text and converted with CDate in DrawInitail, so it must always hold a parseable
    ''' date; Main_Load sets it to today's date.
    ''' </summary>
    Private TimeOffset As String

    Private SBdate As String
    Private SBtime As String
    Private SEdate As String
    Private SEtime As String

    Private MyTitle As String
    Private ROWcount As Integer
    Private TimeDev As Integer
    Private DateDev As Long
    Private colunmCount As Integer
    Private MTimeDev As Integer
    Private PageNumber As Integer
    Private Pagecount As Integer
    Private CI As System.Globalization.CultureInfo


    ''' <summary>
    ''' Set by DrawInitail and cleared by Main_Paint, so the picture boxes get new images once per
    ''' redraw, not on every paint.
    ''' </summary>
    Private DrawFresh As Boolean

    Friend WithEvents LabelUnitCH4 As System.Windows.Forms.Label
    Friend WithEvents LabeltitleCH4 As System.Windows.Forms.Label
    Friend WithEvents LabelUnitCH3 As System.Windows.Forms.Label
    Friend WithEvents LabeltitleCH3 As System.Windows.Forms.Label
    Friend WithEvents LabeltitleCH2 As System.Windows.Forms.Label
    Friend WithEvents LabelUnitCH2 As System.Windows.Forms.Label
    Friend WithEvents LabeltitleCH1 As System.Windows.Forms.Label
    Friend WithEvents LabelUnitCH1 As System.Windows.Forms.Label
    Friend WithEvents LabelCH4Value As System.Windows.Forms.Label
    Friend WithEvents LabelCH2Value As System.Windows.Forms.Label
    Friend WithEvents LabelCH3Value As System.Windows.Forms.Label
    Friend WithEvents LabelCH1Value As System.Windows.Forms.Label
    Friend WithEvents LabelCH5Value As System.Windows.Forms.Label
    Friend WithEvents LabelCH6Value As System.Windows.Forms.Label
    Friend WithEvents LabelTitleCH5 As System.Windows.Forms.Label
    Friend WithEvents LabelUnitCH5 As System.Windows.Forms.Label
    Friend WithEvents LabelTitleCH6 As System.Windows.Forms.Label
    Friend WithEvents LabelUnitCH6 As System.Windows.Forms.Label
    Friend WithEvents 顯示CH5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 顯示CH6ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Private Sub DrawTrace()
        ' Built from settings on each redraw and disposed at the end of DrawTrace, after every
        ' DrawCurve call has used them.
        Dim PenCH1 As Pen = New Pen(My.Settings.CH1顏色, My.Settings.CH1線條)
        Dim PenCH2 As Pen = New Pen(My.Settings.CH2顏色, My.Settings.CH2線條)
        Dim PenCH3 As Pen = New Pen(My.Settings.CH3顏色, My.Settings.CH3線條)
        Dim PenCH4 As Pen = New Pen(My.Settings.CH4顏色, My.Settings.CH4線條)
        Dim PenCH5 As Pen = New Pen(My.Settings.CH5顏色, My.Settings.CH5線條)
        Dim PenCH6 As Pen = New Pen(My.Settings.CH6顏色, My.Settings.CH6線條)


        Cursor.Current = Cursors.WaitCursor
        ' A new, blank Drawed must exist before GridDrawing configures it and DrawCurve draws into
        ' it.
        DrawInitail()
        GridDrawing()

        ' Each channel block draws the curve only when its menu item is checked. It also sets the
        ' matching label visibility and the Ymeter flag, where index 0 to 5 stands for CH1 to CH6.
        If 顯示CH1ToolStripMenuItem.Checked = True Then
            DrawCurve(PenCH1, Function(r) r.CH1)
            LabelCH1Value.Visible = True
            LabeltitleCH1.Visible = True
            LabelUnitCH1.Visible = True
            Drawed.Ymeter(0) = True
        Else
            LabelCH1Value.Visible = False
            LabeltitleCH1.Visible = False
            LabelUnitCH1.Visible = False
            Drawed.Ymeter(0) = False
        End If

        If 顯示CH2ToolStripMenuItem.Checked = True Then
            DrawCurve(PenCH2, Function(r) r.CH2)
            LabelCH2Value.Visible = True
            LabeltitleCH2.Visible = True
            LabelUnitCH2.Visible = True
            Drawed.Ymeter(1) = True
        Else
            LabelCH2Value.Visible = False
            LabeltitleCH2.Visible = False
            LabelUnitCH2.Visible = False
            Drawed.Ymeter(1) = False
        End If

        If 顯示CH3ToolStripMenuItem.Checked = True Then
            DrawCurve(PenCH3, Function(r) r.CH3)
            LabelCH3Value.Visible = True
            LabeltitleCH3.Visible = True
            LabelUnitCH3.Visible = True
            Drawed.Ymeter(2) = True
        Else
            LabelCH3Value.Visible = False
            LabeltitleCH3.Visible = False
            LabelUnitCH3.Visible = False
            Drawed.Ymeter(2) = False
        End If

        If 顯示CH4ToolStripMenuItem.Checked = True Then
            DrawCurve(PenCH4, Function(r) r.CH4)
            LabelCH4Value.Visible = True
            LabeltitleCH4.Visible = True
            LabelUnitCH4.Visible = True
            Drawed.Ymeter(3) = True
        Else
            LabelCH4Value.Visible = False
            LabeltitleCH4.Visible = False
            LabelUnitCH4.Visible = False
            Drawed.Ymeter(3) = False
        End If

        If 顯示CH5ToolStripMenuItem.Checked = True Then
            DrawCurve(PenCH5, Function(r) r.CH5)
            LabelCH5Value.Visible = True
            LabelTitleCH5.Visible = True
            LabelUnitCH5.Visible = True
            Drawed.Ymeter(4) = True
        Else
            LabelCH5Value.Visible = False
            LabelTitleCH5.Visible = False
            LabelUnitCH5.Visible = False
            Drawed.Ymeter(4) = False
        End If

        If 顯示CH6ToolStripMenuItem.Checked = True Then
            DrawCurve(PenCH6, Function(r) r.CH6)
            LabelCH6Value.Visible = True
            LabelTitleCH6.Visible = True
            LabelUnitCH6.Visible = True
            Drawed.Ymeter(5) = True
        Else
            LabelCH6Value.Visible = False
            LabelTitleCH6.Visible = False
            LabelUnitCH6.Visible = False
            Drawed.Ymeter(5) = False
        End If


        ' This second pass draws the grid over the finished curves with this redraw's Ymeter
        ' flags, and it rebuilds the cover again.
        GridDrawing()
        ' Refresh raises Paint, and because DrawFresh is still set, Main_Paint installs the new
        ' bitmaps.
        Me.Refresh()
        PenCH1.Dispose()
        PenCH2.Dispose()
        PenCH3.Dispose()
        PenCH4.Dispose()
        PenCH5.Dispose()
        PenCH6.Dispose()

        Cursor.Current = Cursors.Default
    End Sub


    ''' <summary>
    ''' Draws one channel of HTdata as line segments between consecutive records, with X from
    ''' LogTime and Y from the channel that value picks from each record.
    ''' </summary>
    Private Sub DrawCurve(ByVal pen As Pen, ByVal value As Func(Of DataValueSet, Double))
        ' These hold the previous record's point, so each pass draws a single segment ending at
        ' the current record.
        Dim previousTime As Double
        Dim previousValue As Double
        ' In mode 8 ReadCSV starts its window at SBdate and SBtime, as it starts a page at
        ' its first second in the other modes; either way HTdata holds the window's records
        ' from index 0, so every mode draws them alike.
        For m = 0 To UBound(HTdata)
            ' In VB an empty string also compares equal to Nothing, so the curve stops at
            ' the first record whose time is empty or missing: the records after the
            ' window's last are empty.
            If HTdata(m).LogTime = Nothing Then Exit For
            ' The first record has no earlier point, so it only seeds previousTime and
            ' previousValue.
            If m <> 0 Then
                Drawed.DrawLine(pen, previousTime, previousValue, CDbl(HTdata(m).LogTime), value(HTdata(m)))
            End If
            previousTime = CDbl(HTdata(m).LogTime)
            previousValue = value(HTdata(m))
        Next
    End Sub

    ''' <summary>
    ''' Sets up what the code reads before any file is loaded and shows the empty grid.
    ''' </summary>
    Private Sub Main_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        DT = New DataTable
        TimeOffset = CStr(Today)
        ' DrawGrid's loops step by span / count, so the span must not be 0.
        DataNumber = 86400
        標題單位顯示()
        ' The cover lies over the chart; as its child with a transparent background it lets the
        ' chart show through.
        PictureBoxCover.Parent = PictureBoxCurve
        PictureBoxCover.Location = New Point(0, 0)
        PictureBoxCover.BackColor = Color.Transparent
        ' Its index change draws the empty grid.
        TXTinitail()
    End Sub

    ''' <summary>
    ''' Puts the bitmaps of the last redraw into the picture boxes.
    ''' </summary>
    Private Sub Main_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Me.Paint
        ' DrawFresh starts False, so a paint before the first DrawTrace never reads Drawed or
        ' DrawCover while they are still unset.
        If DrawFresh Then
            DrawFresh = False
            PictureBoxCurve.Image = Drawed.Mybmp
            PictureBoxCover.Image = DrawCover.Mybmp
        End If
    End Sub

    Private Sub DrawInitail()
        ' The chart background comes from the color dialog's current color, while the cover below
        ' uses Transparent.
        Drawed = New DrawGrid(PictureBoxCurve.Width, PictureBoxCurve.Height, ColorDialog1.Color)
        Drawed.GridColor_sub = Color.Gray
        Drawed.GridColor_Main = Color.Black
        Drawed.XScaleMode = DrawGrid.ScaleMode.Datetime
        Drawed.CH1lo = My.Settings.CH1lo
        Drawed.CH1hi = My.Settings.CH1hi
        Drawed.CH2lo = My.Settings.CH2lo
        Drawed.CH2hi = My.Settings.CH2hi
        Drawed.CH3lo = My.Settings.CH3lo
        Drawed.CH3hi = My.Settings.CH3hi
        Drawed.CH4lo = My.Settings.CH4lo
        Drawed.CH4hi = My.Settings.CH4hi
        Drawed.CH5lo = My.Settings.CH5lo
        Drawed.CH5hi = My.Settings.CH5hi
        Drawed.CH6lo = My.Settings.CH6lo
        Drawed.CH6hi = My.Settings.CH6hi

        ' Base date for the Datetime X labels selected above.
        Drawed.LabelTimeOffset = CDate(TimeOffset)
        DrawFresh = True
    End Sub

    Private Sub DrawCoverInitail()
        ' Uses the same size, ranges and margins as Drawed but with transparent grid lines, so the
        ' cover stays aligned with the chart while hiding nothing.
        DrawCover = New DrawGrid(PictureBoxCover.Width, PictureBoxCover.Height, Color.Transparent)
        With DrawCover
            .GridColor_sub = Color.Transparent
            .GridColor_Main = Color.Transparent
            .isSign = False
            .YsetUnit = 0.01
            .Y1setUnit = 0.01
            .FormatStyle_Y = "0.0"
            .FormatStyle_Y1 = "0.0"

            .Grid_X_Count_Main = 7
            .Grid_Y_Count_Main = 10
            .Grid_X_Start = 0
            .Grid_X_Stop = DataNumber
            .Grid_Y_Start = 0
            .Grid_Y_Stop = 10000

            ' The CH1 limits are scaled by 100 to match the 0.01 unit set above; for example, lo 0
            ' and hi 50 give 0 to 5000.
            .Grid_Y1_Start = My.Settings.CH1lo * 100
            .Grid_Y1_Stop = My.Settings.CH1hi * 100

            ' Margins are proportions of the spans. With DataNumber 86400 the left margin is 45792
            ' and the right is 3456. With the 0 to 10000 Y span, the top margin is 1000 and the
            ' bottom is 800.
            .Margin_Left = DataNumber * 0.53
            .Margin_Right = DataNumber * 0.04
            .Margin_Top = (.Grid_Y_Stop - .Grid_Y_Start) / 100 * 10
            .Margin_Bottom = (.Grid_Y_Stop - .Grid_Y_Start) / 100 * 8
            .DrawGrid()
        End With
    End Sub

    Private Sub GridDrawing()
        With Drawed
            ' These scale and format settings must match those in DrawCoverInitail, or the two
            ' layers' ticks will drift apart.
            .YsetUnit = 0.01
            .Y1setUnit = 0.01
            .FormatStyle_Y = "0.0"
            .FormatStyle_Y1 = "0.0"

            .Grid_X_Count_Main = 7
            .Grid_Y_Count_Main = 10
            .Grid_X_Start = 0
            .Grid_X_Stop = DataNumber
            ' The second Y axis is shown only when CH3 or CH4 is checked; CH1, CH2, CH5 and CH6
            ' alone leave it off.
            If 顯示CH3ToolStripMenuItem.Checked Or 顯示CH4ToolStripMenuItem.Checked Then
                .Y2nd = True
            Else
                .Y2nd = False
            End If
            .Grid_Y_Start = 0
            .Grid_Y_Stop = 10000

            .Grid_Y1_Start = My.Settings.CH1lo * 100
            .Grid_Y1_Stop = My.Settings.CH1hi * 100

            .Margin_Left = DataNumber * 0.53
            .Margin_Right = DataNumber * 0.04
            .Margin_Top = (.Grid_Y_Stop - .Grid_Y_Start) / 100 * 10
            .Margin_Bottom = (.Grid_Y_Stop - .Grid_Y_Start) / 100 * 8
            .DrawGrid()
        End With
        ' The cover is rebuilt after every grid pass so that it follows any change to DataNumber
        ' or the CH1 limits.
        DrawCoverInitail()
    End Sub


End Class
