' Renders a chart into an in-memory bitmap by keeping a custom coordinate space, made of the grid
' ranges plus margins, and mapping it linearly onto the pixel size of Mybmp, with custom Y growing
' upward while pixel Y grows downward. Every drawing method converts its custom coordinates
' through CXtoPix, CYtoPix, CWtoPix and CHtoPix before calling the GDI+ Graphics held in
' MyGraphic. DrawGrid rebuilds the mapping from the public grid fields, then draws dotted sub
' lines, solid main lines, the trace arrays, background masks over the margins, the frame and
' finally the axis labels. The constructors and Resize set the pixel size and create a cleared
' bitmap; callers set the grid fields and trace arrays first and then call DrawGrid, which paints
' over the existing bitmap without clearing it.
Imports System.Math
Imports Microsoft.VisualBasic
Imports System.Drawing.Drawing2D
''' <summary>
''' The ComClass attribute exposes the class to COM under these class, interface and events
''' identifiers; the three constants below repeat the same strings and must stay identical to them.
''' </summary>
<Global.Microsoft.VisualBasic.ComClass("70830377-d5d9-48b0-bd0d-a0085f879689", "a9b5e164-f31c-43b8-a3dc-344be4d36cf6", _
 "68b07a5c-c51f-4649-9732-620f751e4c37")> _
Public Class DrawGrid
    Public Const ClassId As String = "70830377-d5d9-48b0-bd0d-a0085f879689"
    Public Const InterfaceId As String = "a9b5e164-f31c-43b8-a3dc-344be4d36cf6"
    Public Const EventsId As String = "68b07a5c-c51f-4649-9732-620f751e4c37"

    '****** Client Area ******
    Dim CWidth As Double ' Customized Width
    ''' <summary>
    ''' Together with CWidth these describe the custom rectangle stretched over the bitmap: (CLeft,
    ''' CTop) is its top-left corner and CHeight is stored negative so that custom Y rises toward
    ''' the top of the image.
    ''' </summary>
    Dim CHeight As Double ' Customized Height
    Dim CLeft As Double ' Customized Left
    Dim CTop As Double ' Customized Top

    '****** Original ******
    Dim OWidth As Integer ' Original Width in Pixel
    ''' <summary>
    ''' OWidth and OHeight are the pixel size the custom rectangle is mapped onto, and every
    ''' conversion divides by them through the transform factors.
    ''' </summary>
    Dim OHeight As Integer ' Original Height in Pixel
    Dim OLeft As Integer ' Original Left in Pixel
    Dim OTop As Integer ' Original Top in Pixel
    ''' <summary>
    ''' Margins are in custom units, not pixels; with the default X range a 5-unit margin is 20
    ''' pixels, since 160 custom units span 640 pixels.
    ''' </summary>
    Public Margin_Left As Double = 5
    Public Margin_Right As Double = 5
    Public Margin_Top As Double = 20
    Public Margin_Bottom As Double = 20
    ''' <summary>
    ''' Grid ranges in custom units; DrawGrid maps Grid_Y_Start..Grid_Y_Stop onto each channel's
    ''' CHnlo..CHnhi for the Y labels, while Grid_Y1_Stop is printed only as the fallback top label
    ''' near the end of the label pass.
    ''' </summary>
    Public Grid_X_Start As Double = 0
    Public Grid_X_Stop As Double = 150
    Public Grid_Y_Start As Double = 0
    Public Grid_Y_Stop As Double = 10000
    Public Grid_Y1_Start As Double = 0
    Public Grid_Y1_Stop As Double = 10000
    ''' <summary>
    ''' Main counts set how many solid divisions span each range; sub counts split each main
    ''' division again with dotted lines, so 10 × 5 over 0..150 gives a dotted line every 3 units.
    ''' </summary>
    Public Grid_X_Count_Main As Double = 10
    Public Grid_Y_Count_Main As Double = 8        ' 8 Div
    Public Grid_X_Count_Sub As Double = 5
    Public Grid_Y_Count_Sub As Double = 5

    ''' <summary>
    ''' DrawGrid prints XUnit in the right margin just above the bottom grid line.
    ''' </summary>
    Public YUnit As String = ""
    Public Y1Unit As String = ""
    Public XUnit As String = ""
    Public X1Unit As String = ""


    Public YsetUnit As Double = 0.01 '單位會隨烈請變化 (由0.01 到100)
    Public Y1setUnit As Double = 0.01  '單位會隨烈請變化 (由0.01 到100)
    '***********建立Y軸為"帶有正負號"的功能==================
    Public isSign As Boolean = True  'PUBLIC在外面的副檔中能知道值在這邊宣告的值為多少方便運算
    Public Y2nd As Boolean = True   'PUBLIC在外面的副檔中能知道值在這邊宣告的值為多少方便運算
    '***********建立Y軸為"帶有正負號"的功能==================
    Public Mybmp As Bitmap
    Public MyGraphic As Graphics
    Public Pen As New System.Drawing.Pen(System.Drawing.Color.Black)

    '****** Traces ******
    Structure CPoint
        Dim x As Double ' custom X Value
        Dim y As Double ' custom Y Calue
        Dim y_RealValue As Double  ' Real Y value
        Dim PDateTime As DateTime
        Dim PIndex As Long
    End Structure
    ''' <summary>
    ''' Trace arrays stay Nothing until a caller assigns them; DrawGrid skips a Nothing array and
    ''' draws a line only when UBound is at least 1, i.e. two or more points.
    ''' </summary>
    Public Trace1() As CPoint
    Public Trace2() As CPoint
    Public Trace3() As CPoint
    Public TraceStd1() As CPoint
    Public TraceStd2() As CPoint
    Public TraceStd3() As CPoint
    ''' <summary>
    ''' These colors are read each time DrawGrid runs, so changing one takes effect on the next
    ''' DrawGrid call.
    ''' </summary>
    Public Trace1Color As Color = Color.Red
    Public Trace2Color As Color = Color.Blue
    Public Trace3Color As Color = Color.Green
    Public TraceStdColor1 As Color = Color.Orange
    Public TraceStdColor2 As Color = Color.SkyBlue
    Public TraceStdColor3 As Color = Color.LimeGreen
    ''' <summary>
    ''' DrawGrid recreates all six pens from the color fields on every call, so a property changed
    ''' directly on one of these pens lasts only until the next DrawGrid.
    ''' </summary>
    Public PenTrace1, PenTrace2, PenTrace3, PenTraceStd1, PenTraceStd2, PenTraceStd3 As Pen
    ''' <summary>
    ''' In Datetime scale mode an X value is treated as a number of seconds added to this instant
    ''' when the X labels are formatted.
    ''' </summary>
    Public LabelTimeOffset As DateTime = "01-01-01 00:00:00"
    Public LabelDateOffset As DateTime = "01-01-01"
    Public TimeDm As Integer = 5

    '****** Appearance ******
    Dim iBackColor As Color
    Dim iGridColor_Main As Color = Color.Black
    Dim iGridColor_Sub As Color = Color.BlueViolet
    Dim iStringColor As Color = Color.Black
    Public FormatStyle_Y As String = "0"
    Public FormatStyle_Y1 As String = "0"
    Public FormatStyle_X As String = "0"
    ''' <summary>
    ''' XScaleMode chooses between plain numeric X labels and time-of-day X labels with a date line
    ''' beneath them.
    ''' </summary>
    Public XScaleMode As ScaleMode
    Enum ScaleMode
        Normal
        Datetime
    End Enum
    ''' <summary>
    ''' Declared with upper bound 5, this holds six flags, indexes 0..5, one per Y label column for
    ''' channels 1..6.
    ''' </summary>
    Public Ymeter(5) As Boolean

    ''' <summary>
    ''' Each CHnlo/CHnhi pair gives the value printed at Grid_Y_Start and at Grid_Y_Stop for that
    ''' channel's label column; values at ticks in between are interpolated linearly.
    ''' </summary>
    Public CH1lo As Double
    Public CH1hi As Double
    Public CH2lo As Double
    Public CH2hi As Double
    Public CH3lo As Double
    Public CH3hi As Double
    Public CH4lo As Double
    Public CH4hi As Double
    Public CH5lo As Double
    Public CH5hi As Double
    Public CH6lo As Double
    Public CH6hi As Double
    '==============================================
    '
    ' Constructor without a Picturebox
    '
    '==============================================
    Public Sub New()
        ' Default constructor: the pixel size is fixed at 640x480 and the bitmap is cleared to
        ' white.
        MyBase.New()

        '-------------
        ' Set up Size
        '-------------
        OWidth = 640 ' Original Width in Pixel
        OHeight = 480 ' Original Height in Pixel
        OLeft = 0 ' Original Left in Pixel
        OTop = 0 ' Original Top in Pixel

        '------------------------------------------------
        ' Set up Custom Dimension (Transformation Factor)
        '------------------------------------------------
        CWidth = Grid_X_Stop - Grid_X_Start + Margin_Left + Margin_Right ' Customized Width
        ' With the defaults CWidth = 150 + 10 = 160, CHeight = -(10000 + 40) = -10040, CLeft = -5
        ' and CTop = 10020, so the custom point (-5, 10020) lands on pixel (0, 0).
        CHeight = -(Grid_Y_Stop - Grid_Y_Start + Margin_Top + Margin_Bottom) ' Customized Height
        CLeft = Grid_X_Start - Margin_Left ' Customized Left
        CTop = Grid_Y_Stop + Margin_Top ' Customized Top

        '---------------
        ' Initial Image
        '---------------
        If Width <= 0 Or Height <= 0 Then
            ' Width and Height here are the class properties, which already return the 640x480
            ' just stored, so this constructor creates a 640x480 bitmap.
            Mybmp = New Drawing.Bitmap(160, 120)
        Else
            Mybmp = New Drawing.Bitmap(Width, Height)
        End If
        ' Every drawing method in the class writes through MyGraphic, so it must exist before any
        ' of them is called.
        MyGraphic = Graphics.FromImage(Mybmp)
        iBackColor = Color.White
        MyGraphic.Clear(iBackColor)

    End Sub

    '==============================================
    '
    ' Constructor without a Picturebox
    '
    '==============================================
    Public Sub New(ByVal Width As Integer, ByVal Height As Integer, ByVal BackgroundColor As Color)
        ' Width and Height are parameters in this constructor and hide the read-only properties of
        ' the same names.
        MyBase.New()

        '-------------
        ' Set up Size
        '-------------
        OWidth = Width ' Original Width in Pixel
        OHeight = Height ' Original Height in Pixel
        OLeft = 0 ' Original Left in Pixel
        OTop = 0 ' Original Top in Pixel

        '------------------------------------------------
        ' Set up Custom Dimension (Transformation Factor)
        '------------------------------------------------
        CWidth = Grid_X_Stop - Grid_X_Start + Margin_Left + Margin_Right ' Customized Width
        CHeight = -(Grid_Y_Stop - Grid_Y_Start + Margin_Top + Margin_Bottom) ' Customized Height
        CLeft = Grid_X_Start - Margin_Left ' Customized Left
        CTop = Grid_Y_Stop + Margin_Top ' Customized Top

        '---------------
        ' Initial Image
        '---------------
        If Width <= 0 Or Height <= 0 Then
            ' With a non-positive size the bitmap falls back to 160x120, while OWidth and OHeight
            ' keep the values passed in and the pixel mapping still divides by them.
            Mybmp = New Drawing.Bitmap(160, 120)
        Else
            Mybmp = New Drawing.Bitmap(Width, Height)
        End If
        MyGraphic = Graphics.FromImage(Mybmp)
        ' The background color given here is also used by Resize to clear the new bitmap and by
        ' DrawGrid to paint the margin masks.
        iBackColor = BackgroundColor
        MyGraphic.Clear(iBackColor)

    End Sub
    ''' <summary>
    ''' Replaces the bitmap and Graphics with new ones of the given size cleared to iBackColor, so
    ''' everything drawn before is lost and DrawGrid must be run again.
    ''' </summary>
    Public Sub Resize(ByVal Width_Pix As Integer, ByVal Height_Pix As Integer)

        '-------------
        ' Set up Size
        '-------------
        OWidth = Width_Pix ' Original Width in Pixel
        OHeight = Height_Pix ' Original Height in Pixel
        OLeft = 0 ' Original Left in Pixel
        OTop = 0 ' Original Top in Pixel

        '------------------------------------------------
        ' Set up Custom Dimension (Transformation Factor)
        '------------------------------------------------
        CWidth = Grid_X_Stop - Grid_X_Start + Margin_Left + Margin_Right ' Customized Width
        ' The same four formulas appear in both constructors and in DrawGrid; a change to how
        ' ranges and margins map must be made in all four places or the conversions will disagree
        ' between calls.
        CHeight = -(Grid_Y_Stop - Grid_Y_Start + Margin_Top + Margin_Bottom) ' Customized Height
        CLeft = Grid_X_Start - Margin_Left ' Customized Left
        CTop = Grid_Y_Stop + Margin_Top ' Customized Top

        '---------------
        ' Initial Image
        '---------------
        If Width_Pix <= 0 Or Height_Pix <= 0 Then
            Mybmp = New Drawing.Bitmap(160, 120)
        Else
            Mybmp = New Drawing.Bitmap(Width_Pix, Height_Pix)
        End If
        ' The new Graphics object replaces the old one, so drawing calls from here on go to the
        ' new bitmap.
        MyGraphic = Graphics.FromImage(Mybmp)
        MyGraphic.Clear(iBackColor)

    End Sub
    '==============================================
    '
    '
    '   Properties
    '
    '
    '==============================================

    '-------------------
    ' Customize Property
    '-------------------
    Public Property CustomWidth() As Double
        Get
            ' A value set through these four properties changes the mapping immediately, but
            ' DrawGrid, Resize and the constructors recompute it from the grid fields and margins,
            ' so it lasts only until the next of those calls.
            CustomWidth = CWidth
        End Get
        Set(ByVal Value As Double)
            CWidth = Value
        End Set
    End Property

    Public Property CustomHeight() As Double
        Get
            CustomHeight = CHeight
        End Get
        Set(ByVal Value As Double)
            ' CHeight must stay negative for custom Y to grow upward; a positive value makes the Y
            ' factor positive and the image comes out flipped vertically.
            CHeight = Value
        End Set
    End Property

    Public Property CustomLeft() As Double
        Get
            CustomLeft = CLeft
        End Get
        Set(ByVal Value As Double)
            CLeft = Value
        End Set
    End Property

    Public Property CustomTop() As Double
        Get
            CustomTop = CTop
        End Get
        Set(ByVal Value As Double)
            CTop = Value
        End Set
    End Property

    '----------------------------
    ' Original Dimension Property
    '----------------------------
    Public ReadOnly Property Width() As Integer
        Get
            ' This returns the pixel size used by the mapping, which differs from Mybmp's real
            ' size when a non-positive size fell back to 160x120.
            Width = OWidth
        End Get
    End Property

    Public ReadOnly Property Height() As Integer
        Get
            Height = OHeight
        End Get
    End Property

    '-------------------------------------
    ' Transformation Factor Property
    '-------------------------------------
    Public ReadOnly Property TransformFactorX() As Double
        Get
            ' Custom units per pixel horizontally: with the defaults 160 / 640 = 0.25. The
            ' division is in Double, so a zero OWidth yields an infinite or NaN factor rather than
            ' an exception.
            TransformFactorX = CWidth / OWidth
        End Get
    End Property

    Public ReadOnly Property TransformFactorY() As Double
        Get
            ' Negative by construction: with the defaults -10040 / 480 ≈ -20.92, so one pixel down
            ' lowers custom Y by about 20.92 units.
            TransformFactorY = CHeight / OHeight
        End Get
    End Property

    '==============================================
    '
    '
    '    Dimension Transformation
    '
    '
    '==============================================

    '---------------------------------------------------------------
    ' CX  to Pix
    '---------------------------------------------------------------
    Public Function CXtoPix(ByVal X As Double) As Integer
        ' Pixel column = (X - CustomLeft) / factor, rounded to the nearest Integer: with the
        ' defaults X = 0 gives 5 / 0.25 = 20 and X = 150 gives 620. A result beyond Integer range
        ' throws, and the catch shows a message box and returns 1.
        Try
            ' The test catches a zero CWidth; a zero OWidth instead makes the factor infinite, and
            ' the division then yields 0 without any exception.
            If TransformFactorX <> 0 Then
                CXtoPix = (X - CustomLeft) / TransformFactorX
            Else
                CXtoPix = 0
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return 1
        End Try
    End Function

    '---------------------------------------------------------------
    ' Cy to Pix
    '---------------------------------------------------------------
    Public Function CYtoPix(ByVal Y As Double) As Integer
        Try
            If TransformFactorY <> 0 Then
                ' With the defaults Y = 0 gives -10020 / -20.92 ≈ 479 and Y = 10000 gives -20 /
                ' -20.92 ≈ 1, so the grid spans pixel rows 1 to 479.
                Dim tempY As Long = (Y - CustomTop) / TransformFactorY
                ' Clamping to ±65536 keeps a point far outside the view convertible to Integer, so
                ' it is placed off the image instead of throwing.
                If tempY > 65536 Then : tempY = 65536 : End If
                If tempY < -65536 Then : tempY = -65536 : End If
                CYtoPix = tempY
            Else
                CYtoPix = 0
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return 1
        End Try
    End Function

    '---------------------------------------------------------------
    ' PixW  to  CW
    '---------------------------------------------------------------
    Public Function CWtoPix(ByVal CustWidth As Double) As Integer
        ' No zero test here: a zero factor gives an infinite or NaN quotient whose conversion to
        ' Integer throws, and the catch then shows a message box and returns 1.
        Dim XFactor As Double
        Try
            XFactor = TransformFactorX
            CWtoPix = CustWidth / XFactor
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return 1
        End Try
    End Function

    '---------------------------------------------------------------
    ' PixH to CH
    '---------------------------------------------------------------
    Public Function CHtoPix(ByVal CustHeight As Double) As Integer
        Dim YFactor As Double
        Try
            YFactor = TransformFactorY
            ' The Y factor is negative, so the minus sign turns a positive custom height into a
            ' positive pixel height: 1000 units / 20.92 ≈ 48 pixels with the defaults.
            CHtoPix = -CustHeight / YFactor
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return 1
        End Try
    End Function

    '---------------------------------------------------------------
    ' Pix to CX
    ' Translate a screen x coordinate (xs) to a custom x coordinate (x)
    '---------------------------------------------------------------
    Public Function PixToCX(ByVal X As Integer) As Double
        Try
            ' Inverse of CXtoPix: pixel 20 gives 20 × 0.25 - 5 = 0 with the defaults.
            PixToCX = X * TransformFactorX + CustomLeft
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return 1.0#
        End Try
    End Function

    '---------------------------------------------------------------
    ' Pix to CW
    ' Translate a screen width (PWidth) to a custom width (CWidth)
    '---------------------------------------------------------------
    Public Function PixToCW(ByVal PixW As Integer) As Double
        Try
            ' DrawGrid uses this to turn measured text widths and marker sizes into custom
            ' offsets; 6 pixels become 1.5 units with the defaults.
            PixToCW = PixW * TransformFactorX
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return 1.0#
        End Try
    End Function

    '---------------------------------------------------------------
    ' Pix to Cy
    ' Translate a screen x coordinate (ys) to a custom y coordinate (y)
    '---------------------------------------------------------------
    Public Function PixToCY(ByVal Y As Integer) As Double
        Try
            ' Inverse of CYtoPix: pixel 479 gives 479 × -20.92 + 10020 ≈ 0 with the defaults.
            PixToCY = Y * TransformFactorY + CustomTop
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return 1.0#
        End Try
    End Function



    '---------------------------------------------------------------
    ' PixH to CH
    '---------------------------------------------------------------
    Public Function PixToCH(ByVal PixH As Integer) As Double
        Try
            ' The result is negative for positive pixels, e.g. 6 pixels ≈ -125.5 units. DrawGrid
            ' relies on this sign: adding it moves a point down, subtracting it moves a point up,
            ' and CHtoPix negates it back into a positive pixel size.
            PixToCH = PixH * TransformFactorY
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return 1.0#
        End Try
    End Function

    '---------------------------------------------------------------
    ' Background Color
    '---------------------------------------------------------------
    Public Property BackColor() As Color
        Get
            ' Setting the color does not repaint the bitmap; it is used at the next Resize and by
            ' the margin masks of the next DrawGrid.
            BackColor = iBackColor
        End Get
        Set(ByVal Value As Color)
            iBackColor = Value
        End Set
    End Property

    '---------------------------------------------------------------
    ' Text Color
    '---------------------------------------------------------------
    Public Property TextColor() As Color
        Get
            ' DrawGrid builds its label brush from this color; the Y label columns switch the
            ' brush to per-channel colors and it returns to this color only for the unit label.
            TextColor = iStringColor
        End Get
        Set(ByVal Value As Color)
            iStringColor = Value
        End Set
    End Property

    '---------------------------------------------------------------
    ' Main Grid Color
    '---------------------------------------------------------------
    Public Property GridColor_Main() As Color
        Get
            ' Used for the solid main grid lines, the frame and the vertical rules beside the Y
            ' label columns.
            GridColor_Main = iGridColor_Main
        End Get
        Set(ByVal Value As Color)
            iGridColor_Main = Value
        End Set
    End Property

    '---------------------------------------------------------------
    ' Sub              Grid Color
    '---------------------------------------------------------------
    Public Property GridColor_sub() As Color
        Get
            ' Used only for the dotted sub grid lines.
            GridColor_sub = iGridColor_Sub
        End Get
        Set(ByVal Value As Color)
            iGridColor_Sub = Value
        End Set
    End Property

    '==============================================
    '
    '
    '   Draw
    '
    '
    '==============================================

    '---------------------------------------------------------------
    ' Draw Line
    '---------------------------------------------------------------
    Public Sub DrawLine(ByVal Pen1 As System.Drawing.Pen, ByVal CX1 As Double, ByVal CY1 As Double, ByVal CX2 As Double, ByVal CY2 As Double)
        ' Each endpoint is mapped on its own, so a line may start or end outside the bitmap and
        ' GDI+ clips it.
        MyGraphic.DrawLine(Pen1, CXtoPix(CX1), CYtoPix(CY1), CXtoPix(CX2), CYtoPix(CY2))
    End Sub

    '---------------------------------------------------------------
    ' Draw Ellipse
    '---------------------------------------------------------------
    Public Sub DrawEllipse(ByRef Pen As System.Drawing.Pen, ByVal CX As Double, ByVal CY As Double _
                        , ByVal CW As Double, ByVal CH As Double)
        Try
            ' The ellipse is centered on (CX, CY): half the pixel width and height are subtracted
            ' from the pixel center to get the top-left corner. Any exception is dropped silently,
            ' so a failing marker does not stop the caller.
            MyGraphic.DrawEllipse(Pen, CSng(CXtoPix(CX) - CWtoPix(CW) / 2), CSng(CYtoPix(CY) - CHtoPix(CH) / 2), CWtoPix(CW), CHtoPix(CH))
        Catch ex As Exception

        End Try

    End Sub

    '---------------------------------------------------------------
    ' Fill Ellipse
    '---------------------------------------------------------------
    Public Sub FillEllipse(ByRef brush As System.Drawing.Brush, ByVal CX As Double, ByVal CY As Double _
                        , ByVal CW As Double, ByVal CH As Double)
        Try
            ' Same centering and silent exception handling as DrawEllipse, filling instead of
            ' outlining.
            MyGraphic.FillEllipse(brush, CSng(CXtoPix(CX) - CWtoPix(CW) / 2), CSng(CYtoPix(CY) - CHtoPix(CH) / 2), CWtoPix(CW), CHtoPix(CH))
        Catch ex As Exception

        End Try
    End Sub

    '---------------------------------------------------------------
    ' Draw Lines
    '---------------------------------------------------------------
    Public Sub DrawLines(ByRef Pen As System.Drawing.Pen, ByRef Points() As CPoint)
        ' Converts every CPoint into a pixel point in the same order and hands the whole array to
        ' GDI+ as one connected polyline.
        Dim pDisplay() As Point
        Dim i As Integer
        ' A Nothing array draws nothing; GDI+ DrawLines needs at least two points, which DrawGrid
        ' checks before calling.
        If Not (IsNothing(Points)) Then
            ReDim pDisplay(UBound(Points))
            For i = 0 To UBound(pDisplay)
                pDisplay(i).X = CXtoPix(Points(i).x)
                pDisplay(i).Y = CYtoPix(Points(i).y)
            Next i
            MyGraphic.DrawLines(Pen, pDisplay)
        End If
    End Sub

    '---------------------------------------------------------------
    ' Fill Shape By Points asume closed curve
    '---------------------------------------------------------------
    Public Sub FillClosedCurve(ByRef brush As System.Drawing.Brush, ByRef Points() As CPoint)
        ' GDI+ FillClosedCurve fits a smooth cardinal spline through the points and joins the last
        ' back to the first, so the outline bulges between points unlike FillPolygon.
        Dim pDisplay() As Point
        Dim i As Integer
        If Not (IsNothing(Points)) Then
            ReDim pDisplay(UBound(Points))
            For i = 0 To UBound(pDisplay)
                pDisplay(i).X = CXtoPix(Points(i).x)
                pDisplay(i).Y = CYtoPix(Points(i).y)
            Next i
            MyGraphic.FillClosedCurve(brush, pDisplay)
        End If
    End Sub

    '---------------------------------------------------------------
    ' Fill Shape By Points
    '---------------------------------------------------------------
    Public Sub FillPolygon(ByRef brush As System.Drawing.Brush, ByRef Points() As CPoint)
        ' Straight edges join consecutive points and the last point back to the first.
        Dim pDisplay() As Point
        Dim i As Integer
        If Not IsNothing(Points) Then
            ReDim pDisplay(UBound(Points))
            For i = 0 To UBound(pDisplay)
                pDisplay(i).X = CXtoPix(Points(i).x)
                pDisplay(i).Y = CYtoPix(Points(i).y)
            Next i
            MyGraphic.FillPolygon(brush, pDisplay)
        End If
    End Sub


    '---------------------------------------------------------------
    ' Draw Shape By Point 左上開始(順時針)
    '---------------------------------------------------------------
    Public Sub DrawRectangle(ByRef pen As System.Drawing.Pen, ByVal CX As Double, ByVal CY As Double, ByVal CW As Double, ByVal CH As Double)
        ' (CX, CY) is the top-left corner in custom coordinates, i.e. the highest Y edge, and CH
        ' extends downward from it; DrawGrid draws the frame by passing Grid_Y_Stop as CY.
        Dim PX, PY, PW, PH As Integer
        PX = CXtoPix(CX)
        PY = CYtoPix(CY)
        PW = CWtoPix(CW)
        PH = CHtoPix(CH)

        MyGraphic.DrawRectangle(pen, PX, PY, PW, PH)
    End Sub

    '---------------------------------------------------------------
    ' Fill Shape By Point 左上開始(順時針)
    '---------------------------------------------------------------
    Public Sub FillRectangle(ByRef brush As System.Drawing.Brush, ByVal CX As Double, ByVal CY As Double, ByVal CW As Double, ByVal CH As Double)
        ' Same corner convention as DrawRectangle; DrawGrid uses this with a background brush to
        ' mask the margins.
        Dim PX, PY, PW, PH As Integer
        PX = CXtoPix(CX)
        PY = CYtoPix(CY)
        PW = CWtoPix(CW)
        PH = CHtoPix(CH)

        MyGraphic.FillRectangle(brush, PX, PY, PW, PH)
    End Sub

    '---------------------------------------------------------------
    ' Draw String
    '---------------------------------------------------------------
    Public Sub DrawString(ByVal S As String, ByVal Font As System.Drawing.Font, ByVal Brush As System.Drawing.Brush, ByVal x As Double, ByVal y As Double)

        ' (x, y) is the top-left corner of the text box, so callers subtract half the measured
        ' size to center labels on ticks.
        MyGraphic.DrawString(S, Font, Brush, CXtoPix(x), CYtoPix(y))
    End Sub
    '---------------------------------------------------------------
    ' Draw Grid
    '---------------------------------------------------------------

    Public Sub DrawGrid()

        ' X serves as the loop variable for every axis, Y ticks included, and XStep holds
        ' whichever step the current loop uses; the top-label check near the end reads the values
        ' these are left with.
        Dim X, XMeterLabel, YMeterLabel, XStep As Double
        Dim S As String
        ' One pen is reused throughout: switched to the dotted sub style and color for the sub
        ' lines, then back to solid main color for everything after.
        Dim Mypen As New Pen(iGridColor_Main, 1)   '定義筆
        Dim MySolidBrush As New SolidBrush(iStringColor)  '定義字型的顏色
        ' All labels use this font; their pixel sizes come from TextRenderer.MeasureText and are
        ' turned into custom offsets with PixToCW and PixToCH.
        Dim MyFont As New Font("Arial", 10)
        Dim MySize As Size
        Dim XMeterLabel_RightMost, YMeterLabel_Bottom, YMeterLabel_Top As Double


        '建立資料-------------
        PenTrace1 = New Pen(Trace1Color, 2)
        PenTrace2 = New Pen(Trace2Color, 2)
        PenTrace3 = New Pen(Trace3Color, 2)
        PenTraceStd1 = New Pen(TraceStdColor1, 2)
        PenTraceStd2 = New Pen(TraceStdColor2, 2)
        PenTraceStd3 = New Pen(TraceStdColor3, 2)
        '建立資料-------------

        Try
            '***********定義圖形 央處尺寸大小變化的Ｘ Ｙ高低？？？？====================================
            CWidth = Grid_X_Stop - Grid_X_Start + Margin_Left + Margin_Right ' Customized Width
            ' Recomputing the mapping here makes it follow any change to grid ranges or margins
            ' made since the last Resize.
            CHeight = -(Grid_Y_Stop - Grid_Y_Start + Margin_Top + Margin_Bottom) ' Customized Height
            CLeft = Grid_X_Start - Margin_Left ' Customized Left
            CTop = Grid_Y_Stop + Margin_Top ' Customized Top

            Mypen.DashStyle = DashStyle.Dot '設定資料筆的樣式
            Mypen.Color = iGridColor_Sub   '設定資料筆的顏色

            '--------------------
            ' Draw Grid Dash Line
            '--------------------
            If Grid_X_Count_Sub > 0 Then
                ' Sub step example: 150 / (10 × 5) = 3 for X and 10000 / (8 × 5) = 250 for Y. The
                ' Double loop adds the step repeatedly, so rounding can skip the last line at
                ' Grid_X_Stop; the frame drawn later covers the outer edges anyway.
                XStep = (Grid_X_Stop - Grid_X_Start) / (Grid_X_Count_Main * Grid_X_Count_Sub)
                For X = Grid_X_Start To Grid_X_Stop Step XStep
                    DrawLine(Mypen, X, Grid_Y_Start, X, Grid_Y_Stop)
                Next X
            End If

            If Grid_Y_Count_Sub > 0 Then
                XStep = (Grid_Y_Stop - Grid_Y_Start) / (Grid_Y_Count_Main * Grid_Y_Count_Sub)
                For X = Grid_Y_Start To Grid_Y_Stop Step XStep
                    DrawLine(Mypen, Grid_X_Start, X, Grid_X_Stop, X)
                Next X
            End If

            ' Main lines are drawn after the dotted ones so the solid lines lie on top where both
            ' coincide.
            Mypen.DashStyle = DashStyle.Solid  '設定資料筆的樣式
            Mypen.Color = iGridColor_Main   '設定資料筆的顏色
            '---------------------------------------------------------------------------------------------


            '*********Ｘ＆Ｙ軸 畫出格線＝＝＝＝Data/Time＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝
            '--------------------
            ' Draw Grid Lines
            '--------------------
            XStep = (Grid_X_Stop - Grid_X_Start) / Grid_X_Count_Main
            ' Main step with the defaults: 150 / 10 = 15 units across X and 10000 / 8 = 1250 units
            ' up Y.
            For X = Grid_X_Start To Grid_X_Stop Step XStep
                DrawLine(Mypen, X, Grid_Y_Start, X, Grid_Y_Stop)
            Next X
            '
            XStep = (Grid_Y_Stop - Grid_Y_Start) / Grid_Y_Count_Main
            For X = Grid_Y_Start To Grid_Y_Stop Step XStep
                DrawLine(Mypen, Grid_X_Start, X, Grid_X_Stop, X)
            Next X
            '---------------------------------------------------------------------------------------------


            '--------------------
            ' Draw Traces
            '--------------------
            '畫一定要有兩個點才可以畫***==================
            If Not (IsNothing(Trace1)) Then
                If UBound(Trace1) >= 1 Then
                    DrawLines(PenTrace1, Trace1)
                End If
            End If

            If Not (IsNothing(Trace2)) Then
                If UBound(Trace2) >= 1 Then
                    DrawLines(PenTrace2, Trace2)
                End If
            End If

            Dim i As Long
            If Not (IsNothing(Trace3)) Then
                If UBound(Trace3) >= 1 Then
                    DrawLines(PenTrace3, Trace3)
                End If

                ' Trace3 also gets a 6-pixel filled dot at each point whose x lies inside the grid
                ' range; this loop sits outside the UBound check, so even a single-point array
                ' gets its dot.
                Dim myBrush As Brush
                For i = 0 To UBound(Trace3)
                    If (Trace3(i).x >= Grid_X_Start And Trace3(i).x <= Grid_X_Stop) Then
                        ' PixToCW(6) and PixToCH(6) express 6 pixels in custom units and
                        ' DrawEllipse converts them back, so the dot stays 6 pixels whatever the
                        ' ranges are.
                        DrawEllipse(PenTrace3, Trace3(i).x, Trace3(i).y, PixToCW(6), PixToCH(6))
                        myBrush = New SolidBrush(PenTrace3.Color)
                        FillEllipse(myBrush, Trace3(i).x, Trace3(i).y, PixToCW(6), PixToCH(6))
                    End If
                Next i
            End If

            'Standard Line
            PenTraceStd1.DashStyle = DashStyle.Dash
            If Not (IsNothing(TraceStd1)) Then
                If UBound(TraceStd1) >= 1 Then
                    DrawLines(PenTraceStd1, TraceStd1)
                End If
            End If

            PenTraceStd2.DashStyle = DashStyle.Dash
            If Not (IsNothing(TraceStd2)) Then
                If UBound(TraceStd2) >= 1 Then
                    DrawLines(PenTraceStd2, TraceStd2)
                End If
            End If

            PenTraceStd3.DashStyle = DashStyle.Dash
            If Not (IsNothing(TraceStd3)) Then
                If UBound(TraceStd3) >= 1 Then
                    DrawLines(PenTraceStd3, TraceStd3)
                End If
            End If

            '--------------------
            ' Draw Grid Frame
            '--------------------
            Dim SolidBrush1 As SolidBrush = New SolidBrush(iBackColor)
            '---

            FillRectangle(SolidBrush1, CLeft, CTop, CWidth, CTop - Grid_Y_Stop + PixToCH(Mypen.Width))
            ' Together with the top band just above, these fills paint all four margins in the
            ' background color after the traces, hiding any trace or dot drawn outside the grid;
            ' labels come later so they stay visible. Each band stops 1 to 1.5 pen widths short of
            ' the grid edge so the frame line is not covered, and bands reaching past the bitmap
            ' are clipped.
            FillRectangle(SolidBrush1, CLeft, Grid_Y_Start + PixToCH(1.5 * Mypen.Width), CWidth, -CHeight)
            FillRectangle(SolidBrush1, CLeft, CTop, Grid_X_Start - CLeft - PixToCW(1.2 * Mypen.Width), -CHeight)
            FillRectangle(SolidBrush1, Grid_X_Stop + PixToCW(1.5 * Mypen.Width), CTop, CWidth, -CHeight)
            '---
            DrawRectangle(Mypen, Grid_X_Start, Grid_Y_Stop, Grid_X_Stop - Grid_X_Start, Grid_Y_Stop - Grid_Y_Start)

            'Draw Axis Scale
            If isSign = True Then '如果Y軸寫上正負號為ＴＲＵＥ＝＝＝＝＝＝＝＝＝＝＝
                ' One label per main X tick, horizontally centered on the tick by subtracting half
                ' its measured width.
                XStep = (Grid_X_Stop - Grid_X_Start) / Grid_X_Count_Main
                For X = Grid_X_Start To Grid_X_Stop Step XStep
                    Select Case XScaleMode
                        Case ScaleMode.Normal
                            S = Format(X, FormatStyle_X)
                        Case ScaleMode.Datetime
                            '-----報表最下面的Data資料---------------------------------------------------------------------
                            S = Format(DateAdd(DateInterval.Second, X, LabelTimeOffset), "HH:mm:ss")
                            ' In Datetime mode X is a number of seconds after LabelTimeOffset: the
                            ' time is drawn at the common position below, and the date is drawn
                            ' 1.2 text heights under the bottom edge so it sits beneath the time.
                            ' X = 90 shows the offset plus 1 minute 30 seconds.
                            Dim S_Date As String = Format(DateAdd(DateInterval.Second, X, LabelTimeOffset), "yy-MM-dd")
                            '--位置的調整(報表最下面的Data資料)------------------------------------------------------------------------
                            MySize = TextRenderer.MeasureText(S_Date, MyFont)
                            XMeterLabel = -PixToCW(MySize.Width) / 2 + X '位置的調整
                            YMeterLabel = Grid_Y_Start + PixToCH(MySize.Height) * 1.2
                            DrawString(S_Date, MyFont, MySolidBrush, XMeterLabel, YMeterLabel)
                        Case Else
                            S = Format(X, FormatStyle_X)
                    End Select
                    MySize = TextRenderer.MeasureText(S, MyFont)
                    XMeterLabel = -PixToCW(MySize.Width) / 2 + X
                    ' PixToCH is negative, so the top of the label lands half a text height below
                    ' Grid_Y_Start.
                    YMeterLabel = Grid_Y_Start + PixToCH(MySize.Height) / 2
                    DrawString(S, MyFont, MySolidBrush, XMeterLabel, YMeterLabel)
                Next X
                '--報表最下面的Data資料--END-------------------------------------------------------------------------

                'Y軸 數值 放在最左方------------------------------Y軸 數值 放在最左方-----
                Dim FirstLoop As Boolean = False
                ' A single width measured from this sample string sets the spacing of every Y
                ' label column, so a formatted value wider than it can run into the neighbouring
                ' column.
                MySize = TextRenderer.MeasureText("000.0", MyFont)

                ' Each enabled channel gets its own label column left of the grid, stepping 0.9
                ' text widths further left per channel (0.9, 1.8, … 5.4), with a vertical rule 0.1
                ' width further left running from its bottom label to just above its top tick.
                If Ymeter(0) Then
                    XStep = (Grid_Y_Stop - Grid_Y_Start) / Grid_Y_Count_Main
                    ' The column color comes from per-channel application settings; the brush
                    ' keeps the last enabled channel's color until it is reset for the unit label.
                    MySolidBrush.Color = My.Settings.CH1顏色
                    FirstLoop = False
                    For X = Grid_Y_Start To Grid_Y_Stop Step XStep
                        ' Tick value maps the tick linearly from Grid_Y_Start..Grid_Y_Stop onto
                        ' CH1lo..CH1hi: with 0 and 100 over 0..10000, the tick at 2500 prints 100
                        ' / 10000 × 2500 + 0 = 25. Only this first column uses FormatStyle_Y; the
                        ' other five use FormatStyle_Y1.
                        S = Format((CH1hi - CH1lo) / (Grid_Y_Stop - Grid_Y_Start) * (X - Grid_Y_Start) + CH1lo, FormatStyle_Y)
                        If FirstLoop = False Then
                            ' The position is captured only at the first (bottom) tick, while
                            ' YMeterLabel_Top is updated on every tick. The vertical rule
                            ' drawn after the loop therefore runs from the bottom label to the top
                            ' label.
                            XMeterLabel = Grid_X_Start - PixToCW(MySize.Width * 0.9)
                            XMeterLabel_RightMost = Grid_X_Start - PixToCW(MySize.Width * 1)
                            YMeterLabel_Bottom = -PixToCH(MySize.Height) / 2 + X
                            FirstLoop = True '設為True後就不會再運作
                        End If
                        ' The label is centered vertically on its tick; YMeterLabel_Top sits 0.05
                        ' text heights above the tick, so after the loop it marks the point just
                        ' above the last tick.
                        YMeterLabel = -PixToCH(MySize.Height) / 2 + X
                        YMeterLabel_Top = -PixToCH(MySize.Height * 0.1) / 2 + X
                        DrawString(S, MyFont, MySolidBrush, XMeterLabel, YMeterLabel)
                    Next X
                    DrawLine(Mypen, XMeterLabel_RightMost, YMeterLabel_Bottom, XMeterLabel_RightMost, YMeterLabel_Top)
                End If
                'Y軸 數值 放在最左方------------------------------Y軸 數值 放在最左方-----

                If Ymeter(1) Then
                    ' Second column: same interpolation as channel 1 with its own range, placed
                    ' 1.8 text widths left of the grid with its rule at 1.9.
                    XStep = (Grid_Y_Stop - Grid_Y_Start) / Grid_Y_Count_Main
                    MySolidBrush.Color = My.Settings.CH2顏色
                    FirstLoop = False
                    For X = Grid_Y_Start To Grid_Y_Stop Step XStep
                        S = Format((CH2hi - CH2lo) / (Grid_Y_Stop - Grid_Y_Start) * (X - Grid_Y_Start) + CH2lo, FormatStyle_Y1)
                        If FirstLoop = False Then
                            XMeterLabel = Grid_X_Start - PixToCW(MySize.Width * 1.8)
                            XMeterLabel_RightMost = Grid_X_Start - PixToCW(MySize.Width * 1.9)
                            YMeterLabel_Bottom = -PixToCH(MySize.Height) / 2 + X
                            FirstLoop = True '設為True後就不會再運作
                        End If
                        YMeterLabel = -PixToCH(MySize.Height) / 2 + X
                        YMeterLabel_Top = -PixToCH(MySize.Height * 0.1) / 2 + X
                        DrawString(S, MyFont, MySolidBrush, XMeterLabel, YMeterLabel)
                    Next X
                    DrawLine(Mypen, XMeterLabel_RightMost, YMeterLabel_Bottom, XMeterLabel_RightMost, YMeterLabel_Top)
                End If
                '-----------------------------------------------------------------------------------------------------

                If Ymeter(2) Then
                    ' Third column at 2.7 text widths, rule at 2.8.
                    XStep = (Grid_Y_Stop - Grid_Y_Start) / Grid_Y_Count_Main
                    MySolidBrush.Color = My.Settings.CH3顏色
                    FirstLoop = False
                    For X = Grid_Y_Start To Grid_Y_Stop Step XStep
                        S = Format((CH3hi - CH3lo) / (Grid_Y_Stop - Grid_Y_Start) * (X - Grid_Y_Start) + CH3lo, FormatStyle_Y1)
                        If FirstLoop = False Then
                            XMeterLabel = Grid_X_Start - PixToCW(MySize.Width * 2.7)
                            XMeterLabel_RightMost = Grid_X_Start - PixToCW(MySize.Width * 2.8)
                            YMeterLabel_Bottom = -PixToCH(MySize.Height) / 2 + X
                            FirstLoop = True '設為True後就不會再運作
                        End If
                        YMeterLabel = -PixToCH(MySize.Height) / 2 + X
                        YMeterLabel_Top = -PixToCH(MySize.Height * 0.1) / 2 + X
                        DrawString(S, MyFont, MySolidBrush, XMeterLabel, YMeterLabel)
                    Next X
                    DrawLine(Mypen, XMeterLabel_RightMost, YMeterLabel_Bottom, XMeterLabel_RightMost, YMeterLabel_Top)
                End If
                '-----------------------------------------------------------------------------------------------------

                If Ymeter(3) Then
                    ' Fourth column at 3.6 text widths, rule at 3.7.
                    XStep = (Grid_Y_Stop - Grid_Y_Start) / Grid_Y_Count_Main
                    MySolidBrush.Color = My.Settings.CH4顏色
                    FirstLoop = False
                    For X = Grid_Y_Start To Grid_Y_Stop Step XStep
                        S = Format((CH4hi - CH4lo) / (Grid_Y_Stop - Grid_Y_Start) * (X - Grid_Y_Start) + CH4lo, FormatStyle_Y1)
                        If FirstLoop = False Then
                            XMeterLabel = Grid_X_Start - PixToCW(MySize.Width * 3.6)
                            XMeterLabel_RightMost = Grid_X_Start - PixToCW(MySize.Width * 3.7)
                            YMeterLabel_Bottom = -PixToCH(MySize.Height) / 2 + X
                            FirstLoop = True '設為True後就不會再運作
                        End If
                        YMeterLabel = -PixToCH(MySize.Height) / 2 + X
                        YMeterLabel_Top = -PixToCH(MySize.Height * 0.1) / 2 + X
                        DrawString(S, MyFont, MySolidBrush, XMeterLabel, YMeterLabel)
                    Next X
                    DrawLine(Mypen, XMeterLabel_RightMost, YMeterLabel_Bottom, XMeterLabel_RightMost, YMeterLabel_Top)
                End If
                '-----------------------------------------------------------------------------------------------------

                If Ymeter(4) Then
                    ' Fifth column at 4.5 text widths, rule at 4.6.
                    XStep = (Grid_Y_Stop - Grid_Y_Start) / Grid_Y_Count_Main
                    MySolidBrush.Color = My.Settings.CH5顏色
                    FirstLoop = False
                    For X = Grid_Y_Start To Grid_Y_Stop Step XStep
                        S = Format((CH5hi - CH5lo) / (Grid_Y_Stop - Grid_Y_Start) * (X - Grid_Y_Start) + CH5lo, FormatStyle_Y1)
                        If FirstLoop = False Then
                            XMeterLabel = Grid_X_Start - PixToCW(MySize.Width * 4.5)
                            XMeterLabel_RightMost = Grid_X_Start - PixToCW(MySize.Width * 4.6)
                            YMeterLabel_Bottom = -PixToCH(MySize.Height) / 2 + X
                            FirstLoop = True '設為True後就不會再運作
                        End If
                        YMeterLabel = -PixToCH(MySize.Height) / 2 + X
                        YMeterLabel_Top = -PixToCH(MySize.Height * 0.1) / 2 + X
                        DrawString(S, MyFont, MySolidBrush, XMeterLabel, YMeterLabel)
                    Next X
                    DrawLine(Mypen, XMeterLabel_RightMost, YMeterLabel_Bottom, XMeterLabel_RightMost, YMeterLabel_Top)
                End If
                '-----------------------------------------------------------------------------------------------------

                If Ymeter(5) Then
                    ' Sixth column at 5.4 text widths, rule at 5.5.
                    XStep = (Grid_Y_Stop - Grid_Y_Start) / Grid_Y_Count_Main
                    MySolidBrush.Color = My.Settings.CH6顏色
                    FirstLoop = False
                    For X = Grid_Y_Start To Grid_Y_Stop Step XStep
                        S = Format((CH6hi - CH6lo) / (Grid_Y_Stop - Grid_Y_Start) * (X - Grid_Y_Start) + CH6lo, FormatStyle_Y1)
                        If FirstLoop = False Then
                            XMeterLabel = Grid_X_Start - PixToCW(MySize.Width * 5.4)
                            XMeterLabel_RightMost = Grid_X_Start - PixToCW(MySize.Width * 5.5)
                            YMeterLabel_Bottom = -PixToCH(MySize.Height) / 2 + X
                            FirstLoop = True '設為True後就不會再運作
                        End If
                        YMeterLabel = -PixToCH(MySize.Height) / 2 + X
                        YMeterLabel_Top = -PixToCH(MySize.Height * 0.1) / 2 + X
                        DrawString(S, MyFont, MySolidBrush, XMeterLabel, YMeterLabel)
                    Next X
                    DrawLine(Mypen, XMeterLabel_RightMost, YMeterLabel_Bottom, XMeterLabel_RightMost, YMeterLabel_Top)
                End If
                '-----------------------------------------------------------------------------------------------------

                If CDbl(Format(X - XStep, FormatStyle_Y)) < CDbl(Format(Grid_Y_Stop, FormatStyle_Y)) Then
                    ' The top label prints Grid_Y1_Stop with FormatStyle_Y, right-aligned against
                    ' the grid's left edge by its own width, in whatever color the brush last had.
                    S = Format(Grid_Y1_Stop, FormatStyle_Y)
                    MySize = TextRenderer.MeasureText(S, MyFont)
                    XMeterLabel = Grid_X_Start - PixToCW(MySize.Width)
                    YMeterLabel = -PixToCH(MySize.Height) / 2 + Grid_Y_Stop
                    DrawString(S, MyFont, MySolidBrush, XMeterLabel, YMeterLabel)
                End If

                '--單位--
                MySolidBrush.Color = iStringColor
                S = XUnit
                MySize = TextRenderer.MeasureText(S, MyFont)
                XMeterLabel = Grid_X_Stop
                ' -PixToCH of a positive height is positive, so the top of the unit text sits 1.2
                ' text heights above the bottom grid line; starting at Grid_X_Stop, it extends
                ' into the right margin.
                YMeterLabel = -PixToCH(MySize.Height) * 1.2 + Grid_Y_Start
                DrawString(S, MyFont, MySolidBrush, XMeterLabel, YMeterLabel)
                '--單位--

            Else '如果Y軸不是要寫上正負號資料

            End If


        Catch ex As Exception
            ' Any exception shows a message box and skips the rest of the drawing; whatever was
            ' already drawn stays in the bitmap.
            MsgBox(ex.ToString)
        End Try
        ' These disposals follow End Try, so they run whether or not an exception was caught.
        Mypen.Dispose()
        MySolidBrush.Dispose()
        MyFont.Dispose()

    End Sub

    Public Function SecToTimeString(ByVal Sec As Double) As String
        ' CLng rounds Sec to the nearest whole second, ties to even. Example: 3725 gives Min = 62,
        ' S = 5, H = 1, M = 2 and the result "01:02:05".
        Dim Min As Integer = CLng(Sec) \ 60 '秒數轉成分數
        Dim S As Integer = CLng(Sec) Mod 60
        Dim H As Integer = Min \ 60 '60秒 60分 = 小時
        Dim M As Integer = Min Mod 60
        ' D counts whole days but is not part of the result, and H wraps modulo 24, so 90000
        ' seconds (25 hours) gives "01:00:00".
        Dim D As Integer = H \ 24  '60秒 60分 = 小時 = 天
        H = H Mod 24
        ' The parts are joined without padding (e.g. "1:2:5"), parsed by CDate under the current
        ' culture, then reformatted with two-digit fields.
        SecToTimeString = Format(CDate(H & ":" & M & ":" & S), "HH:mm:ss")
    End Function

End Class
