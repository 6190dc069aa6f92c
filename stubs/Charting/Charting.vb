' Stand-in for System.Windows.Forms.DataVisualization.Charting, whose Mono copy throws NotImplementedException
' (Chart.BeginInit, ChartAreas.Add). This file holds the chart elements the program sets up and reads; the Chart
' control that lays them out, paints them and answers the mouse is in Chart.vb.
Imports System.Collections.ObjectModel
Imports System.Drawing
Imports System.Linq

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum ChartDashStyle
        NotSet
        Dash
        DashDot
        DashDotDot
        Dot
        Solid
    End Enum
    Public Enum SeriesChartType
        Point
        FastPoint
        Line
        FastLine
        StepLine
    End Enum
    Public Enum ChartElementType
        [Nothing]
        PlottingArea
        DataPoint
    End Enum
    <Flags> Public Enum AntiAliasingStyles
        None = 0
        Text = 1
        Graphics = 2
        All = 3
    End Enum
    Public Enum ChartImageWrapMode
        Tile = 0
        Unscaled = 4
        Scaled = 5
    End Enum
    Public Enum DateTimeIntervalType
        Auto
        Number
    End Enum
    <Flags> Public Enum LabelAutoFitStyles
        None = 0
        IncreaseFont = 1
        DecreaseFont = 2
        WordWrap = 64
    End Enum
    Public Enum TickMarkStyle
        None
        OutsideArea
        InsideArea
        AcrossAxis
    End Enum
    Public Enum ChartValueType
        Auto
        [Double]
    End Enum
    Public Enum AxisEnabled
        Auto
        [True]
        [False]
    End Enum
    Public Enum TextOrientation
        Auto
        Horizontal
        Rotated90
        Rotated270
    End Enum
    Public Enum LegendTableStyle
        Auto
        Wide
        Tall
    End Enum

    Public MustInherit Class ChartNamedElement
        Public Property Name As String = ""
        Friend Owner As Chart
        Friend Sub Changed()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
    End Class

    ''' <summary>Elements of one kind, found by index or by name; adding one repaints the chart.</summary>
    Public Class NamedCollection(Of T As ChartNamedElement)
        Inherits Collection(Of T)
        Private ReadOnly chart As Chart
        Friend Sub New(chart As Chart)
            Me.chart = chart
        End Sub
        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                For Each e As T In Me
                    If e.Name = name Then Return e
                Next
                Throw New ArgumentException("No chart element is named '" & name & "'.")
            End Get
        End Property
        ''' <summary>
        ''' The name is not checked here, so two elements may share a name and the name indexer
        ''' returns the first one. The real chart collections throw ArgumentException when an added
        ''' element's name is already in use.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            item.Owner = chart
            MyBase.InsertItem(index, item)
            If chart IsNot Nothing Then chart.Invalidate()
        End Sub
    End Class

    Public Class TitleCollection
        Inherits NamedCollection(Of Title)
        Friend Sub New(chart As Chart)
            MyBase.New(chart)
        End Sub
        Public Overloads Function Add(name As String) As Title
            Dim t As New Title With {.Name = name}
            Add(t)
            Return t
        End Function
    End Class

    ''' <summary>A rectangle in percent of the element holding it; setting any side turns Auto off.</summary>
    Public Class ElementPosition
        Private ReadOnly r(3) As Single
        Public Property Auto As Boolean = True
        Public Property X As Single
            Get
                Return r(0)
            End Get
            Set(value As Single)
                r(0) = value : Auto = False
            End Set
        End Property
        Public Property Y As Single
            Get
                Return r(1)
            End Get
            Set(value As Single)
                r(1) = value : Auto = False
            End Set
        End Property
        Public Property Width As Single
            Get
                Return r(2)
            End Get
            Set(value As Single)
                r(2) = value : Auto = False
            End Set
        End Property
        Public Property Height As Single
            Get
                Return r(3)
            End Get
            Set(value As Single)
                r(3) = value : Auto = False
            End Set
        End Property
        Friend Function Rect(outer As RectangleF) As RectangleF
            Return New RectangleF(outer.X + outer.Width * r(0) / 100, outer.Y + outer.Height * r(1) / 100, outer.Width * r(2) / 100, outer.Height * r(3) / 100)
        End Function
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        ''' <summary>
        ''' In this stub, AxisX2 and AxisY2 are only created. They are never ranged, laid out or
        ''' painted. The real Chart draws a secondary axis when it is enabled or a series is plotted
        ''' against it.
        ''' </summary>
        Public ReadOnly AxisX, AxisY, AxisX2, AxisY2 As Axis
        Public ReadOnly CursorX, CursorY As Cursor
        Public ReadOnly Property Position As New ElementPosition
        Public ReadOnly Property InnerPlotPosition As New ElementPosition
        Public Property BorderDashStyle As ChartDashStyle = ChartDashStyle.NotSet
        Public Property BorderColor As Color = Color.Black
        Public Property BackImageWrapMode As ChartImageWrapMode
        Friend AreaRect, PlotRect As RectangleF   ' pixels, set by Chart.Arrange
        Public Sub New()
            AxisX = New Axis(Me, True) : AxisY = New Axis(Me, False)
            AxisX2 = New Axis(Me, True) : AxisY2 = New Axis(Me, False)
            CursorX = New Cursor(AxisX) : CursorY = New Cursor(AxisY)
        End Sub
        Public Sub New(name As String)
            Me.New()
            Me.Name = name
        End Sub
    End Class

    Public Class LabelStyle
        Public Property Format As String = ""
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8)
    End Class
    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property Interval As Double          ' 0: the axis interval
        Public Property IntervalType As DateTimeIntervalType
        Public Property IntervalOffsetType As DateTimeIntervalType
        Public Property LineColor As Color = Color.Black
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
        Public Property LineWidth As Integer = 1
    End Class
    Public Class TickMark
        Inherits Grid
        Public Property TickMarkStyle As TickMarkStyle = TickMarkStyle.OutsideArea
    End Class
    Public Class AxisScrollBar
        Public Property Enabled As Boolean = True
        Public Property IsPositionedInside As Boolean = True
    End Class
    Public Class SmartLabelStyle
        Public Property Enabled As Boolean = True
    End Class
    Public Class CustomLabel
        Public Property FromPosition As Double
        Public Property ToPosition As Double
        Public Property Text As String = ""
    End Class
    Public Class CustomLabelsCollection
        Inherits Collection(Of CustomLabel)
        Public Overloads Function Add(fromPosition As Double, toPosition As Double, text As String) As CustomLabel
            Dim c As New CustomLabel With {.FromPosition = fromPosition, .ToPosition = toPosition, .Text = If(text, "")}
            Add(c)
            Return c
        End Function
    End Class

    ''' <summary>
    ''' An axis. Values inside (view, cursors, pixel conversion, Interval) are log10 of the data on a
    ''' logarithmic axis; Minimum and Maximum stay in data units.
    ''' </summary>
    Public Class Axis
        Friend ReadOnly Area As ChartArea
        Friend ReadOnly IsX As Boolean
        Friend AutoMin As Double = 0, AutoMax As Double = 1   ' set by Chart.Arrange from the data
        Private pMin As Double = Double.NaN, pMax As Double = Double.NaN
        Public Property Enabled As AxisEnabled
        Public Property Interval As Double                     ' 0: automatic
        Public Property IntervalOffset As Double
        Public Property IntervalType As DateTimeIntervalType
        Public Property IntervalOffsetType As DateTimeIntervalType
        Public Property IsLogarithmic As Boolean
        ''' <summary>
        ''' This stub never reads IsLabelAutoFit or the LabelAutoFit settings, so labels always use
        ''' LabelStyle.Font. In the real Axis, IsLabelAutoFit lets the chart change the label font
        ''' size and style to make the labels fit.
        ''' </summary>
        Public Property IsLabelAutoFit As Boolean = True
        Public Property LabelAutoFitMaxFontSize As Integer = 10
        Public Property LabelAutoFitMinFontSize As Integer = 6
        Public Property LabelAutoFitStyle As LabelAutoFitStyles
        Public Property LabelStyle As New LabelStyle
        Public Property MajorGrid As New Grid
        Public Property MinorGrid As New Grid With {.Enabled = False}
        Public Property MajorTickMark As New TickMark
        Public Property ScrollBar As New AxisScrollBar
        Public ReadOnly Property ScaleView As AxisScaleView
        Public ReadOnly Property CustomLabels As CustomLabelsCollection = New CustomLabelsCollection
        Public Property Title As String = ""
        Public Property TitleFont As Font = New Font("Microsoft Sans Serif", 8)
        Public Property TextOrientation As TextOrientation

        Friend Sub New(area As ChartArea, isX As Boolean)
            Me.Area = area : Me.IsX = isX
            ScaleView = New AxisScaleView(Me)
        End Sub
        Public Property Minimum As Double
            Get
                Return If(Double.IsNaN(pMin), FromInternal(AutoMin), pMin)
            End Get
            Set(value As Double)
                pMin = value
            End Set
        End Property
        Public Property Maximum As Double
            Get
                Return If(Double.IsNaN(pMax), FromInternal(AutoMax), pMax)
            End Get
            Set(value As Double)
                pMax = value
            End Set
        End Property

        Friend Function ToInternal(v As Double) As Double
            If Not IsLogarithmic Then Return v
            ' A zero or negative value becomes NaN here, so its point is silently skipped in
            ' drawing and in the automatic range. The real Chart raises an error when a
            ' logarithmic axis holds such values.
            Return If(v > 0, Math.Log10(v), Double.NaN)
        End Function
        Friend Function FromInternal(v As Double) As Double
            Return If(IsLogarithmic, 10 ^ v, v)
        End Function
        Friend ReadOnly Property AxisMin As Double
            Get
                Return If(Double.IsNaN(pMin), AutoMin, ToInternal(pMin))
            End Get
        End Property
        Friend ReadOnly Property AxisMax As Double
            Get
                Return If(Double.IsNaN(pMax), AutoMax, ToInternal(pMax))
            End Get
        End Property
        Friend ReadOnly Property ViewMin As Double
            Get
                Return If(ScaleView.IsZoomed, ScaleView.Position, AxisMin)
            End Get
        End Property
        Friend ReadOnly Property ViewMax As Double
            Get
                Return If(ScaleView.IsZoomed, ScaleView.Position + ScaleView.Size, AxisMax)
            End Get
        End Property
        Friend Function EffInterval() As Double
            If Interval > 0 Then Return Interval
            If IsLogarithmic Then Return Math.Max(1, Math.Ceiling((ViewMax - ViewMin) / 10))
            Return Nice((ViewMax - ViewMin) / 5)
        End Function
        ''' <summary>1, 2 or 5 times a power of ten, the nearest at or above x.</summary>
        Friend Shared Function Nice(x As Double) As Double
            If Not (x > 0) OrElse Double.IsInfinity(x) Then Return 1
            Dim e As Double = 10 ^ Math.Floor(Math.Log10(x)), f As Double = x / e
            Return If(f <= 1, 1, If(f <= 2, 2, If(f <= 5, 5, 10))) * e
        End Function
        ''' <summary>
        ''' Major lines in view, iv apart (0: the axis interval): counted from the view start plus
        ''' IntervalOffset when Interval is set, from a multiple of the automatic interval otherwise.
        ''' </summary>
        Friend Function Ticks(Optional iv As Double = 0) As List(Of Double)
            Dim lst As New List(Of Double), lo As Double = ViewMin, hi As Double = ViewMax
            If Not (iv > 0) Then iv = EffInterval()
            If Not (hi > lo) OrElse Not (iv > 0) OrElse (hi - lo) / iv > 2000 Then Return lst
            Dim start As Double = If(Interval > 0, lo, Math.Ceiling(lo / iv) * iv) + IntervalOffset
            start -= Math.Floor((start - lo) / iv + 0.000000001) * iv
            For k = 0 To CInt(Math.Floor((hi - start) / iv + 0.000000001))
                Dim v As Double = start + k * iv
                lst.Add(If(Math.Abs(v) < iv * 0.000000001, 0, v))
            Next
            Return lst
        End Function
        ''' <summary>Pixel of an internal value; far off-view values are held within 100 plot sizes.</summary>
        Friend Function ToPixel(v As Double) As Single
            Dim p As RectangleF = Area.PlotRect
            Dim f As Double = Math.Max(-100, Math.Min(100, (v - ViewMin) / (ViewMax - ViewMin)))
            Return CSng(If(IsX, p.Left + f * p.Width, p.Bottom - f * p.Height))
        End Function
        Public Function PixelPositionToValue(position As Double) As Double
            If Area.Owner IsNot Nothing Then Area.Owner.Arrange()
            Dim p As RectangleF = Area.PlotRect
            Dim f As Double = If(IsX, (position - p.Left) / p.Width, (p.Bottom - position) / p.Height)
            Return ViewMin + f * (ViewMax - ViewMin)
        End Function
        Friend Sub Changed()
            Area.Changed()
        End Sub
    End Class

    ''' <summary>The zoomed part of an axis (Position, Size) with the earlier views to go back to.</summary>
    Public Class AxisScaleView
        Private ReadOnly axis As Axis
        Private ReadOnly history As New Stack(Of Double())
        Public Property Zoomable As Boolean = True
        Public Property Position As Double = Double.NaN
        Public Property Size As Double = Double.NaN
        Friend Sub New(axis As Axis)
            Me.axis = axis
        End Sub
        Public ReadOnly Property IsZoomed As Boolean
            Get
                Return Not Double.IsNaN(Position) AndAlso Not Double.IsNaN(Size)
            End Get
        End Property
        Public ReadOnly Property ViewMinimum As Double
            Get
                Return axis.ViewMin
            End Get
        End Property
        Public ReadOnly Property ViewMaximum As Double
            Get
                Return axis.ViewMax
            End Get
        End Property
        Public Sub Zoom(viewStart As Double, viewEnd As Double)
            history.Push({Position, Size})
            Position = Math.Min(viewStart, viewEnd) : Size = Math.Abs(viewEnd - viewStart)
            axis.Changed()
        End Sub
        ''' <summary>Goes back numberOfViews zoom steps; 0 goes back to the whole axis.</summary>
        Public Sub ZoomReset(numberOfViews As Integer)
            Do While history.Count > 0
                Dim v As Double() = history.Pop()
                Position = v(0) : Size = v(1)
                numberOfViews -= 1
                If numberOfViews = 0 Then Exit Do
            Loop
            If numberOfViews <> 0 Then Position = Double.NaN : Size = Double.NaN
            axis.Changed()
        End Sub
        Public Sub ZoomReset()
            ZoomReset(1)
        End Sub
    End Class

    ''' <summary>A cursor line on one axis (CursorX: a vertical line at an X value) and its selection.</summary>
    Public Class Cursor
        Friend ReadOnly Axis As Axis
        Public Property AutoScroll As Boolean = True
        Public Property Interval As Double = 1
        Public Property IntervalType As DateTimeIntervalType
        Public Property IsUserEnabled As Boolean
        Public Property IsUserSelectionEnabled As Boolean
        Public Property Position As Double = Double.NaN
        Public Property SelectionStart As Double = Double.NaN
        Public Property SelectionEnd As Double = Double.NaN
        Public Property LineColor As Color = Color.Red
        Friend Sub New(axis As Axis)
            Me.Axis = axis
        End Sub
        ''' <summary>NaN hides the line.</summary>
        Public Sub SetCursorPosition(newPosition As Double)
            Position = newPosition
            Axis.Changed()
        End Sub
        Friend Function Snap(v As Double) As Double
            Return If(Interval > 0, Math.Round(v / Interval) * Interval, v)
        End Function
    End Class

    Public Class DataPoint
        Implements IDisposable
        Public Property XValue As Double
        Public Property YValues As Double() = {0}
        Public Property AxisLabel As String = ""
        Public Property IsEmpty As Boolean
        Public Sub Dispose() Implements IDisposable.Dispose
            ' A point holds nothing to release; it stays in its series.
        End Sub
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)
        Private ReadOnly series As Series
        Friend Sub New(series As Series)
            Me.series = series
        End Sub
        Public Function AddXY(xValue As Double, yValue As Double) As Integer
            Add(New DataPoint With {.XValue = xValue, .YValues = {yValue}, .IsEmpty = Double.IsNaN(yValue)})
            Return Count - 1
        End Function
        ''' <summary>Replaces the points with values taken in turn from the X and Y sequences.</summary>
        Public Sub DataBindXY(xValue As IEnumerable, ParamArray yValues As IEnumerable())
            Items.Clear()
            Dim ys As IEnumerator() = yValues.Select(Function(y) y.GetEnumerator()).ToArray()
            For Each x In xValue
                Dim v(ys.Length - 1) As Double
                For i = 0 To ys.Length - 1
                    v(i) = If(ys(i).MoveNext(), Convert.ToDouble(ys(i).Current), Double.NaN)
                Next
                Items.Add(New DataPoint With {.XValue = Convert.ToDouble(x), .YValues = v, .IsEmpty = Array.Exists(v, AddressOf Double.IsNaN)})
            Next
            series.Changed()
        End Sub
        Public Function FindMaxByValue() As DataPoint
            Return FindBy(1)
        End Function
        Public Function FindMinByValue() As DataPoint
            Return FindBy(-1)
        End Function
        Private Function FindBy(sign As Integer) As DataPoint
            Dim best As DataPoint = Nothing
            For Each p In Me
                If Not Double.IsNaN(p.YValues(0)) AndAlso (best Is Nothing OrElse sign * p.YValues(0) > sign * best.YValues(0)) Then best = p
            Next
            Return best
        End Function
        Protected Overrides Sub InsertItem(index As Integer, item As DataPoint)
            MyBase.InsertItem(index, item)
            series.Changed()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            series.Changed()
        End Sub
    End Class

    Public Class Series
        Inherits ChartNamedElement
        Private ReadOnly props As New Dictionary(Of String, String)
        Public ReadOnly Property Points As DataPointCollection
        Public Property ChartArea As String = ""
        Public Property ChartType As SeriesChartType = SeriesChartType.Line
        Public Property Color As Color = Color.Empty              ' Empty: the chart palette
        Public Property BorderWidth As Integer = 1
        Public Property BorderDashStyle As ChartDashStyle = ChartDashStyle.Solid
        Public Property Enabled As Boolean = True
        Public Property IsVisibleInLegend As Boolean = True
        Public Property Legend As String = ""
        Public Property LegendText As String = ""
        Public Property XValueType As ChartValueType
        Public Property YValueType As ChartValueType
        Public ReadOnly Property SmartLabelStyle As New SmartLabelStyle
        Public Sub New()
            Points = New DataPointCollection(Me)
        End Sub
        ''' <summary>Name=value pairs separated by commas, as in "dTickScale=0.5".</summary>
        Public Property CustomProperties As String
            Get
                Return String.Join(", ", props.Select(Function(kv) kv.Key & "=" & kv.Value))
            End Get
            Set(value As String)
                props.Clear()
                For Each pair In If(value, "").Split(","c)
                    Dim kv As String() = pair.Split("="c)
                    If kv.Length = 2 Then props(kv(0).Trim()) = kv(1).Trim()
                Next
            End Set
        End Property
        Public Sub SetCustomProperty(name As String, propertyValue As String)
            props(name) = propertyValue
        End Sub
        Public Function GetCustomProperty(name As String) As String
            Dim v As String = Nothing
            Return If(props.TryGetValue(name, v), v, Nothing)
        End Function
    End Class

    Public Class Legend
        Inherits ChartNamedElement
        Public Property Enabled As Boolean = True
        Public Property Alignment As StringAlignment = StringAlignment.Near
        Public Property BorderColor As Color = Color.Empty
        Public Property DockedToChartArea As String = ""
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8)
        Public Property IsDockedInsideChartArea As Boolean = True
        ''' <summary>
        ''' IsTextAutoFit is never read in this stub, so legend text keeps Font at its set size. The
        ''' real legend may shrink its text to fit when this property is true.
        ''' </summary>
        Public Property IsTextAutoFit As Boolean = True
        Public Property TableStyle As LegendTableStyle
        Friend Rect As RectangleF                    ' pixels, set by Chart.Arrange
        Friend Items As New List(Of Series)
    End Class

    Public Class Title
        Inherits ChartNamedElement
        Public Property Text As String = ""
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8)
        Public Property ForeColor As Color = Color.Black
    End Class

    ''' <summary>X, Y, Width and Height are percent of the chart, or of the group holding the annotation.</summary>
    Public MustInherit Class Annotation
        Inherits ChartNamedElement
        Public Property X As Double = Double.NaN
        Public Property Y As Double = Double.NaN
        Public Property Width As Double = Double.NaN
        Public Property Height As Double = Double.NaN
        Public Property Visible As Boolean = True
        Friend Function Place(outer As RectangleF, size As SizeF) As RectangleF
            Return New RectangleF(outer.X + If(Double.IsNaN(X), 0, X) * outer.Width / 100, outer.Y + If(Double.IsNaN(Y), 0, Y) * outer.Height / 100,
                                  If(Double.IsNaN(Width), size.Width, Width * outer.Width / 100), If(Double.IsNaN(Height), size.Height, Height * outer.Height / 100))
        End Function
        Friend MustOverride Sub Paint(g As Graphics, outer As RectangleF)
    End Class

    Public Class TextAnnotation
        Inherits Annotation
        Public Property Text As String = ""
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8)
        Public Property ForeColor As Color = Color.Black
        Public Property Alignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property AnchorAlignment As ContentAlignment = ContentAlignment.BottomCenter   ' used only when anchored
        Public Property IsMultiline As Boolean
        Friend Overrides Sub Paint(g As Graphics, outer As RectangleF)
            If Not Visible Then Return
            Dim t As String = If(IsMultiline, Text, If(Text, "").Replace(vbCr, "").Replace(vbLf, " "))
            Dim n As String = Alignment.ToString()
            Chart.DrawText(g, t, Font, ForeColor, Place(outer, g.MeasureString(t, Font)),
                           If(n.EndsWith("Left"), StringAlignment.Near, If(n.EndsWith("Right"), StringAlignment.Far, StringAlignment.Center)),
                           If(n.StartsWith("Top"), StringAlignment.Near, If(n.StartsWith("Bottom"), StringAlignment.Far, StringAlignment.Center)))
        End Sub
    End Class

    Public Class AnnotationGroup
        Inherits Annotation
        Public ReadOnly Property Annotations As New NamedCollection(Of Annotation)(Nothing)
        Friend Overrides Sub Paint(g As Graphics, outer As RectangleF)
            If Not Visible Then Return
            Dim r As RectangleF = Place(outer, outer.Size)
            For Each a In Annotations
                a.Paint(g, r)
            Next
        End Sub
    End Class

    Public Class HitTestResult
        Public Property ChartElementType As ChartElementType
        Public Property [Object] As Object
        Public Property Series As Series
        Public Property PointIndex As Integer = -1
        Public Property ChartArea As ChartArea
    End Class

    ''' <summary>
    ''' This stub's CursorEventArgs and ViewEventArgs carry no data. The real CursorEventArgs
    ''' reports the axis, chart area, new position and selection, and the real ViewEventArgs reports
    ''' the axis, chart area, new position and size.
    ''' </summary>
    Public Class CursorEventArgs
        Inherits EventArgs
    End Class
    Public Class ViewEventArgs
        Inherits EventArgs
    End Class
End Namespace
