' Stand-in for .NET Framework's System.Windows.Forms.DataVisualization.Charting (the Chart control):
' Mono's implementation throws NotImplementedException from Chart.BeginInit, so no form holding a Chart
' could be created. Written from the program's calls; holds only the members the program uses. The
' chart keeps its chart areas, series (with their points), titles and legends, and draws each chart
' area with its series as lines (the program uses only SeriesChartType.Line), axes scaled to
' Minimum/Maximum where set (NaN = from the data), axis titles, chart titles and legends with the
' series names. SaveImage writes that drawing to a file.
Option Strict Off
Option Explicit On

Imports System.Collections
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' Setters of names, axis limits and intervals, title text and point lists call
    ''' ChartNamedElement.Changed, which invalidates the owning chart. Adding an element to any of
    ''' the chart's collections sets its Owner, so its later changes reach that chart. OnPaint and
    ''' SaveImage both go through Draw, which first takes each non-empty title's height off the top.
    ''' It then lets the chart-wide legends take their side strips, and splits what is left into a
    ''' near-square grid of chart areas. Each cell first gives room to the legends docked to that
    ''' area, then DrawArea sizes its axes through Scale, Ticks and Label.
    ''' </summary>
    Public Enum SeriesChartType
        Line = 3
    End Enum

    Public Enum IntervalAutoMode
        FixedCount = 0
        VariableCount = 1
    End Enum

    Public Enum Docking
        Right = 1
        Left = 3
    End Enum

    Public Enum ChartColorPalette
        None = 0
        BrightPastel = 12
    End Enum

    ''' <summary>A named part of a chart; a change to it redraws the chart that holds it.</summary>
    Public MustInherit Class ChartNamedElement
        Private _name As String = ""
        Friend Owner As Chart

        Public Property Name As String
            Get
                Return _name
            End Get
            Set(value As String)
                _name = value
                Changed()
            End Set
        End Property

        Friend Sub Changed()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
    End Class

    ''' <summary>The chart's areas, series, titles or legends, in the order they were added.</summary>
    Public Class ChartNamedElementCollection(Of T As ChartNamedElement)
        Inherits Collection(Of T)
        Private ReadOnly _chart As Chart

        Friend Sub New(chart As Chart)
            _chart = chart
        End Sub

        ''' <summary>The element of that name; an empty name means the first element.</summary>
        Friend Function Find(name As String) As T
            For Each item As T In Me
                If item.Name = name OrElse name = "" Then Return item
            Next
            Return Nothing
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            item.Owner = _chart
            MyBase.InsertItem(index, item)
            _chart.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _chart.Invalidate()
        End Sub
    End Class

    Public Class ChartAreaCollection
        Inherits ChartNamedElementCollection(Of ChartArea)
        Friend Sub New(chart As Chart)
            MyBase.New(chart)
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits ChartNamedElementCollection(Of Series)
        Friend Sub New(chart As Chart)
            MyBase.New(chart)
        End Sub

        ''' <summary>Adds a new series of that name and returns it.</summary>
        Public Overloads Function Add(name As String) As Series
            Dim s As New Series()
            s.Name = name
            Add(s)
            Return s
        End Function
    End Class

    Public Class TitleCollection
        Inherits ChartNamedElementCollection(Of Title)
        Friend Sub New(chart As Chart)
            MyBase.New(chart)
        End Sub
    End Class

    Public Class LegendCollection
        Inherits ChartNamedElementCollection(Of Legend)
        Friend Sub New(chart As Chart)
            MyBase.New(chart)
        End Sub
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public ReadOnly Property AxisX As Axis
        Public ReadOnly Property AxisY As Axis

        Public Sub New()
            AxisX = New Axis(Me)
            AxisY = New Axis(Me)
        End Sub
    End Class

    ''' <summary>An axis of a chart area: Minimum/Maximum NaN = from the data, Interval 0 = automatic.</summary>
    Public Class Axis
        Private ReadOnly _area As ChartArea
        Private _title As String = ""
        Private _minimum As Double = Double.NaN
        Private _maximum As Double = Double.NaN
        Private _interval As Double

        Public Property TitleFont As Font
        ''' <summary>
        ''' Stored but never read. The number of ticks here always follows the plot's size, about
        ''' one per 30 pixels of height and one per 70 of width, so every axis acts like
        ''' VariableCount. The library instead keeps a fixed number of intervals under FixedCount.
        ''' </summary>
        Public Property IntervalAutoMode As IntervalAutoMode

        Friend Sub New(area As ChartArea)
            _area = area
        End Sub

        Public Property Title As String
            Get
                Return _title
            End Get
            Set(value As String)
                _title = value
                _area.Changed()
            End Set
        End Property

        Public Property Minimum As Double
            Get
                Return _minimum
            End Get
            Set(value As Double)
                _minimum = value
                _area.Changed()
            End Set
        End Property

        Public Property Maximum As Double
            Get
                Return _maximum
            End Get
            Set(value As Double)
                _maximum = value
                _area.Changed()
            End Set
        End Property

        Public Property Interval As Double
            Get
                Return _interval
            End Get
            Set(value As Double)
                _interval = value
                _area.Changed()
            End Set
        End Property
    End Class

    Public Class Series
        Inherits ChartNamedElement
        ''' <summary>
        ''' Never read, so every series is drawn as a line. The library draws each series by its
        ''' chart type.
        ''' </summary>
        Public Property ChartType As SeriesChartType
        ''' <summary>Name of the chart area it is drawn in; empty = the first.</summary>
        Public Property ChartArea As String = ""
        ''' <summary>Name of the legend that lists it; empty = the first.</summary>
        Public Property Legend As String = ""
        ''' <summary>
        ''' Never read. DataBindXY sizes each point's YValues by the number of y sequences passed,
        ''' and only YValues(0) is plotted.
        ''' </summary>
        Public Property YValuesPerPoint As Integer = 1
        Public ReadOnly Property Points As DataPointCollection

        Public Sub New()
            Points = New DataPointCollection(Me)
        End Sub
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)
        Private ReadOnly _series As Series

        Friend Sub New(series As Series)
            _series = series
        End Sub

        ''' <summary>Replaces the points by one per x value, with the y values at the same place.</summary>
        Public Sub DataBindXY(xValue As IEnumerable, ParamArray yValues As IEnumerable())
            Items.Clear()
            Dim ys(yValues.Length - 1) As IEnumerator
            For i As Integer = 0 To ys.Length - 1
                ys(i) = yValues(i).GetEnumerator()
            Next
            For Each x As Object In xValue
                Dim p As New DataPoint()
                p.XValue = Convert.ToDouble(x)
                p.YValues = New Double(ys.Length - 1) {}
                Dim complete As Boolean = True
                For i As Integer = 0 To ys.Length - 1
                    complete = complete AndAlso ys(i).MoveNext()
                    If complete Then p.YValues(i) = Convert.ToDouble(ys(i).Current)
                Next
                If Not complete Then Exit For
                Items.Add(p)
            Next
            _series.Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _series.Changed()
        End Sub
    End Class

    Public Class Title
        Inherits ChartNamedElement
        Private _text As String = ""

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                Changed()
            End Set
        End Property
    End Class

    ''' <summary>Lists the names of its series at the right or left of the chart, or of the chart area it is docked to.</summary>
    Public Class Legend
        Inherits ChartNamedElement
        Public Property Docking As Docking = Docking.Right
        ''' <summary>Place along the docked side: Near = top, Center, Far = bottom.</summary>
        Public Property Alignment As StringAlignment = StringAlignment.Near
        Public Property DockedToChartArea As String = ""
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Private Shared ReadOnly BrightPastel As Color() = {
            Color.FromArgb(65, 140, 240), Color.FromArgb(252, 180, 65), Color.FromArgb(224, 64, 10),
            Color.FromArgb(5, 100, 146), Color.FromArgb(191, 191, 191), Color.FromArgb(26, 59, 105),
            Color.FromArgb(255, 227, 130), Color.FromArgb(18, 156, 221), Color.FromArgb(202, 107, 75)}

        Public ReadOnly Property ChartAreas As ChartAreaCollection
        Public ReadOnly Property Series As SeriesCollection
        Public ReadOnly Property Titles As TitleCollection
        Public ReadOnly Property Legends As LegendCollection
        ''' <summary>
        ''' Never read: SeriesColor takes PaletteCustomColors when it has colours, otherwise the
        ''' built-in BrightPastel list, whatever Palette holds. In the library, Palette chooses
        ''' which colour set the series use.
        ''' </summary>
        Public Property Palette As ChartColorPalette = ChartColorPalette.BrightPastel
        ''' <summary>Series colours in turn; when empty, the BrightPastel colours.</summary>
        Public Property PaletteCustomColors As Color() = New Color() {}

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
            ChartAreas = New ChartAreaCollection(Me)
            Series = New SeriesCollection(Me)
            Titles = New TitleCollection(Me)
            Legends = New LegendCollection(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        ''' <summary>Writes the chart, drawn at its size, to the file in that format.</summary>
        Public Sub SaveImage(imageFileName As String, format As ImageFormat)
            Using bmp As New Bitmap(Math.Max(1, Width), Math.Max(1, Height))
                Using g As Graphics = Graphics.FromImage(bmp)
                    Draw(g, New Rectangle(0, 0, bmp.Width, bmp.Height))
                End Using
                Using fs As New FileStream(imageFileName, FileMode.Create)
                    bmp.Save(fs, format)
                End Using
            End Using
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Draw(e.Graphics, ClientRectangle)
        End Sub

        Private Function SeriesColor(s As Charting.Series) As Color
            Dim colors As Color() = If(PaletteCustomColors IsNot Nothing AndAlso PaletteCustomColors.Length > 0, PaletteCustomColors, BrightPastel)
            Return colors(Series.IndexOf(s) Mod colors.Length)
        End Function

        Private Sub Draw(g As Graphics, bounds As Rectangle)
            g.Clear(BackColor)
            Dim r As Rectangle = Rectangle.Inflate(bounds, -4, -4)
            Using b As New SolidBrush(ForeColor), sf As New StringFormat()
                sf.Alignment = StringAlignment.Center
                For Each t As Title In Titles
                    If t.Text = "" Then Continue For
                    Dim h As Integer = CInt(g.MeasureString(t.Text, Font, r.Width).Height) + 2
                    g.DrawString(t.Text, Font, b, New RectangleF(r.Left, r.Top, r.Width, h), sf)
                    r = New Rectangle(r.Left, r.Top + h, r.Width, Math.Max(1, r.Height - h))
                Next
            End Using
            For Each lg As Legend In Legends
                If ChartAreas.Find(lg.DockedToChartArea) Is Nothing OrElse lg.DockedToChartArea = "" Then r = DrawLegend(g, lg, r)
            Next
            Dim n As Integer = ChartAreas.Count
            If n = 0 Then Exit Sub
            Dim cols As Integer = CInt(Math.Ceiling(Math.Sqrt(n)))
            Dim rows As Integer = CInt(Math.Ceiling(n / cols))
            For i As Integer = 0 To n - 1
                Dim area As ChartArea = ChartAreas(i)
                Dim cell As New Rectangle(r.Left + (i Mod cols) * r.Width \ cols, r.Top + (i \ cols) * r.Height \ rows, r.Width \ cols, r.Height \ rows)
                For Each lg As Legend In Legends
                    If lg.DockedToChartArea <> "" AndAlso ChartAreas.Find(lg.DockedToChartArea) Is area Then cell = DrawLegend(g, lg, cell)
                Next
                DrawArea(g, area, cell)
            Next
        End Sub

        ''' <summary>Draws the legend at its side of r and returns what is left of r.</summary>
        Private Function DrawLegend(g As Graphics, lg As Legend, r As Rectangle) As Rectangle
            Dim entries As New List(Of Charting.Series)
            Dim w As Integer = 0
            For Each s As Charting.Series In Series
                If Legends.Find(s.Legend) Is lg Then
                    entries.Add(s)
                    w = Math.Max(w, CInt(g.MeasureString(s.Name, Font).Width))
                End If
            Next
            If entries.Count = 0 Then Return r
            w += 34
            Dim lineH As Integer = Font.Height + 2
            Dim h As Integer = entries.Count * lineH + 6
            Dim x As Integer = If(lg.Docking = Docking.Left, r.Left, r.Right - w)
            Dim y As Integer = r.Top
            If lg.Alignment = StringAlignment.Center Then y = r.Top + (r.Height - h) \ 2
            If lg.Alignment = StringAlignment.Far Then y = r.Bottom - h
            Using b As New SolidBrush(ForeColor), border As New Pen(Color.Gray)
                g.DrawRectangle(border, x, y, w - 1, h - 1)
                For k As Integer = 0 To entries.Count - 1
                    Dim ly As Integer = y + 3 + k * lineH
                    Using p As New Pen(SeriesColor(entries(k)), 2)
                        g.DrawLine(p, x + 4, ly + lineH \ 2, x + 24, ly + lineH \ 2)
                    End Using
                    g.DrawString(entries(k).Name, Font, b, x + 28, ly)
                Next
            End Using
            If lg.Docking = Docking.Left Then Return New Rectangle(r.Left + w + 4, r.Top, Math.Max(1, r.Width - w - 4), r.Height)
            Return New Rectangle(r.Left, r.Top, Math.Max(1, r.Width - w - 4), r.Height)
        End Function

        ''' <summary>Draws one chart area in cell: its series as lines, axes with values and titles.</summary>
        Private Sub DrawArea(g As Graphics, area As ChartArea, cell As Rectangle)
            Dim list As New List(Of Charting.Series)
            Dim xMin As Double = Double.NaN, xMax As Double = Double.NaN, yMin As Double = Double.NaN, yMax As Double = Double.NaN
            For Each s As Charting.Series In Series
                If ChartAreas.Find(s.ChartArea) IsNot area Then Continue For
                list.Add(s)
                For Each p As DataPoint In s.Points
                    Dim y As Double = p.YValues(0)
                    If Double.IsNaN(p.XValue) OrElse Double.IsInfinity(p.XValue) OrElse Double.IsNaN(y) OrElse Double.IsInfinity(y) Then Continue For
                    If Not (p.XValue >= xMin) Then xMin = p.XValue
                    If Not (p.XValue <= xMax) Then xMax = p.XValue
                    If Not (y >= yMin) Then yMin = y
                    If Not (y <= yMax) Then yMax = y
                Next
            Next
            Dim fh As Integer = Font.Height
            Dim xTitleFont As Font = If(area.AxisX.TitleFont, Font)
            Dim yTitleFont As Font = If(area.AxisY.TitleFont, Font)
            Dim top As Integer = cell.Top + fh \ 2 + 2
            Dim bottom As Integer = cell.Bottom - fh - 4 - If(area.AxisX.Title <> "", xTitleFont.Height + 2, 0)
            Dim yLo, yHi, yStep, xLo, xHi, xStep As Double
            Scale(area.AxisY, yMin, yMax, (bottom - top) \ 30, yLo, yHi, yStep)
            Dim yTicks As List(Of Double) = Ticks(yLo, yHi, yStep)
            Dim labelW As Integer = 0
            For Each v As Double In yTicks
                labelW = Math.Max(labelW, CInt(g.MeasureString(Label(v, yStep), Font).Width))
            Next
            Dim left As Integer = cell.Left + labelW + 6 + If(area.AxisY.Title <> "", yTitleFont.Height + 4, 0)
            Dim plot As New Rectangle(left, top, Math.Max(1, cell.Right - 12 - left), Math.Max(1, bottom - top))
            Scale(area.AxisX, xMin, xMax, plot.Width \ 70, xLo, xHi, xStep)
            Dim xTicks As List(Of Double) = Ticks(xLo, xHi, xStep)
            Dim px = Function(v As Double) CSng(plot.Left + Math.Max(-100000.0, Math.Min(100000.0, (v - xLo) / (xHi - xLo) * plot.Width)))
            Dim py = Function(v As Double) CSng(plot.Bottom - Math.Max(-100000.0, Math.Min(100000.0, (v - yLo) / (yHi - yLo) * plot.Height)))

            Using grid As New Pen(Color.LightGray), axisPen As New Pen(Color.Black), b As New SolidBrush(ForeColor), sf As New StringFormat()
                sf.Alignment = StringAlignment.Center
                For Each v As Double In xTicks
                    g.DrawLine(grid, px(v), plot.Top, px(v), plot.Bottom)
                    g.DrawString(Label(v, xStep), Font, b, px(v), plot.Bottom + 2, sf)
                Next
                sf.Alignment = StringAlignment.Far
                For Each v As Double In yTicks
                    g.DrawLine(grid, plot.Left, py(v), plot.Right, py(v))
                    g.DrawString(Label(v, yStep), Font, b, plot.Left - 3, py(v) - fh / 2.0F, sf)
                Next
                g.DrawLine(axisPen, plot.Left, plot.Top, plot.Left, plot.Bottom)
                g.DrawLine(axisPen, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
                sf.Alignment = StringAlignment.Center
                If area.AxisX.Title <> "" Then g.DrawString(area.AxisX.Title, xTitleFont, b, plot.Left + plot.Width / 2.0F, plot.Bottom + fh + 3, sf)
                If area.AxisY.Title <> "" Then
                    Dim state As GraphicsState = g.Save()
                    g.TranslateTransform(cell.Left + 1, plot.Top + plot.Height / 2.0F)
                    g.RotateTransform(-90)
                    g.DrawString(area.AxisY.Title, yTitleFont, b, 0, 0, sf)
                    g.Restore(state)
                End If
            End Using

            Dim clip As GraphicsState = g.Save()
            g.SetClip(plot)
            For Each s As Charting.Series In list
                Using pen As New Pen(SeriesColor(s), 1)
                    Dim run As New List(Of PointF)
                    For Each p As DataPoint In s.Points
                        Dim y As Double = p.YValues(0)
                        If Double.IsNaN(p.XValue) OrElse Double.IsInfinity(p.XValue) OrElse Double.IsNaN(y) OrElse Double.IsInfinity(y) Then
                            If run.Count > 1 Then g.DrawLines(pen, run.ToArray())
                            run.Clear()
                        Else
                            run.Add(New PointF(px(p.XValue), py(y)))
                        End If
                    Next
                    If run.Count > 1 Then g.DrawLines(pen, run.ToArray())
                End Using
            Next
            g.Restore(clip)
        End Sub

        ''' <summary>
        ''' Axis range and step: Minimum/Maximum where set, else the data's range widened to whole
        ''' steps; Interval where set, else a 1, 2 or 5 step giving about count values.
        ''' </summary>
        Private Shared Sub Scale(axis As Axis, dataMin As Double, dataMax As Double, count As Integer, ByRef lo As Double, ByRef hi As Double, ByRef [step] As Double)
            lo = If(Double.IsNaN(axis.Minimum), dataMin, axis.Minimum)
            hi = If(Double.IsNaN(axis.Maximum), dataMax, axis.Maximum)
            If Double.IsNaN(lo) Then lo = If(Double.IsNaN(hi), 0, hi - 1)
            If Double.IsNaN(hi) Then hi = lo + 1
            If hi <= lo Then
                If Double.IsNaN(axis.Minimum) Then lo = hi - 1 Else hi = lo + 1
            End If
            [step] = axis.Interval
            If Not ([step] > 0) Then
                Dim raw As Double = (hi - lo) / Math.Max(2, count)
                Dim mag As Double = Math.Pow(10, Math.Floor(Math.Log10(raw)))
                [step] = If(raw <= mag, mag, If(raw <= 2 * mag, 2 * mag, If(raw <= 5 * mag, 5 * mag, 10 * mag)))
            End If
            If Double.IsNaN(axis.Minimum) Then lo = Math.Floor(lo / [step]) * [step]
            If Double.IsNaN(axis.Maximum) Then hi = Math.Ceiling(hi / [step]) * [step]
        End Sub

        Private Shared Function Ticks(lo As Double, hi As Double, [step] As Double) As List(Of Double)
            Dim values As New List(Of Double)
            Dim first As Double = Math.Ceiling(lo / [step] - 0.000000001) * [step]
            For k As Integer = 0 To 200
                Dim v As Double = first + k * [step]
                If v > hi + [step] * 0.000000001 Then Exit For
                values.Add(v)
            Next
            Return values
        End Function

        Private Shared Function Label(v As Double, [step] As Double) As String
            If Math.Abs(v) < [step] * 0.000000001 Then Return "0"
            Return Math.Round(v, Math.Max(0, Math.Min(15, 3 - CInt(Math.Floor(Math.Log10([step])))))).ToString()
        End Function
    End Class

End Namespace
