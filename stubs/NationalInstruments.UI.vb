' Stand-in for National Instruments Measurement Studio (NationalInstruments.UI: plots, axes, cursors,
' ranges, formats, enums): written from the program's calls; holds only the members the program uses.
' Enum names and values follow how the program's files use them (see each enum).
Option Strict Off
Option Explicit On

Imports System.Collections.ObjectModel
Imports System.Drawing
Imports System.Globalization
Imports NationalInstruments.UI.WindowsForms

Namespace NationalInstruments.UI

#Region "Enums"
    ' Frm15.vb writes CType(1, AxisMode) then CType(2, AxisMode) where other forms write Fixed then an
    ' AutoScale mode, so 0 is Fixed and 1, 2 are the two autoscale modes.
    Public Enum AxisMode
        Fixed = 0
        AutoScaleExact = 1
        AutoScaleLoose = 2
    End Enum

    ' The run-identified lamps written as CType(2, ...) must be clickable (clicking one off is the
    ' only way to run the identification again), so 2 is a switch mode.
    Public Enum BooleanInteractionMode
        DisplayOnly = 0
        SwitchUntilReleased = 1
        SwitchWhenReleased = 2
    End Enum

    ' Every use (CType(1, ...) and the three names) comes with a LineColor set just before: all
    ' mean "draw with LineColor".
    Public Enum ColorPrecedence
        UserColor = 1
        UserDefined = 1
        UserDefinedColor = 1
    End Enum

    Public Enum CursorCrosshairMode
        None = 0
        Full = 1
        FullLength = 1
    End Enum

    Public Enum CursorSnapMode
        Floating = 0
        NearestPoint = 1
        ToPlot = 2
    End Enum

    ' Every caller passes an array whose rows are channels and columns samples (GetData/SetData
    ' layout), under each of these names and as a plain 0: all mean one plot per row.
    Public Enum DataOrientation
        DataInRows = 0
        AlongRows = 0
        AcrossRows = 0
        RowOriented = 0
    End Enum

    Public Enum GraphDefaultInteractionMode
        None = 0
        ZoomXY = 1
        ZoomX = 2
        ZoomY = 3
        PanXY = 4
        PanX = 5
        PanY = 6
        DragCursor = 7
    End Enum

    <Flags>
    Public Enum GraphInteractionModes
        ZoomX = 1
        ZoomY = 2
        ZoomAroundPoint = 4
        PanX = 8
        PanY = 16
        DragCursor = 32
        DragAnnotationCaption = 64
        EditRange = 128
    End Enum

    Public Enum LedStyle
        Round3D = 0
    End Enum

    <Flags>
    Public Enum NumericEditInteractionModes
        ArrowKeys = 1
        Buttons = 2
        DragMouse = 4
        EditControl = 8
    End Enum

    Public Enum NumericOutOfRangeMode
        CoerceToRange = 0
    End Enum

    ' Only ever set as CType(0, ScaleInteractionMode); an enum needs one member.
    Public Enum ScaleInteractionMode
        None = 0
    End Enum

    Public Enum ScaleType
        Linear = 0
        Logarithmic = 1
    End Enum

    ' CType(0, ...) is the designers' value for ordinary left Y axes: 0 is the rotated caption.
    Public Enum VerticalCaptionOrientation
        BottomToTop = 0
        Clockwise = 1
        Horizontal = 2
    End Enum

    ' Left is the default an axis has before Position is set.
    Public Enum YAxisPosition
        Left = 0
        Right = 1
        LeftAndRight = 2
    End Enum

    Public Enum ArrowStyle
        None = 0
        EmptyStealth = 1
    End Enum
#End Region

#Region "Small types"
    Public Class Range
        Private ReadOnly _min As Double
        Private ReadOnly _max As Double

        Public Sub New(minimum As Double, maximum As Double)
            _min = minimum
            _max = maximum
        End Sub

        Public ReadOnly Property Minimum As Double
            Get
                Return _min
            End Get
        End Property

        Public ReadOnly Property Maximum As Double
            Get
                Return _max
            End Get
        End Property
    End Class

    Public Class ActionEventArgs
        Inherits EventArgs
    End Class

    Public Class AfterChangeNumericValueEventArgs
        Inherits EventArgs
    End Class

    Public Class XYPlotDataChangedEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>Formats numbers with a .NET custom format string such as "0.### 秒".</summary>
    Public Class NumericFormatMode
        Private ReadOnly _format As String

        Private Sub New(format As String)
            ' Only the first '.' is the decimal point; later ones (as in "N.m") are kept as text.
            Dim i As Integer = If(format, "").IndexOf("."c)
            If i >= 0 Then format = format.Substring(0, i + 1) & format.Substring(i + 1).Replace(".", "\.")
            _format = format
        End Sub

        Public Shared Function CreateGenericMode(format As String) As NumericFormatMode
            Return New NumericFormatMode(format)
        End Function

        Friend Function FormatValue(value As Double) As String
            Return value.ToString(_format, CultureInfo.CurrentCulture)
        End Function
    End Class

    Public Class PlotArrowDisplayMode
        Private Sub New()
        End Sub

        Public Shared Function CreateAutomaticMode() As PlotArrowDisplayMode
            Return New PlotArrowDisplayMode()
        End Function
    End Class

    ''' <summary>Base of plots, axes and cursors: Tag, and the graph that holds the item.</summary>
    Public Class ControlEntity
        Friend Owner As Graph

        Public Property Tag As Object

        Friend Sub Changed()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
    End Class
#End Region

#Region "Scales and axes"
    Public Class ScaleDivisions
        Private ReadOnly _scale As Scale
        Private _gridVisible As Boolean
        Private _gridColor As Color
        Private _tickVisible As Boolean
        Private _interval As Double

        Friend Sub New(scale As Scale, major As Boolean)
            _scale = scale
            _gridColor = If(major, Color.FromArgb(80, 80, 80), Color.FromArgb(45, 45, 45))
            _tickVisible = major
        End Sub

        Public Property GridVisible As Boolean
            Get
                Return _gridVisible
            End Get
            Set(value As Boolean)
                _gridVisible = value
                _scale.Changed()
            End Set
        End Property

        Public Property GridColor As Color
            Get
                Return _gridColor
            End Get
            Set(value As Color)
                _gridColor = value
                _scale.Changed()
            End Set
        End Property

        Public Property TickVisible As Boolean
            Get
                Return _tickVisible
            End Get
            Set(value As Boolean)
                _tickVisible = value
                _scale.Changed()
            End Set
        End Property

        ''' <summary>Distance between divisions in axis units; 0 = chosen automatically.</summary>
        Public Property Interval As Double
            Get
                Return _interval
            End Get
            Set(value As Double)
                _interval = value
                _scale.Changed()
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Range and mode of one axis. In an AutoScale mode Range reads back the extent of the visible
    ''' plots on this axis (Loose rounds it outward); setting Range fixes it.
    ''' </summary>
    Public MustInherit Class Scale
        Inherits ControlEntity
        Friend ReadOnly IsX As Boolean
        Private _mode As AxisMode
        Private _range As New Range(0, 10)
        Private _scaleType As ScaleType
        Private ReadOnly _major As ScaleDivisions
        Private ReadOnly _minor As ScaleDivisions

        Friend Sub New(isX As Boolean, mode As AxisMode)
            Me.IsX = isX
            _mode = mode
            _major = New ScaleDivisions(Me, True)
            _minor = New ScaleDivisions(Me, False)
        End Sub

        Public Property Mode As AxisMode
            Get
                Return _mode
            End Get
            Set(value As AxisMode)
                ' Fixing an autoscaled axis keeps the range it shows now.
                If value = AxisMode.Fixed AndAlso _mode <> AxisMode.Fixed Then _range = Range
                _mode = value
                Changed()
            End Set
        End Property

        Public Property Range As Range
            Get
                If _mode = AxisMode.Fixed Then Return _range
                Dim mn, mx As Double
                If Owner Is Nothing OrElse Not Owner.DataExtent(Me, mn, mx) Then Return _range
                If mx = mn Then
                    Dim d As Double = If(mn = 0, 1.0, System.Math.Abs(mn) * 0.1)
                    mn -= d : mx += d
                End If
                If _mode = AxisMode.AutoScaleLoose AndAlso _scaleType = ScaleType.Linear Then
                    Dim st As Double = NiceStep((mx - mn) / 10)
                    mn = System.Math.Floor(mn / st) * st
                    mx = System.Math.Ceiling(mx / st) * st
                End If
                Return New Range(mn, mx)
            End Get
            Set(value As Range)
                If value Is Nothing Then Exit Property
                _range = value
                _mode = AxisMode.Fixed
                Changed()
            End Set
        End Property

        Public Property ScaleType As ScaleType
            Get
                Return _scaleType
            End Get
            Set(value As ScaleType)
                _scaleType = value
                Changed()
            End Set
        End Property

        Public ReadOnly Property MajorDivisions As ScaleDivisions
            Get
                Return _major
            End Get
        End Property

        Public ReadOnly Property MinorDivisions As ScaleDivisions
            Get
                Return _minor
            End Get
        End Property

        ''' <summary>1, 2 or 5 times a power of ten, at least raw.</summary>
        Friend Shared Function NiceStep(raw As Double) As Double
            If Not (raw > 0) OrElse Double.IsInfinity(raw) Then Return 1
            Dim mag As Double = System.Math.Pow(10, System.Math.Floor(System.Math.Log10(raw)))
            Dim f As Double = raw / mag
            If f <= 1 Then Return mag
            If f <= 2 Then Return 2 * mag
            If f <= 5 Then Return 5 * mag
            Return 10 * mag
        End Function

        ''' <summary>Position of v along this scale: 0 at Minimum, 1 at Maximum.</summary>
        Friend Function Fraction(v As Double, r As Range) As Double
            Dim mn As Double = r.Minimum, mx As Double = r.Maximum
            If _scaleType = ScaleType.Logarithmic AndAlso mx > 0 Then
                If mn <= 0 Then mn = mx / 1000000.0
                If v <= 0 Then Return Double.NaN
                Return (System.Math.Log10(v) - System.Math.Log10(mn)) / (System.Math.Log10(mx) - System.Math.Log10(mn))
            End If
            If mx = mn Then Return 0.5
            Return (v - mn) / (mx - mn)
        End Function

        ''' <summary>The value at fraction f along this scale (the inverse of Fraction).</summary>
        Friend Function ValueAt(f As Double, r As Range) As Double
            Dim mn As Double = r.Minimum, mx As Double = r.Maximum
            If _scaleType = ScaleType.Logarithmic AndAlso mx > 0 Then
                If mn <= 0 Then mn = mx / 1000000.0
                Return System.Math.Pow(10, System.Math.Log10(mn) + f * (System.Math.Log10(mx) - System.Math.Log10(mn)))
            End If
            Return mn + f * (mx - mn)
        End Function
    End Class

    Public MustInherit Class Axis
        Inherits Scale
        Private _caption As String = ""
        Private _captionFont As Font

        Friend Sub New(isX As Boolean, mode As AxisMode)
            MyBase.New(isX, mode)
        End Sub

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                Changed()
            End Set
        End Property

        Public Property CaptionFont As Font
            Get
                Return _captionFont
            End Get
            Set(value As Font)
                _captionFont = value
                Changed()
            End Set
        End Property

        Public Property InteractionMode As ScaleInteractionMode
    End Class

    Public Class XAxis
        Inherits Axis

        Public Sub New()
            MyBase.New(True, AxisMode.AutoScaleExact)
        End Sub
    End Class

    Public Class YAxis
        Inherits Axis
        Private _captionPosition As YAxisPosition
        Private _leftCaptionOrientation As VerticalCaptionOrientation
        Private _position As YAxisPosition

        Public Sub New()
            MyBase.New(False, AxisMode.AutoScaleLoose)
        End Sub

        Public Property CaptionPosition As YAxisPosition
            Get
                Return _captionPosition
            End Get
            Set(value As YAxisPosition)
                _captionPosition = value
                Changed()
            End Set
        End Property

        Public Property LeftCaptionOrientation As VerticalCaptionOrientation
            Get
                Return _leftCaptionOrientation
            End Get
            Set(value As VerticalCaptionOrientation)
                _leftCaptionOrientation = value
                Changed()
            End Set
        End Property

        Public Property Position As YAxisPosition
            Get
                Return _position
            End Get
            Set(value As YAxisPosition)
                _position = value
                Changed()
            End Set
        End Property
    End Class

    Public MustInherit Class ComplexAxis
        Inherits Axis

        Friend Sub New(isX As Boolean)
            MyBase.New(isX, AxisMode.AutoScaleLoose)
        End Sub
    End Class

    Public Class ComplexXAxis
        Inherits ComplexAxis

        Public Sub New()
            MyBase.New(True)
        End Sub
    End Class

    Public Class ComplexYAxis
        Inherits ComplexAxis
        Private _leftCaptionOrientation As VerticalCaptionOrientation

        Public Sub New()
            MyBase.New(False)
        End Sub

        Public Property LeftCaptionOrientation As VerticalCaptionOrientation
            Get
                Return _leftCaptionOrientation
            End Get
            Set(value As VerticalCaptionOrientation)
                _leftCaptionOrientation = value
                Changed()
            End Set
        End Property
    End Class
#End Region

#Region "Plots"
    ''' <summary>
    ''' Base of every plot: colour, visibility, and the points (x, y) it holds. Subclasses keep their
    ''' own data form; XAt/YAt read point i. Bounds are cached until the data changes.
    ''' </summary>
    Public MustInherit Class Plot
        Inherits ControlEntity
        Private _lineColor As Color = Color.Lime
        Private _visible As Boolean = True
        Private _boundsValid As Boolean
        Private _xmin, _xmax, _ymin, _ymax As Double
        Private _hasBounds As Boolean

        Public Property LineColor As Color
            Get
                Return _lineColor
            End Get
            Set(value As Color)
                _lineColor = value
                Changed()
            End Set
        End Property

        Public Property LineColorPrecedence As ColorPrecedence

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Changed()
            End Set
        End Property

        Friend MustOverride ReadOnly Property PointCount As Integer
        Friend MustOverride Function XAt(i As Integer) As Double
        Friend MustOverride Function YAt(i As Integer) As Double
        Friend MustOverride Function OwnXScale() As Scale
        Friend MustOverride Function OwnYScale() As Scale
        Friend MustOverride Sub ClearData()

        ''' <summary>Index of the point whose x is nearest to x (-1 when empty).</summary>
        Friend Overridable Function NearestIndex(x As Double) As Integer
            Dim best As Integer = -1, bd As Double = Double.PositiveInfinity
            For i As Integer = 0 To PointCount - 1
                Dim d As Double = System.Math.Abs(XAt(i) - x)
                If d < bd Then bd = d : best = i
            Next
            Return best
        End Function

        ''' <summary>Finite extent of the data along x (isX) or y; False when there is none.</summary>
        Friend Function GetBounds(isX As Boolean, ByRef mn As Double, ByRef mx As Double) As Boolean
            If Not _boundsValid Then
                _hasBounds = False
                _xmin = Double.PositiveInfinity : _ymin = Double.PositiveInfinity
                _xmax = Double.NegativeInfinity : _ymax = Double.NegativeInfinity
                For i As Integer = 0 To PointCount - 1
                    Dim x As Double = XAt(i), y As Double = YAt(i)
                    If Double.IsNaN(x) OrElse Double.IsInfinity(x) OrElse Double.IsNaN(y) OrElse Double.IsInfinity(y) Then Continue For
                    If x < _xmin Then _xmin = x
                    If x > _xmax Then _xmax = x
                    If y < _ymin Then _ymin = y
                    If y > _ymax Then _ymax = y
                    _hasBounds = True
                Next
                _boundsValid = True
            End If
            If Not _hasBounds Then Return False
            If isX Then mn = _xmin : mx = _xmax Else mn = _ymin : mx = _ymax
            Return True
        End Function

        Friend Sub DataChanged()
            _boundsValid = False
            If Owner IsNot Nothing Then Owner.NotifyDataChanged(Me)
        End Sub
    End Class

    Public MustInherit Class XYPlot
        Inherits Plot
        Private _xAxis As XAxis
        Private _yAxis As YAxis

        Public Property XAxis As XAxis
            Get
                Return _xAxis
            End Get
            Set(value As XAxis)
                _xAxis = value
                Changed()
            End Set
        End Property

        Public Property YAxis As YAxis
            Get
                Return _yAxis
            End Get
            Set(value As YAxis)
                _yAxis = value
                Changed()
            End Set
        End Property

        Friend Overrides Function OwnXScale() As Scale
            Return _xAxis
        End Function

        Friend Overrides Function OwnYScale() As Scale
            Return _yAxis
        End Function

        Public Function GetXData() As Double()
            Dim r(PointCount - 1) As Double
            For i As Integer = 0 To r.Length - 1
                r(i) = XAt(i)
            Next
            Return r
        End Function

        Public Function GetYData() As Double()
            Dim r(PointCount - 1) As Double
            For i As Integer = 0 To r.Length - 1
                r(i) = YAt(i)
            Next
            Return r
        End Function

        Public Sub GetDataPoint(index As Integer, ByRef xValue As Double, ByRef yValue As Double)
            If index < 0 OrElse index >= PointCount Then Throw New ArgumentOutOfRangeException("index")
            xValue = XAt(index)
            yValue = YAt(index)
        End Sub
    End Class

    ''' <summary>Y values at x = start + i·increment.</summary>
    Public Class WaveformPlot
        Inherits XYPlot
        Private _y As Double() = New Double() {}
        Private _start As Double = 0
        Private _increment As Double = 1

        ''' <summary>Plots all of yData at x = 0, 1, 2, ...</summary>
        Public Sub PlotY(yData As Double())
            Dim n As Integer = If(yData Is Nothing, 0, yData.Length)
            ' Start and increment are always 0 and 1 here. Measurement Studio's WaveformPlot
            ' instead takes them from its DefaultStart and DefaultIncrement properties, which
            ' default to 0 and 1 but can be changed.
            PlotY(yData, 0, n, 0, 1)
        End Sub

        ''' <summary>Plots yData(index .. index+length-1) at x = start + k·increment.</summary>
        Public Sub PlotY(yData As Double(), index As Integer, length As Integer, start As Double, increment As Double)
            Dim n As Integer = If(yData Is Nothing, 0, yData.Length)
            If index < 0 OrElse length < 0 OrElse index + length > n Then Throw New ArgumentOutOfRangeException("length")
            Dim y(length - 1) As Double
            If length > 0 Then Array.Copy(yData, index, y, 0, length)
            SetData(y, start, increment)
        End Sub

        Friend Sub SetData(y As Double(), start As Double, increment As Double)
            _y = y
            _start = start
            _increment = increment
            DataChanged()
        End Sub

        ''' <summary>A new plot with the same data, colours, axes, tag and visibility.</summary>
        Public Function Clone() As Object
            Dim p As New WaveformPlot()
            p._y = CType(_y.Clone(), Double())
            p._start = _start
            p._increment = _increment
            p.LineColor = LineColor
            p.LineColorPrecedence = LineColorPrecedence
            p.XAxis = XAxis
            p.YAxis = YAxis
            p.Tag = Tag
            p.Visible = Visible
            Return p
        End Function

        Friend Overrides Sub ClearData()
            SetData(New Double() {}, _start, _increment)
        End Sub

        Friend Overrides ReadOnly Property PointCount As Integer
            Get
                Return _y.Length
            End Get
        End Property

        Friend Overrides Function XAt(i As Integer) As Double
            Return _start + i * _increment
        End Function

        Friend Overrides Function YAt(i As Integer) As Double
            Return _y(i)
        End Function

        Friend Overrides Function NearestIndex(x As Double) As Integer
            If _y.Length = 0 Then Return -1
            If _increment = 0 OrElse Double.IsNaN(x) Then Return 0
            Dim k As Double = System.Math.Round((x - _start) / _increment)
            Return CInt(System.Math.Max(0, System.Math.Min(_y.Length - 1, k)))
        End Function
    End Class

    ''' <summary>Points (x(i), y(i)).</summary>
    Public Class ScatterPlot
        Inherits XYPlot
        Private _x As Double() = New Double() {}
        Private _y As Double() = New Double() {}
        Private _pointColor As Color = Color.Lime
        Private _pointSize As Size = Size.Empty

        Public Sub PlotXY(xData As Double(), yData As Double())
            Dim n As Integer = System.Math.Min(If(xData Is Nothing, 0, xData.Length), If(yData Is Nothing, 0, yData.Length))
            PlotXY(xData, yData, 0, n)
        End Sub

        ''' <summary>Plots the pairs index .. index+length-1.</summary>
        Public Sub PlotXY(xData As Double(), yData As Double(), index As Integer, length As Integer)
            Dim n As Integer = System.Math.Min(If(xData Is Nothing, 0, xData.Length), If(yData Is Nothing, 0, yData.Length))
            If index < 0 OrElse length < 0 OrElse index + length > n Then Throw New ArgumentOutOfRangeException("length")
            Dim x(length - 1) As Double, y(length - 1) As Double
            If length > 0 Then
                Array.Copy(xData, index, x, 0, length)
                Array.Copy(yData, index, y, 0, length)
            End If
            _x = x : _y = y
            DataChanged()
        End Sub

        Friend Sub AppendPoint(x As Double, y As Double)
            Dim n As Integer = _x.Length
            ReDim Preserve _x(n)
            ReDim Preserve _y(n)
            _x(n) = x : _y(n) = y
            DataChanged()
        End Sub

        Friend Overrides Sub ClearData()
            _x = New Double() {} : _y = New Double() {}
            DataChanged()
        End Sub

        Public Property PointColor As Color
            Get
                Return _pointColor
            End Get
            Set(value As Color)
                _pointColor = value
                Changed()
            End Set
        End Property

        ''' <summary>Size of the point markers; markers are drawn once a size is set.</summary>
        Public Property PointSize As Size
            Get
                Return _pointSize
            End Get
            Set(value As Size)
                _pointSize = value
                Changed()
            End Set
        End Property

        Friend Overrides ReadOnly Property PointCount As Integer
            Get
                Return _x.Length
            End Get
        End Property

        Friend Overrides Function XAt(i As Integer) As Double
            Return _x(i)
        End Function

        Friend Overrides Function YAt(i As Integer) As Double
            Return _y(i)
        End Function
    End Class

    ''' <summary>Complex points drawn as (Real, Imaginary).</summary>
    Public Class ComplexPlot
        Inherits Plot
        Private _data As ComplexDouble() = New ComplexDouble() {}
        Private _xAxis As ComplexXAxis
        Private _yAxis As ComplexYAxis
        Private _arrowStyle As ArrowStyle

        Public Sub PlotComplex(data As ComplexDouble())
            _data = If(data Is Nothing, New ComplexDouble() {}, CType(data.Clone(), ComplexDouble()))
            DataChanged()
        End Sub

        ''' <summary>Adds data after the points held, keeping at most HistoryCapacity points.</summary>
        Friend Sub AppendComplex(data As ComplexDouble())
            If data Is Nothing Then Exit Sub
            Dim all(_data.Length + data.Length - 1) As ComplexDouble
            _data.CopyTo(all, 0)
            data.CopyTo(all, _data.Length)
            Dim keep As Integer = System.Math.Min(all.Length, System.Math.Max(0, _historyCapacity))
            Dim r(keep - 1) As ComplexDouble
            Array.Copy(all, all.Length - keep, r, 0, keep)
            _data = r
            DataChanged()
        End Sub

        Friend Overrides Sub ClearData()
            PlotComplex(Nothing)
        End Sub

        Public Function GetComplexData() As ComplexDouble()
            Return CType(_data.Clone(), ComplexDouble())
        End Function

        Public Property HistoryCapacity As Integer = 1000

        Public Property ArrowDisplayMode As PlotArrowDisplayMode

        Public Property ArrowStyle As ArrowStyle
            Get
                Return _arrowStyle
            End Get
            Set(value As ArrowStyle)
                _arrowStyle = value
                Changed()
            End Set
        End Property

        Public Property XAxis As ComplexXAxis
            Get
                Return _xAxis
            End Get
            Set(value As ComplexXAxis)
                _xAxis = value
                Changed()
            End Set
        End Property

        Public Property YAxis As ComplexYAxis
            Get
                Return _yAxis
            End Get
            Set(value As ComplexYAxis)
                _yAxis = value
                Changed()
            End Set
        End Property

        Friend Overrides Function OwnXScale() As Scale
            Return _xAxis
        End Function

        Friend Overrides Function OwnYScale() As Scale
            Return _yAxis
        End Function

        Friend Overrides ReadOnly Property PointCount As Integer
            Get
                Return _data.Length
            End Get
        End Property

        Friend Overrides Function XAt(i As Integer) As Double
            Return _data(i).Real
        End Function

        Friend Overrides Function YAt(i As Integer) As Double
            Return _data(i).Imaginary
        End Function
    End Class
#End Region

#Region "Cursor"
    ''' <summary>
    ''' A cross-hair cursor. In NearestPoint or ToPlot mode it sits on the point of its plot (Plot,
    ''' or the graph's first plot) whose x is nearest to the position it is given.
    ''' </summary>
    Public Class XYCursor
        Inherits ControlEntity
        Private _x As Double
        Private _y As Double
        Private _plot As Plot
        Private _snapMode As CursorSnapMode = CursorSnapMode.Floating
        Private _color As Color = System.Drawing.Color.Yellow
        Private _horizontalCrosshairMode As CursorCrosshairMode = CursorCrosshairMode.Full
        Private _labelVisible As Boolean
        Private _visible As Boolean = True

        Public Property XPosition As Double
            Get
                Return _x
            End Get
            Set(value As Double)
                _x = value
                Snap()
                Changed()
            End Set
        End Property

        Public Property YPosition As Double
            Get
                Return _y
            End Get
            Set(value As Double)
                _y = value
                Changed()
            End Set
        End Property

        Public Property Plot As Plot
            Get
                Return _plot
            End Get
            Set(value As Plot)
                _plot = value
                Snap()
                Changed()
            End Set
        End Property

        Public Property SnapMode As CursorSnapMode
            Get
                Return _snapMode
            End Get
            Set(value As CursorSnapMode)
                _snapMode = value
                Snap()
                Changed()
            End Set
        End Property

        Public Property Color As Color
            Get
                Return _color
            End Get
            Set(value As Color)
                _color = value
                Changed()
            End Set
        End Property

        Public Property HorizontalCrosshairMode As CursorCrosshairMode
            Get
                Return _horizontalCrosshairMode
            End Get
            Set(value As CursorCrosshairMode)
                _horizontalCrosshairMode = value
                Changed()
            End Set
        End Property

        Public Property LabelVisible As Boolean
            Get
                Return _labelVisible
            End Get
            Set(value As Boolean)
                _labelVisible = value
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Changed()
            End Set
        End Property

        ''' <summary>Moves to the next data point of the cursor's plot.</summary>
        Public Sub MoveNext()
            StepPoint(1)
        End Sub

        ''' <summary>Moves to the previous data point of the cursor's plot.</summary>
        Public Sub MovePrevious()
            StepPoint(-1)
        End Sub

        ''' <summary>The plot the cursor follows: Plot while it is on this graph, else the first plot.</summary>
        Friend Function SnapPlot() As Plot
            If _plot IsNot Nothing AndAlso (Owner Is Nothing OrElse _plot.Owner Is Owner) Then Return _plot
            If Owner Is Nothing Then Return Nothing
            Return Owner.FirstPlot()
        End Function

        ''' <summary>Moves to (x, y) as a drag does: a snapping cursor goes to the plot point nearest x.</summary>
        Friend Sub MoveTo(x As Double, y As Double)
            _x = x
            _y = y
            Snap()
            Changed()
        End Sub

        ''' <summary>Sits again on its plot's point after that plot's data changed.</summary>
        Friend Sub Resnap()
            If _snapMode = CursorSnapMode.Floating Then Exit Sub
            Snap()
            Changed()
        End Sub

        Private Sub Snap()
            If _snapMode = CursorSnapMode.Floating Then Exit Sub
            Dim p As Plot = SnapPlot()
            If p Is Nothing Then Exit Sub
            Dim i As Integer = p.NearestIndex(_x)
            If i < 0 Then Exit Sub
            _x = p.XAt(i)
            _y = p.YAt(i)
        End Sub

        Private Sub StepPoint(delta As Integer)
            Dim p As Plot = SnapPlot()
            If p Is Nothing OrElse p.PointCount = 0 Then Exit Sub
            Dim i As Integer = System.Math.Max(0, System.Math.Min(p.PointCount - 1, p.NearestIndex(_x) + delta))
            _x = p.XAt(i)
            _y = p.YAt(i)
            Changed()
        End Sub
    End Class
#End Region

#Region "Collections"
    ''' <summary>Items held by one graph: adding sets the item's graph, any change redraws it.</summary>
    Public MustInherit Class GraphItemCollection(Of T As ControlEntity)
        Inherits Collection(Of T)
        Friend ReadOnly OwnerGraph As Graph

        Friend Sub New(owner As Graph)
            OwnerGraph = owner
        End Sub

        Public Sub AddRange(items As T())
            If items Is Nothing Then Exit Sub
            For Each it As T In items
                Add(it)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            item.Owner = OwnerGraph
            OwnerGraph.NotifyItemsChanged(item)
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As T)
            Items(index).Owner = Nothing
            MyBase.SetItem(index, item)
            item.Owner = OwnerGraph
            OwnerGraph.NotifyItemsChanged(item)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim old As T = Items(index)
            MyBase.RemoveItem(index)
            old.Owner = Nothing
            OwnerGraph.NotifyItemsChanged(old)
        End Sub

        Protected Overrides Sub ClearItems()
            For Each it As T In Items
                it.Owner = Nothing
            Next
            MyBase.ClearItems()
            OwnerGraph.NotifyItemsChanged(Nothing)
        End Sub
    End Class

    Public Class WaveformPlotCollection
        Inherits GraphItemCollection(Of WaveformPlot)

        Friend Sub New(owner As Graph)
            MyBase.New(owner)
        End Sub
    End Class

    Public Class ScatterPlotCollection
        Inherits GraphItemCollection(Of ScatterPlot)

        Friend Sub New(owner As Graph)
            MyBase.New(owner)
        End Sub
    End Class

    Public Class ComplexPlotCollection
        Inherits GraphItemCollection(Of ComplexPlot)

        Friend Sub New(owner As Graph)
            MyBase.New(owner)
        End Sub
    End Class

    Public Class XAxisCollection
        Inherits GraphItemCollection(Of XAxis)

        Friend Sub New(owner As Graph)
            MyBase.New(owner)
        End Sub
    End Class

    Public Class YAxisCollection
        Inherits GraphItemCollection(Of YAxis)

        Friend Sub New(owner As Graph)
            MyBase.New(owner)
        End Sub
    End Class

    Public Class ComplexXAxisCollection
        Inherits GraphItemCollection(Of ComplexXAxis)

        Friend Sub New(owner As Graph)
            MyBase.New(owner)
        End Sub
    End Class

    Public Class ComplexYAxisCollection
        Inherits GraphItemCollection(Of ComplexYAxis)

        Friend Sub New(owner As Graph)
            MyBase.New(owner)
        End Sub
    End Class

    Public Class XYCursorCollection
        Inherits GraphItemCollection(Of XYCursor)

        Friend Sub New(owner As Graph)
            MyBase.New(owner)
        End Sub
    End Class
#End Region

End Namespace
