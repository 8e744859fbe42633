' Charting.vb - a plain stand-in for the chart control (System.Windows.Forms.DataVisualization.Charting).
' Mono's own System.Windows.Forms.DataVisualization throws NotImplementedException in most members, so the
' program gets this small version instead: it is declared in the same namespace and, being part of the
' program's source, shadows Mono's (no Reference to that assembly is needed or wanted). It keeps series, data
' points, chart areas, titles and legends as the program sets them, draws them plainly (titles, one box per
' chart area with its series as columns, lines, areas or markers, a simple legend), hit-tests the drawn data
' points, and saves and prints a real image of itself. Only the members the program uses are here; the enums
' carry the real names and numbers (read from Mono's assembly) because graph files store them as numbers.
Option Strict Off
Option Explicit On

Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Printing

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Point = 0 : FastPoint = 1 : Bubble = 2 : Line = 3 : Spline = 4 : StepLine = 5 : FastLine = 6
        Bar = 7 : StackedBar = 8 : StackedBar100 = 9 : Column = 10 : StackedColumn = 11 : StackedColumn100 = 12
        Area = 13 : SplineArea = 14 : StackedArea = 15 : StackedArea100 = 16 : Pie = 17 : Doughnut = 18
        Stock = 19 : Candlestick = 20 : Range = 21 : SplineRange = 22 : RangeBar = 23 : RangeColumn = 24
        Radar = 25 : Polar = 26 : ErrorBar = 27 : BoxPlot = 28 : Renko = 29 : ThreeLineBreak = 30 : Kagi = 31
        PointAndFigure = 32 : Funnel = 33 : Pyramid = 34
    End Enum

    Public Enum MarkerStyle
        None = 0 : Square = 1 : Circle = 2 : Diamond = 3 : Triangle = 4 : Cross = 5
        Star4 = 6 : Star5 = 7 : Star6 = 8 : Star10 = 9
    End Enum

    Public Enum ChartDashStyle
        NotSet = 0 : Dash = 1 : DashDot = 2 : DashDotDot = 3 : Dot = 4 : Solid = 5
    End Enum

    Public Enum ChartHatchStyle
        None = 0 : BackwardDiagonal = 1 : Cross = 2 : DarkDownwardDiagonal = 3 : DarkHorizontal = 4
        DarkUpwardDiagonal = 5 : DarkVertical = 6 : DashedDownwardDiagonal = 7 : DashedHorizontal = 8
        DashedUpwardDiagonal = 9 : DashedVertical = 10 : DiagonalBrick = 11 : DiagonalCross = 12 : Divot = 13
        DottedDiamond = 14 : DottedGrid = 15 : ForwardDiagonal = 16 : Horizontal = 17 : HorizontalBrick = 18
        LargeCheckerBoard = 19 : LargeConfetti = 20 : LargeGrid = 21 : LightDownwardDiagonal = 22
        LightHorizontal = 23 : LightUpwardDiagonal = 24 : LightVertical = 25 : NarrowHorizontal = 26
        NarrowVertical = 27 : OutlinedDiamond = 28 : Percent05 = 29 : Percent10 = 30 : Percent20 = 31
        Percent25 = 32 : Percent30 = 33 : Percent40 = 34 : Percent50 = 35 : Percent60 = 36 : Percent70 = 37
        Percent75 = 38 : Percent80 = 39 : Percent90 = 40 : Plaid = 41 : Shingle = 42 : SmallCheckerBoard = 43
        SmallConfetti = 44 : SmallGrid = 45 : SolidDiamond = 46 : Sphere = 47 : Trellis = 48 : Vertical = 49
        Wave = 50 : Weave = 51 : WideDownwardDiagonal = 52 : WideUpwardDiagonal = 53 : ZigZag = 54
    End Enum

    Public Enum ChartColorPalette
        None = 0 : Bright = 1 : Grayscale = 2 : Excel = 3 : Light = 4 : Pastel = 5 : EarthTones = 6
        SemiTransparent = 7 : Berry = 8 : Chocolate = 9 : Fire = 10 : SeaGreen = 11 : BrightPastel = 12
    End Enum

    Public Enum ChartImageFormat
        Jpeg = 0 : Png = 1 : Bmp = 2 : Tiff = 3 : Gif = 4 : Emf = 5 : EmfDual = 6 : EmfPlus = 7
    End Enum

    Public Enum Docking
        Top = 0 : Right = 1 : Bottom = 2 : Left = 3
    End Enum

    Public Enum ChartElementType
        [Nothing] = 0 : Title = 1 : PlottingArea = 2 : Axis = 3 : TickMarks = 4 : Gridlines = 5 : StripLines = 6
        AxisLabelImage = 7 : AxisLabels = 8 : AxisTitle = 9 : ScrollBarThumbTracker = 10
        ScrollBarSmallDecrement = 11 : ScrollBarSmallIncrement = 12 : ScrollBarLargeDecrement = 13
        ScrollBarLargeIncrement = 14 : ScrollBarZoomReset = 15 : DataPoint = 16 : DataPointLabel = 17
        LegendArea = 18 : LegendTitle = 19 : LegendHeader = 20 : LegendItem = 21 : Annotation = 22
    End Enum

    ''' <summary>Base of the named chart elements: Series, ChartArea, Title, Legend.</summary>
    Public MustInherit Class ChartNamedElement
        Public Property Name As String = ""
    End Class

    ''' <summary>
    ''' A collection of named elements. Item(String) throws ArgumentException for a name it does not hold; names must be
    ''' unique, and an element added without a name gets NextUniqueName (type name and first free number: "Series1"...).
    ''' </summary>
    Public Class ChartNamedElementCollection(Of T As {ChartNamedElement, New})
        Inherits Collection(Of T)

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                Dim i As Integer = IndexOf(name)
                If i < 0 Then Throw New ArgumentException("A chart element with the name '" & name & "' could not be found in the '" & Me.GetType().Name & "'.")
                Return Items(i)
            End Get
        End Property

        Public Overloads Function IndexOf(name As String) As Integer
            For i As Integer = 0 To Count - 1
                If String.Equals(Items(i).Name, name, StringComparison.Ordinal) Then Return i
            Next
            Return -1
        End Function

        Public Function IsUniqueName(name As String) As Boolean
            Return IndexOf(name) < 0
        End Function

        Public Function NextUniqueName() As String
            Dim i As Integer = 1
            Do While Not IsUniqueName(GetType(T).Name & i.ToString())
                i += 1
            Loop
            Return GetType(T).Name & i.ToString()
        End Function

        Public Overloads Function Add(name As String) As T
            Dim item As New T() With {.Name = name}
            Add(item)
            Return item
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            If item Is Nothing Then Throw New ArgumentNullException("item")
            If String.IsNullOrEmpty(item.Name) Then item.Name = NextUniqueName()
            If Not IsUniqueName(item.Name) Then Throw New ArgumentException("A chart element with the name '" & item.Name & "' already exists in the '" & Me.GetType().Name & "'.")
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits ChartNamedElementCollection(Of Series)
        Private ReadOnly _chart As Chart

        Friend Sub New(owner As Chart)
            _chart = owner
        End Sub

        ' A series added without a chart area goes to the chart's first area.
        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            MyBase.InsertItem(index, item)
            If item.ChartArea = "" AndAlso _chart.ChartAreas.Count > 0 Then item.ChartArea = _chart.ChartAreas(0).Name
        End Sub
    End Class

    Public Class ChartAreaCollection
        Inherits ChartNamedElementCollection(Of ChartArea)
    End Class

    Public Class TitleCollection
        Inherits ChartNamedElementCollection(Of Title)
    End Class

    Public Class LegendCollection
        Inherits ChartNamedElementCollection(Of Legend)
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double() = {0.0}
        Public Property IsEmpty As Boolean

        Public Sub New()
        End Sub

        Public Sub New(xValue As Double, yValue As Double)
            Me.XValue = xValue
            YValues = {yValue}
        End Sub
    End Class

    ''' <summary>
    ''' The points of a series. Values given as objects are read as numbers where they can be (numbers, numeric text in
    ''' the current culture, dates as OLE dates). An X value that is not a number (a text label) is kept as 0, so the
    ''' series is plotted by point index; a Y value that is not a number makes the point empty (IsEmpty, Y 0), which
    ''' keeps one point per row and is not drawn. AddXY and AddY return the new point's index.
    ''' </summary>
    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Public Overloads Function Add(ParamArray y As Double()) As DataPoint
            If y Is Nothing OrElse y.Length = 0 Then Throw New ArgumentException("At least one Y value is needed.", "y")
            Dim p As New DataPoint() With {.YValues = CType(y.Clone(), Double())}
            Add(p)
            Return p
        End Function

        Public Function AddXY(xValue As Double, yValue As Double) As Integer
            Add(New DataPoint(xValue, yValue))
            Return Count - 1
        End Function

        ''' <summary>
        ''' A text X value is dropped, and the point gets X 0 with no label attached, whereas the
        ''' real chart shows such text as the point's axis label.
        ''' </summary>
        Public Function AddXY(xValue As Object, ParamArray yValue As Object()) As Integer
            Dim p As DataPoint = MakePoint(yValue)
            p.XValue = ToNumber(xValue, Nothing)
            Add(p)
            Return Count - 1
        End Function

        Public Function AddY(yValue As Double) As Integer
            Add(New DataPoint(0, yValue))
            Return Count - 1
        End Function

        Public Function AddY(ParamArray yValue As Object()) As Integer
            Add(MakePoint(yValue))
            Return Count - 1
        End Function

        Private Shared Function MakePoint(values As Object()) As DataPoint
            If values Is Nothing OrElse values.Length = 0 Then Throw New ArgumentException("At least one Y value is needed.", "yValue")
            Dim p As New DataPoint() With {.YValues = New Double(values.Length - 1) {}}
            For i As Integer = 0 To values.Length - 1
                Dim ok As Boolean
                p.YValues(i) = ToNumber(values(i), ok)
                If Not ok Then p.IsEmpty = True
            Next
            Return p
        End Function

        ''' <summary>The value as a number, or 0 with ok False when it is not one.</summary>
        Private Shared Function ToNumber(value As Object, ByRef ok As Boolean) As Double
            ok = True
            If TypeOf value Is Date Then Return CDate(value).ToOADate()
            If value IsNot Nothing AndAlso Not TypeOf value Is DBNull AndAlso IsNumeric(value) Then Return CDbl(value)
            ok = False
            Return 0
        End Function
    End Class

    ''' <summary>A data series. Palette, AxisLabel, Legend and Font are kept (graph files save them) but not drawn.</summary>
    Public Class Series
        Inherits ChartNamedElement
        Public ReadOnly Property Points As New DataPointCollection()
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public Property AxisLabel As String = ""
        Public Property Enabled As Boolean = True
        Public Property IsVisibleInLegend As Boolean = True
        Public Property Color As Color = Color.Empty
        Public Property Palette As ChartColorPalette = ChartColorPalette.None
        Public Property BackHatchStyle As ChartHatchStyle = ChartHatchStyle.None
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderDashStyle As ChartDashStyle = ChartDashStyle.Solid
        Public Property BorderWidth As Integer = 1
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8.0F)
        Public Property MarkerStyle As MarkerStyle = MarkerStyle.None
        Public Property MarkerStep As Integer = 1
        Public Property MarkerSize As Integer = 5
        Public Property MarkerColor As Color = Color.Empty
        Public Property MarkerBorderColor As Color = Color.Empty
        Public Property MarkerBorderWidth As Integer = 1
    End Class

    ''' <summary>The user cursor settings of an area: kept only, this chart has no cursors or selection.</summary>
    Public Class Cursor
        Public Property IsUserEnabled As Boolean
        Public Property IsUserSelectionEnabled As Boolean
    End Class

    ''' <summary>Kept only: areas are always drawn flat.</summary>
    Public Class ChartArea3DStyle
        Public Property Enable3D As Boolean
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public ReadOnly Property CursorX As New Cursor()
        Public ReadOnly Property CursorY As New Cursor()
        Public ReadOnly Property Area3DStyle As New ChartArea3DStyle()
    End Class

    ''' <summary>
    ''' Holds only a name. However many legends are added, Arrange draws one legend box at the right
    ''' for all shown series, while the real chart draws each legend separately with its own
    ''' docking, font and style.
    ''' </summary>
    Public Class Legend
        Inherits ChartNamedElement
    End Class

    Public Class Title
        Inherits ChartNamedElement
        Public Property Text As String = ""
        Public Property ForeColor As Color = Color.Black
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8.0F)
        Public Property Docking As Docking = Docking.Top
    End Class

    Public Class HitTestResult
        Public Property ChartElementType As ChartElementType = ChartElementType.Nothing
        Public Property Series As Series
        Public Property PointIndex As Integer = -1
        Public Property ChartArea As ChartArea
    End Class

    Public Class ToolTipEventArgs
        Inherits EventArgs
        Public ReadOnly Property X As Integer
        Public ReadOnly Property Y As Integer
        Public ReadOnly Property HitTestResult As HitTestResult
        Public Property Text As String

        Public Sub New(x As Integer, y As Integer, text As String, result As HitTestResult)
            Me.X = x
            Me.Y = y
            Me.Text = text
            HitTestResult = result
        End Sub
    End Class

    ''' <summary>Prints the chart's image, fitted to the page margins.</summary>
    Public Class PrintingManager
        Private ReadOnly _chart As Chart
        Private _document As PrintDocument

        Friend Sub New(owner As Chart)
            _chart = owner
        End Sub

        Public ReadOnly Property PrintDocument As PrintDocument
            Get
                If _document Is Nothing Then
                    _document = New PrintDocument()
                    AddHandler _document.PrintPage, AddressOf PrintPage
                End If
                Return _document
            End Get
        End Property

        Public Sub Print(showPrintDialog As Boolean)
            If showPrintDialog Then
                Using dialog As New PrintDialog() With {.Document = PrintDocument, .UseEXDialog = True}
                    If dialog.ShowDialog() <> DialogResult.OK Then Return
                End Using
            End If
            PrintDocument.Print()
        End Sub

        Public Sub PrintPreview()
            Using dialog As New PrintPreviewDialog() With {.Document = PrintDocument}
                dialog.ShowDialog()
            End Using
        End Sub

        Public Sub PageSetup()
            Using dialog As New PageSetupDialog() With {.Document = PrintDocument}
                dialog.ShowDialog()
            End Using
        End Sub

        Private Sub PrintPage(sender As Object, e As PrintPageEventArgs)
            Using image As Bitmap = _chart.GetImage()
                Dim m As Rectangle = e.MarginBounds
                Dim scale As Double = Math.Min(m.Width / image.Width, m.Height / image.Height)
                Dim w As Integer = CInt(image.Width * scale), h As Integer = CInt(image.Height * scale)
                e.Graphics.DrawImage(image, m.Left + (m.Width - w) \ 2, m.Top + (m.Height - h) \ 2, w, h)
            End Using
            e.HasMorePages = False
        End Sub

        Friend Sub Dispose()
            If _document IsNot Nothing Then _document.Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' The chart control. Titles are drawn on their docked side, a legend of the series on the right, and each chart
    ''' area as a box (stacked top to bottom) holding the enabled series that name it, scaled to the min/max of their
    ''' points (first Y value only; a series whose X values are all 0 is plotted by point index). Column and bar types
    ''' draw as upright columns, area types as filled areas, point types as markers and every other type as lines.
    ''' The elements do not know their chart, so each access to Series, ChartAreas, Titles or Legends schedules a
    ''' repaint (Invalidate): what the program changes through them shows once its handler returns. The drawing
    ''' code itself uses the fields, not these properties.
    ''' </summary>
    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        ' Colours of this stand-in for series whose Color is not set (not the real chart's palette).
        Private Shared ReadOnly Fallback As Color() = {Color.SteelBlue, Color.OrangeRed, Color.SeaGreen, Color.Goldenrod,
            Color.MediumPurple, Color.Sienna, Color.DeepPink, Color.Teal, Color.SlateGray, Color.Olive}

        Private ReadOnly _series As SeriesCollection
        Private ReadOnly _areas As New ChartAreaCollection()
        Private ReadOnly _titles As New TitleCollection()
        Private ReadOnly _legends As New LegendCollection()
        Private _initializing As Boolean
        Private _printing As PrintingManager
        Private _tip As ToolTip
        Private _tipKey As String = ""

        Public Property SuppressExceptions As Boolean
        Public Event GetToolTipText As EventHandler(Of ToolTipEventArgs)

        Public Sub New()
            _series = New SeriesCollection(Me)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
        End Sub

        Public ReadOnly Property Series As SeriesCollection
            Get
                Changed()
                Return _series
            End Get
        End Property

        Public ReadOnly Property ChartAreas As ChartAreaCollection
            Get
                Changed()
                Return _areas
            End Get
        End Property

        Public ReadOnly Property Titles As TitleCollection
            Get
                Changed()
                Return _titles
            End Get
        End Property

        Public ReadOnly Property Legends As LegendCollection
            Get
                Changed()
                Return _legends
            End Get
        End Property

        Public ReadOnly Property Printing As PrintingManager
            Get
                If _printing Is Nothing Then _printing = New PrintingManager(Me)
                Return _printing
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Changed()
        End Sub

        Private Sub Changed()
            If Not _initializing AndAlso IsHandleCreated Then Invalidate()
        End Sub

        ''' <summary>A bitmap of the chart as it is drawn on screen, at the control's size.</summary>
        Friend Function GetImage() As Bitmap
            Dim image As New Bitmap(Math.Max(1, Width), Math.Max(1, Height))
            DrawToBitmap(image, New Rectangle(0, 0, image.Width, image.Height))
            Return image
        End Function

        ''' <summary>
        ''' Saves a bitmap of the chart. libgdiplus (Mono) has no EMF encoder and its metafile recording writes an empty
        ''' file, so Emf, EmfDual and EmfPlus save PNG data under the name given: a real picture of the chart that
        ''' image viewers open, but not a metafile.
        ''' </summary>
        Public Sub SaveImage(imageFileName As String, format As ChartImageFormat)
            Dim encoder As ImageFormat
            Select Case format
                Case ChartImageFormat.Jpeg : encoder = ImageFormat.Jpeg
                Case ChartImageFormat.Bmp : encoder = ImageFormat.Bmp
                Case ChartImageFormat.Tiff : encoder = ImageFormat.Tiff
                Case ChartImageFormat.Gif : encoder = ImageFormat.Gif
                Case Else : encoder = ImageFormat.Png
            End Select
            Using image As Bitmap = GetImage()
                image.Save(imageFileName, encoder)
            End Using
        End Sub

        ''' <summary>
        ''' The data point drawn nearest to (x, y), within its marker and a few pixels or inside its column; else
        ''' PlottingArea with the area when (x, y) is inside an area's box; else ChartElementType.Nothing.
        ''' </summary>
        Public Function HitTest(x As Integer, y As Integer) As HitTestResult
            ' Titles, legend items, axes and labels are never reported here, so anything other
            ' than a point gives PlottingArea or Nothing, whereas the real chart returns Title,
            ' LegendItem, Axis and its other element types.
            Dim result As New HitTestResult()
            Dim boxes As List(Of AreaBox)
            Using bmp As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(bmp)
                boxes = Arrange(g, ClientRectangle, False)
            End Using
            Dim best As Double = Double.MaxValue
            For Each box As AreaBox In boxes
                If box.Plot.Contains(x, y) AndAlso result.ChartArea Is Nothing Then
                    result.ChartElementType = ChartElementType.PlottingArea
                    result.ChartArea = box.Area
                End If
                For k As Integer = 0 To box.Series.Count - 1
                    Dim s As Series = box.Series(k)
                    Dim reach As Double = Math.Max(s.MarkerSize, s.BorderWidth) / 2.0 + 4
                    For i As Integer = 0 To s.Points.Count - 1
                        If s.Points(i).IsEmpty Then Continue For
                        Dim p As PointF = box.Position(k, i)
                        Dim d As Double = Math.Sqrt((p.X - x) ^ 2 + (p.Y - y) ^ 2)
                        If box.Slot(k) >= 0 AndAlso box.ColumnRect(k, i).Contains(x, y) Then d = 0
                        If d <= reach AndAlso d < best Then
                            best = d
                            result.ChartElementType = ChartElementType.DataPoint
                            result.Series = s
                            result.PointIndex = i
                            result.ChartArea = box.Area
                        End If
                    Next
                Next
            Next
            Return result
        End Function

        ' The tooltip text is asked for when the element under the mouse changes.
        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If GetToolTipTextEvent Is Nothing Then Return
            Dim hit As HitTestResult = HitTest(e.X, e.Y)
            Dim key As String = CInt(hit.ChartElementType) & "|" & If(hit.Series Is Nothing, "", hit.Series.Name) & "|" & hit.PointIndex
            If key = _tipKey Then Return
            _tipKey = key
            Dim args As New ToolTipEventArgs(e.X, e.Y, "", hit)
            RaiseEvent GetToolTipText(Me, args)
            If _tip Is Nothing Then _tip = New ToolTip()
            _tip.SetToolTip(Me, If(args.Text, ""))
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Try
                Render(e.Graphics, ClientRectangle)
            Catch ex As Exception When SuppressExceptions
            End Try
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                If _tip IsNot Nothing Then _tip.Dispose()
                If _printing IsNot Nothing Then _printing.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private Sub Render(g As Graphics, bounds As Rectangle)
            g.SmoothingMode = SmoothingMode.AntiAlias
            Using back As New SolidBrush(BackColor)
                g.FillRectangle(back, bounds)
            End Using
            For Each box As AreaBox In Arrange(g, bounds, True)
                g.DrawRectangle(Pens.Gray, box.Plot)
                Using sf As New StringFormat() With {.Alignment = StringAlignment.Far}
                    ' Four numbers stand in for the axes: the lowest and highest Y at the left
                    ' edge and the first and last X under the box. There are no tick marks,
                    ' gridlines, axis titles or interval labels as on the real chart's axes.
                    g.DrawString(box.MinY.ToString("G4"), Font, Brushes.Black, box.Plot.Left - 2, box.Plot.Bottom - Font.Height, sf)
                    g.DrawString(box.MaxY.ToString("G4"), Font, Brushes.Black, box.Plot.Left - 2, box.Plot.Top, sf)
                    g.DrawString(box.LastX.ToString("G4"), Font, Brushes.Black, box.Plot.Right, box.Plot.Bottom + 2, sf)
                End Using
                g.DrawString(box.FirstX.ToString("G4"), Font, Brushes.Black, box.Plot.Left, box.Plot.Bottom + 2)
                For k As Integer = 0 To box.Series.Count - 1
                    DrawSeries(g, box, k)
                Next
            Next
        End Sub

        Private Enum Kind
            Columns = 0 : Area = 1 : Lines = 2 : Markers = 3
        End Enum

        Private Shared Function KindOf(t As SeriesChartType) As Kind
            Select Case t
                ' Stacked and 100% types are placed side by side as plain columns (or each area
                ' drawn from zero) and are never summed or scaled to 100%, unlike the real chart,
                ' which stacks them.
                Case SeriesChartType.Column, SeriesChartType.StackedColumn, SeriesChartType.StackedColumn100, SeriesChartType.Bar,
                     SeriesChartType.StackedBar, SeriesChartType.StackedBar100, SeriesChartType.RangeColumn, SeriesChartType.RangeBar
                    Return Kind.Columns
                Case SeriesChartType.Area, SeriesChartType.SplineArea, SeriesChartType.StackedArea, SeriesChartType.StackedArea100,
                     SeriesChartType.Range, SeriesChartType.SplineRange
                    Return Kind.Area
                Case SeriesChartType.Point, SeriesChartType.FastPoint, SeriesChartType.Bubble
                    Return Kind.Markers
                Case Else
                    ' Spline, StepLine, Pie, Doughnut, Radar, Polar, Stock, Candlestick and the
                    ' remaining types land here as straight segments joining the points in order,
                    ' without the curves, steps, slices or radial axes the real chart draws for
                    ' them.
                    Return Kind.Lines
            End Select
        End Function

        Private Function SeriesColor(s As Series) As Color
            If Not s.Color.IsEmpty Then Return s.Color
            Return Fallback(Math.Max(0, _series.IndexOf(s)) Mod Fallback.Length)
        End Function

        Private Sub DrawSeries(g As Graphics, box As AreaBox, k As Integer)
            Dim s As Series = box.Series(k)
            Dim colour As Color = SeriesColor(s)
            Dim kindOfSeries As Kind = KindOf(s.ChartType)
            Using fill As Brush = FillBrush(s, colour), line As New Pen(colour, Math.Max(1, s.BorderWidth))
                Select Case s.BorderDashStyle
                    Case ChartDashStyle.Dash : line.DashStyle = DashStyle.Dash
                    Case ChartDashStyle.DashDot : line.DashStyle = DashStyle.DashDot
                    Case ChartDashStyle.DashDotDot : line.DashStyle = DashStyle.DashDotDot
                    Case ChartDashStyle.Dot : line.DashStyle = DashStyle.Dot
                End Select
                If kindOfSeries = Kind.Columns Then
                    For i As Integer = 0 To s.Points.Count - 1
                        If s.Points(i).IsEmpty Then Continue For
                        Dim r As RectangleF = box.ColumnRect(k, i)
                        g.FillRectangle(fill, r)
                        If Not s.BorderColor.IsEmpty AndAlso s.BorderWidth > 0 Then
                            Using border As New Pen(s.BorderColor, s.BorderWidth)
                                g.DrawRectangle(border, r.X, r.Y, r.Width, r.Height)
                            End Using
                        End If
                    Next
                ElseIf kindOfSeries <> Kind.Markers Then
                    ' Runs of consecutive non-empty points; an empty point breaks the line.
                    Dim run As New List(Of PointF)
                    For i As Integer = 0 To s.Points.Count
                        If i < s.Points.Count AndAlso Not s.Points(i).IsEmpty Then
                            run.Add(box.Position(k, i))
                            Continue For
                        End If
                        If kindOfSeries = Kind.Area AndAlso run.Count > 1 Then
                            Dim shape As New List(Of PointF)(run)
                            shape.Add(New PointF(run(run.Count - 1).X, box.BaseY()))
                            shape.Add(New PointF(run(0).X, box.BaseY()))
                            g.FillPolygon(fill, shape.ToArray())
                        End If
                        If run.Count > 1 Then g.DrawLines(line, run.ToArray())
                        run.Clear()
                    Next
                End If
            End Using
            Dim style As MarkerStyle = s.MarkerStyle
            If style = MarkerStyle.None AndAlso kindOfSeries = Kind.Markers Then style = MarkerStyle.Circle
            If style = MarkerStyle.None OrElse s.MarkerSize <= 0 Then Return
            Dim markerFill As Color = If(s.MarkerColor.IsEmpty, colour, s.MarkerColor)
            For i As Integer = 0 To s.Points.Count - 1 Step Math.Max(1, s.MarkerStep)
                If Not s.Points(i).IsEmpty Then DrawMarker(g, style, box.Position(k, i), s.MarkerSize / 2.0F, markerFill, s.MarkerBorderColor, s.MarkerBorderWidth)
            Next
        End Sub

        Private Shared Function FillBrush(s As Series, colour As Color) As Brush
            Dim hatch As HatchStyle
            If s.BackHatchStyle <> ChartHatchStyle.None AndAlso [Enum].TryParse(s.BackHatchStyle.ToString(), hatch) Then
                Return New HatchBrush(hatch, colour, Color.Transparent)
            End If
            Return New SolidBrush(colour)
        End Function

        Private Shared Sub DrawMarker(g As Graphics, style As MarkerStyle, c As PointF, r As Single, fill As Color, border As Color, borderWidth As Integer)
            Dim shape As PointF() = Nothing
            Select Case style
                Case MarkerStyle.Square : shape = Star(c, r * 1.4142F, 2, 1, 45)
                Case MarkerStyle.Diamond : shape = Star(c, r, 2, 1, 0)
                Case MarkerStyle.Triangle : shape = Star(c, r, 3, 0.5F, 0)
                Case MarkerStyle.Cross : shape = Star(c, r, 4, 0.3F, 45)
                Case MarkerStyle.Star4 : shape = Star(c, r, 4, 0.4F, 0)
                Case MarkerStyle.Star5 : shape = Star(c, r, 5, 0.45F, 0)
                Case MarkerStyle.Star6 : shape = Star(c, r, 6, 0.5F, 0)
                Case MarkerStyle.Star10 : shape = Star(c, r, 10, 0.6F, 0)
            End Select
            Using b As New SolidBrush(fill)
                If shape Is Nothing Then g.FillEllipse(b, c.X - r, c.Y - r, 2 * r, 2 * r) Else g.FillPolygon(b, shape)
            End Using
            If border.IsEmpty OrElse borderWidth <= 0 Then Return
            Using p As New Pen(border, borderWidth)
                If shape Is Nothing Then g.DrawEllipse(p, c.X - r, c.Y - r, 2 * r, 2 * r) Else g.DrawPolygon(p, shape)
            End Using
        End Sub

        ''' <summary>
        ''' n tips at radius r with the corners between them at r * inner, the first tip straight up turned by degrees
        ''' (n = 2 with inner 1 is a square or diamond, n = 3 with inner 0.5 a triangle).
        ''' </summary>
        Private Shared Function Star(c As PointF, r As Single, n As Integer, inner As Single, degrees As Single) As PointF()
            Dim pts(2 * n - 1) As PointF
            For i As Integer = 0 To 2 * n - 1
                Dim a As Double = (degrees - 90) * Math.PI / 180 + i * Math.PI / n
                Dim d As Single = If(i Mod 2 = 0, r, r * inner)
                pts(i) = New PointF(c.X + d * CSng(Math.Cos(a)), c.Y + d * CSng(Math.Sin(a)))
            Next
            Return pts
        End Function

        ''' <summary>Lays out (and, when draw is set, draws) the titles and the legend; returns the boxes of the chart areas.</summary>
        Private Function Arrange(g As Graphics, bounds As Rectangle, draw As Boolean) As List(Of AreaBox)
            Dim rest As Rectangle = Rectangle.Inflate(bounds, -6, -6)
            For Each t As Title In _titles
                If t.Text = "" Then Continue For
                Dim tFont As Font = If(t.Font, Font)
                Dim th As Integer = CInt(Math.Ceiling(g.MeasureString(t.Text, tFont).Height))
                Dim strip As Rectangle
                Select Case t.Docking
                    Case Docking.Bottom : strip = New Rectangle(rest.Left, rest.Bottom - th, rest.Width, th) : rest.Height -= th
                    Case Docking.Left : strip = New Rectangle(rest.Left, rest.Top, th, rest.Height) : rest.X += th : rest.Width -= th
                    Case Docking.Right : strip = New Rectangle(rest.Right - th, rest.Top, th, rest.Height) : rest.Width -= th
                    Case Else : strip = New Rectangle(rest.Left, rest.Top, rest.Width, th) : rest.Y += th : rest.Height -= th
                End Select
                If Not draw Then Continue For
                Using b As New SolidBrush(If(t.ForeColor.IsEmpty, Color.Black, t.ForeColor)),
                      sf As New StringFormat() With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                    If t.Docking = Docking.Left OrElse t.Docking = Docking.Right Then
                        Dim state As GraphicsState = g.Save()
                        g.TranslateTransform(strip.Left + strip.Width / 2.0F, strip.Top + strip.Height / 2.0F)
                        g.RotateTransform(If(t.Docking = Docking.Left, -90, 90))
                        g.DrawString(t.Text, tFont, b, New RectangleF(-strip.Height / 2.0F, -strip.Width / 2.0F, strip.Height, strip.Width), sf)
                        g.Restore(state)
                    Else
                        g.DrawString(t.Text, tFont, b, strip, sf)
                    End If
                End Using
            Next

            Dim shown As New List(Of Series)
            For Each s As Series In _series
                If s.Enabled AndAlso s.IsVisibleInLegend Then shown.Add(s)
            Next
            If _legends.Count > 0 AndAlso shown.Count > 0 AndAlso rest.Width > 60 Then
                Dim row As Integer = Font.Height + 4
                Dim lw As Integer = 0
                For Each s As Series In shown
                    lw = Math.Max(lw, CInt(g.MeasureString(s.Name, Font).Width))
                Next
                lw = Math.Min(lw + row + 12, rest.Width \ 3)
                Dim frame As New Rectangle(rest.Right - lw, rest.Top, lw, Math.Min(rest.Height, row * shown.Count + 6))
                rest.Width -= lw + 6
                If draw Then
                    g.DrawRectangle(Pens.Gray, frame)
                    For i As Integer = 0 To shown.Count - 1
                        Dim top As Integer = frame.Top + 3 + i * row
                        If top + row > frame.Bottom Then Exit For
                        Using b As New SolidBrush(SeriesColor(shown(i)))
                            g.FillRectangle(b, frame.Left + 4, top + 3, row - 6, row - 6)
                        End Using
                        g.DrawString(shown(i).Name, Font, Brushes.Black, New RectangleF(frame.Left + row + 2, top + 2, lw - row - 4, row))
                    Next
                End If
            End If

            Dim boxes As New List(Of AreaBox)
            If _areas.Count = 0 Then Return boxes
            Dim leftMargin As Integer = CInt(g.MeasureString("-0.0000E+00", Font).Width)
            Dim slice As Integer = rest.Height \ _areas.Count
            For a As Integer = 0 To _areas.Count - 1
                Dim area As ChartArea = _areas(a)
                Dim plot As New Rectangle(rest.Left + leftMargin, rest.Top + a * slice + 4, rest.Width - leftMargin - 8, slice - Font.Height - 12)
                If plot.Width < 2 OrElse plot.Height < 2 Then Continue For
                Dim box As New AreaBox(area, plot)
                For Each s As Series In _series
                    ' A series that names an area not in ChartAreas is left out of every box and
                    ' silently not drawn, whereas the real chart fails when painting such a
                    ' series.
                    If s.Enabled AndAlso (s.ChartArea = area.Name OrElse (a = 0 AndAlso s.ChartArea = "")) Then box.Add(s, KindOf(s.ChartType))
                Next
                box.Scale()
                boxes.Add(box)
            Next
            Return boxes
        End Function

        ''' <summary>One chart area's box on screen, its series and the scale from data to pixels.</summary>
        Private Class AreaBox
            Public ReadOnly Area As ChartArea
            Public ReadOnly Plot As Rectangle
            Public ReadOnly Series As New List(Of Series)
            Public ReadOnly Slot As New List(Of Integer)        ' place among the column series, or -1
            Private ReadOnly _indexed As New List(Of Boolean)   ' all X values 0: plotted by point index
            Private _columns As Integer, _withZero As Boolean, _spacing As Double
            Public MinX As Double, MaxX As Double, MinY As Double, MaxY As Double, FirstX As Double, LastX As Double

            Public Sub New(area As ChartArea, plot As Rectangle)
                Me.Area = area
                Me.Plot = plot
            End Sub

            Public Sub Add(s As Series, kindOfSeries As Kind)
                Series.Add(s)
                Slot.Add(If(kindOfSeries = Kind.Columns, _columns, -1))
                If kindOfSeries = Kind.Columns Then _columns += 1
                If kindOfSeries = Kind.Columns OrElse kindOfSeries = Kind.Area Then _withZero = True
                Dim indexed As Boolean = True
                For Each p As DataPoint In s.Points
                    If p.XValue <> 0 Then indexed = False : Exit For
                Next
                _indexed.Add(indexed)
            End Sub

            Private Function XOf(k As Integer, i As Integer) As Double
                Return If(_indexed(k), i + 1, Series(k).Points(i).XValue)
            End Function

            Public Sub Scale()
                MinX = Double.MaxValue : MaxX = Double.MinValue : MinY = Double.MaxValue : MaxY = Double.MinValue
                Dim most As Integer = 1
                For k As Integer = 0 To Series.Count - 1
                    If Slot(k) >= 0 Then most = Math.Max(most, Series(k).Points.Count)
                    For i As Integer = 0 To Series(k).Points.Count - 1
                        Dim p As DataPoint = Series(k).Points(i)
                        If p.IsEmpty OrElse p.YValues Is Nothing OrElse p.YValues.Length = 0 Then Continue For
                        MinX = Math.Min(MinX, XOf(k, i)) : MaxX = Math.Max(MaxX, XOf(k, i))
                        MinY = Math.Min(MinY, p.YValues(0)) : MaxY = Math.Max(MaxY, p.YValues(0))
                    Next
                Next
                If MinX > MaxX Then MinX = 0 : MaxX = 1 : MinY = 0 : MaxY = 1
                FirstX = MinX : LastX = MaxX
                If _withZero Then MinY = Math.Min(MinY, 0) : MaxY = Math.Max(MaxY, 0)
                ' Columns get half their mean spacing of room at each end.
                _spacing = If(MaxX > MinX AndAlso most > 1, (MaxX - MinX) / (most - 1), 1)
                If _columns > 0 Then MinX -= _spacing / 2 : MaxX += _spacing / 2
                If MaxX = MinX Then MinX -= 1 : MaxX += 1
                If MaxY = MinY Then MinY -= 1 : MaxY += 1
            End Sub

            Public Function Position(k As Integer, i As Integer) As PointF
                Dim p As DataPoint = Series(k).Points(i)
                Dim y As Double = If(p.YValues Is Nothing OrElse p.YValues.Length = 0, 0, p.YValues(0))
                Return New PointF(CSng(Plot.Left + (XOf(k, i) - MinX) / (MaxX - MinX) * Plot.Width), YPixel(y))
            End Function

            Private Function YPixel(y As Double) As Single
                Return CSng(Plot.Bottom - (y - MinY) / (MaxY - MinY) * Plot.Height)
            End Function

            ''' <summary>The pixel row of Y = 0, kept inside the box.</summary>
            Public Function BaseY() As Single
                Return Math.Min(Plot.Bottom, Math.Max(Plot.Top, YPixel(0)))
            End Function

            Public Function ColumnRect(k As Integer, i As Integer) As RectangleF
                Dim w As Single = Math.Max(1.0F, CSng(Plot.Width / (MaxX - MinX) * _spacing * 0.8 / _columns))
                Dim p As PointF = Position(k, i)
                Dim left As Single = p.X - w * _columns / 2 + w * Slot(k)
                Return RectangleF.FromLTRB(left, Math.Min(p.Y, BaseY()), left + w, Math.Max(p.Y, BaseY()))
            End Function
        End Class
    End Class

End Namespace
