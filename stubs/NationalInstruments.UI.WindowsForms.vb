' Stand-in for National Instruments Measurement Studio (NationalInstruments.UI.WindowsForms: WaveformGraph,
' ScatterGraph, ComplexGraph, Led, NumericEdit): written from the program's calls; holds only the members
' the program uses. The graphs keep every plot's data and draw it plainly; the user drags cursors,
' zooms and pans with the mouse as InteractionMode and InteractionModeDefault allow.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports NationalInstruments.UI
Imports UIScale = NationalInstruments.UI.Scale

Namespace NationalInstruments.UI.WindowsForms

#Region "Graph base"
    ''' <summary>Common part of the graphs: caption, plot area, cursors, drawing and mouse events.</summary>
    Public MustInherit Class Graph
        Inherits Control
        Implements ISupportInitialize

        Private _caption As String = ""
        Private _captionFont As Font
        Private _plotAreaColor As Color = Color.Black
        Private ReadOnly _cursors As XYCursorCollection
        Private ReadOnly _fallbackX As New XAxis()
        Private ReadOnly _fallbackY As New YAxis()

        ''' <summary>Mouse pressed inside the plot area (client coordinates).</summary>
        Public Event PlotAreaMouseDown As MouseEventHandler
        ''' <summary>Mouse moved inside the plot area (client coordinates).</summary>
        Public Event PlotAreaMouseMove As MouseEventHandler

        Protected Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            _cursors = New XYCursorCollection(Me)
            _fallbackX.Owner = Me
            _fallbackY.Owner = Me
            Size = New Size(320, 240)
        End Sub

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                Invalidate()
            End Set
        End Property

        Public Property CaptionFont As Font
            Get
                Return If(_captionFont, Font)
            End Get
            Set(value As Font)
                _captionFont = value
                Invalidate()
            End Set
        End Property

        Public Property PlotAreaColor As Color
            Get
                Return _plotAreaColor
            End Get
            Set(value As Color)
                _plotAreaColor = value
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property Cursors As XYCursorCollection
            Get
                Return _cursors
            End Get
        End Property

        ''' <summary>Which mouse interactions are allowed; of these flags only DragCursor is consulted.</summary>
        Public Property InteractionMode As GraphInteractionModes = CType(255, GraphInteractionModes)

        ''' <summary>What a left drag in the plot area, away from a cursor, does: zoom or pan.</summary>
        Public Property InteractionModeDefault As GraphDefaultInteractionMode = GraphDefaultInteractionMode.ZoomXY

        ''' <summary>Empties every plot.</summary>
        Public Sub ClearData()
            For Each p As Plot In PlotList()
                p.ClearData()
            Next
        End Sub

        ''' <summary>
        ''' Position of a client point as fractions of the plot area: X 0 at the left edge and 1 at
        ''' the right, Y 0 at the bottom and 1 at the top (callers scale it onto the axis range).
        ''' </summary>
        Public Function PointToVirtual(point As Point) As PointF
            Dim a As Rectangle = PlotArea(ClientSize)
            Return New PointF(CSng((point.X - a.Left) / a.Width), CSng((a.Bottom - point.Y) / a.Height))
        End Function

        ''' <summary>The graph drawn into a new bitmap of the control's size.</summary>
        Public Function ToImage() As Image
            Dim bmp As New Bitmap(System.Math.Max(1, Width), System.Math.Max(1, Height))
            Using g As Graphics = Graphics.FromImage(bmp)
                Render(g, bmp.Size)
            End Using
            Return bmp
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        ' ---- what the subclasses hold ----
        Friend MustOverride Function PlotList() As List(Of Plot)
        Friend MustOverride Function XScaleList() As List(Of UIScale)
        Friend MustOverride Function YScaleList() As List(Of UIScale)

        Friend Function FirstPlot() As Plot
            Dim l As List(Of Plot) = PlotList()
            Return If(l.Count > 0, l(0), Nothing)
        End Function

        ''' <summary>The plot's X axis when it is one of this graph's, else the first X axis.</summary>
        Friend Function XScaleOf(p As Plot) As UIScale
            Return Resolve(If(p Is Nothing, Nothing, p.OwnXScale()), XScaleList(), _fallbackX)
        End Function

        Friend Function YScaleOf(p As Plot) As UIScale
            Return Resolve(If(p Is Nothing, Nothing, p.OwnYScale()), YScaleList(), _fallbackY)
        End Function

        Private Shared Function Resolve(s As UIScale, l As List(Of UIScale), fallback As UIScale) As UIScale
            If s IsNot Nothing AndAlso l.Contains(s) Then Return s
            Return If(l.Count > 0, l(0), fallback)
        End Function

        ''' <summary>Extent of the visible plots drawn against scale s; False when there is no data.</summary>
        Friend Function DataExtent(s As UIScale, ByRef mn As Double, ByRef mx As Double) As Boolean
            Dim found As Boolean = False
            For Each p As Plot In PlotList()
                If Not p.Visible Then Continue For
                If If(s.IsX, XScaleOf(p), YScaleOf(p)) IsNot s Then Continue For
                Dim a, b As Double
                If Not p.GetBounds(s.IsX, a, b) Then Continue For
                If Not found OrElse a < mn Then mn = a
                If Not found OrElse b > mx Then mx = b
                found = True
            Next
            Return found
        End Function

        Friend Overridable Sub NotifyDataChanged(p As Plot)
            For Each c As XYCursor In _cursors
                If c.SnapPlot() Is p Then c.Resnap()
            Next
            Invalidate()
        End Sub

        Friend Sub NotifyItemsChanged(item As ControlEntity)
            Invalidate()
        End Sub

        ''' <summary>Arrow keys reach KeyDown (the forms move cursors with them).</summary>
        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Left, Keys.Right, Keys.Up, Keys.Down
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        ' ---- mouse: cursor dragging, zoom and pan ----
        ' A left press on a cursor line grabs that cursor when InteractionMode allows DragCursor;
        ' elsewhere in the plot area it starts what InteractionModeDefault names: a zoom box (the
        ' axes take the box's range when the button is released) or a pan (the axes follow the
        ' pointer). Either way the axes become Fixed, so Range reads back what is shown.
        Private Enum DragKind
            None
            Cursor
            Zoom
            Pan
        End Enum

        Private _drag As DragKind = DragKind.None
        Private _dragCursor As XYCursor
        Private _dragStart As Point
        Private _dragNow As Point
        Private ReadOnly _panFrom As New Dictionary(Of UIScale, Range)
        Private _hoverPointer As Boolean

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If CanFocus Then Focus()
            Dim area As Rectangle = PlotArea(ClientSize)
            If e.Button = MouseButtons.Left AndAlso area.Contains(e.Location) Then
                _dragStart = e.Location
                _dragNow = e.Location
                _dragCursor = CursorAt(e.Location, area)
                If _dragCursor IsNot Nothing Then
                    _drag = DragKind.Cursor
                Else
                    Select Case InteractionModeDefault
                        Case GraphDefaultInteractionMode.ZoomX, GraphDefaultInteractionMode.ZoomY, GraphDefaultInteractionMode.ZoomXY
                            _drag = DragKind.Zoom
                        Case GraphDefaultInteractionMode.PanX, GraphDefaultInteractionMode.PanY, GraphDefaultInteractionMode.PanXY
                            _drag = DragKind.Pan
                            _panFrom.Clear()
                            For Each s As UIScale In XScaleList()
                                _panFrom(s) = s.Range
                            Next
                            For Each s As UIScale In YScaleList()
                                _panFrom(s) = s.Range
                            Next
                    End Select
                End If
            End If
            If area.Contains(e.Location) Then OnPlotAreaMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim area As Rectangle = PlotArea(ClientSize)
            Select Case _drag
                Case DragKind.Cursor
                    Dim pt As New Point(System.Math.Max(area.Left, System.Math.Min(area.Right, e.X)), System.Math.Max(area.Top, System.Math.Min(area.Bottom, e.Y)))
                    Dim p As Plot = _dragCursor.SnapPlot()
                    Dim sx As UIScale = XScaleOf(p), sy As UIScale = YScaleOf(p)
                    _dragCursor.MoveTo(sx.ValueAt((pt.X - area.Left) / area.Width, sx.Range), sy.ValueAt((area.Bottom - pt.Y) / area.Height, sy.Range))
                Case DragKind.Zoom
                    _dragNow = e.Location
                    Invalidate()
                Case DragKind.Pan
                    Dim mode As GraphDefaultInteractionMode = InteractionModeDefault
                    Dim fx As Double = (e.X - _dragStart.X) / area.Width, fy As Double = (_dragStart.Y - e.Y) / area.Height
                    For Each kv As KeyValuePair(Of UIScale, Range) In _panFrom
                        Dim s As UIScale = kv.Key
                        If s.IsX AndAlso mode = GraphDefaultInteractionMode.PanY Then Continue For
                        If Not s.IsX AndAlso mode = GraphDefaultInteractionMode.PanX Then Continue For
                        Dim f As Double = If(s.IsX, fx, fy)
                        s.Range = New Range(s.ValueAt(-f, kv.Value), s.ValueAt(1 - f, kv.Value))
                    Next
                Case Else
                    ShowHoverPointer(area.Contains(e.Location) AndAlso CursorAt(e.Location, area) IsNot Nothing)
            End Select
            If area.Contains(e.Location) Then OnPlotAreaMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If e.Button <> MouseButtons.Left Then Exit Sub
            If _drag = DragKind.Zoom Then
                _dragNow = e.Location
                Dim area As Rectangle = PlotArea(ClientSize)
                Dim box As Rectangle = ZoomBox(area)
                Dim mode As GraphDefaultInteractionMode = InteractionModeDefault
                If mode <> GraphDefaultInteractionMode.ZoomY AndAlso box.Width >= 3 Then
                    For Each s As UIScale In XScaleList()
                        Dim r As Range = s.Range
                        s.Range = New Range(s.ValueAt((box.Left - area.Left) / area.Width, r), s.ValueAt((box.Right - area.Left) / area.Width, r))
                    Next
                End If
                If mode <> GraphDefaultInteractionMode.ZoomX AndAlso box.Height >= 3 Then
                    For Each s As UIScale In YScaleList()
                        Dim r As Range = s.Range
                        s.Range = New Range(s.ValueAt((area.Bottom - box.Bottom) / area.Height, r), s.ValueAt((area.Bottom - box.Top) / area.Height, r))
                    Next
                End If
            End If
            _drag = DragKind.None
            _dragCursor = Nothing
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            MyBase.OnMouseLeave(e)
            If _drag = DragKind.None Then ShowHoverPointer(False)
        End Sub

        ''' <summary>The draggable cursor whose line passes within 4 pixels of pt, nearest first.</summary>
        Private Function CursorAt(pt As Point, area As Rectangle) As XYCursor
            If (InteractionMode And GraphInteractionModes.DragCursor) = 0 Then Return Nothing
            Dim best As XYCursor = Nothing, bd As Single = 4.5F
            For Each c As XYCursor In _cursors
                If Not c.Visible Then Continue For
                Dim p As Plot = c.SnapPlot()
                Dim sx As UIScale = XScaleOf(p), sy As UIScale = YScaleOf(p)
                Dim d As Single = System.Math.Abs(PixelX(sx, sx.Range, c.XPosition, area) - pt.X)
                If c.HorizontalCrosshairMode <> CursorCrosshairMode.None Then d = System.Math.Min(d, System.Math.Abs(PixelY(sy, sy.Range, c.YPosition, area) - pt.Y))
                If d <= bd Then bd = d : best = c
            Next
            Return best
        End Function

        ''' <summary>The pointer becomes a two-way arrow over a cursor that can be dragged.</summary>
        Private Sub ShowHoverPointer(onCursor As Boolean)
            If onCursor = _hoverPointer Then Exit Sub
            _hoverPointer = onCursor
            Cursor = If(onCursor, System.Windows.Forms.Cursors.SizeWE, System.Windows.Forms.Cursors.Default)
        End Sub

        ''' <summary>The zoom box between press and pointer, full height for ZoomX and full width for ZoomY.</summary>
        Private Function ZoomBox(area As Rectangle) As Rectangle
            Dim l As Integer = System.Math.Max(area.Left, System.Math.Min(_dragStart.X, _dragNow.X))
            Dim r As Integer = System.Math.Min(area.Right, System.Math.Max(_dragStart.X, _dragNow.X))
            Dim t As Integer = System.Math.Max(area.Top, System.Math.Min(_dragStart.Y, _dragNow.Y))
            Dim b As Integer = System.Math.Min(area.Bottom, System.Math.Max(_dragStart.Y, _dragNow.Y))
            If InteractionModeDefault = GraphDefaultInteractionMode.ZoomX Then t = area.Top : b = area.Bottom
            If InteractionModeDefault = GraphDefaultInteractionMode.ZoomY Then l = area.Left : r = area.Right
            Return Rectangle.FromLTRB(l, t, System.Math.Max(l, r), System.Math.Max(t, b))
        End Function

        Protected Overridable Sub OnPlotAreaMouseDown(e As MouseEventArgs)
            RaiseEvent PlotAreaMouseDown(Me, e)
        End Sub

        Protected Overridable Sub OnPlotAreaMouseMove(e As MouseEventArgs)
            RaiseEvent PlotAreaMouseMove(Me, e)
        End Sub

        ' ---- layout and drawing ----
        Private Function MainX() As UIScale
            Dim l As List(Of UIScale) = XScaleList()
            Return If(l.Count > 0, l(0), _fallbackX)
        End Function

        ''' <summary>The Y axis labelled on the left and the one labelled on the right (or Nothing).</summary>
        Private Sub SideScales(ByRef leftScale As UIScale, ByRef rightScale As UIScale)
            Dim l As List(Of UIScale) = YScaleList()
            leftScale = Nothing : rightScale = Nothing
            For Each s As UIScale In l
                Dim pos As YAxisPosition = If(TypeOf s Is YAxis, DirectCast(s, YAxis).Position, YAxisPosition.Left)
                If leftScale Is Nothing AndAlso pos <> YAxisPosition.Right Then leftScale = s
                If rightScale Is Nothing AndAlso pos <> YAxisPosition.Left Then rightScale = s
            Next
            If leftScale Is Nothing AndAlso rightScale Is Nothing Then leftScale = If(l.Count > 0, l(0), _fallbackY)
        End Sub

        Private Shared Function CaptionOf(s As UIScale) As String
            Dim a As Axis = TryCast(s, Axis)
            Return If(a Is Nothing, "", a.Caption)
        End Function

        Private Function AxisFont(s As UIScale) As Font
            Dim a As Axis = TryCast(s, Axis)
            Return If(a Is Nothing OrElse a.CaptionFont Is Nothing, Font, a.CaptionFont)
        End Function

        ''' <summary>The rectangle, in client coordinates, where the data is drawn.</summary>
        Friend Function PlotArea(sz As Size) As Rectangle
            Dim fh As Integer = Font.Height
            Dim ls As UIScale = Nothing, rs As UIScale = Nothing
            SideScales(ls, rs)
            Dim top As Integer = 8 + If(_caption <> "", CaptionFont.Height + 4, 0)
            Dim bottom As Integer = 8 + fh + If(CaptionOf(MainX()) <> "", AxisFont(MainX()).Height + 4, 0)
            Dim left As Integer = 10 + If(ls Is Nothing, 0, 46 + If(CaptionOf(ls) <> "", AxisFont(ls).Height + 4, 0))
            Dim right As Integer = 14 + If(rs Is Nothing, 0, 46 + If(CaptionOf(rs) <> "", AxisFont(rs).Height + 4, 0))
            Return New Rectangle(left, top, System.Math.Max(1, sz.Width - left - right), System.Math.Max(1, sz.Height - top - bottom))
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Render(e.Graphics, ClientSize)
        End Sub

        Friend Sub Render(g As Graphics, sz As Size)
            g.Clear(If(BackColor.A = 255, BackColor, SystemColors.Control))
            Dim area As Rectangle = PlotArea(sz)
            Using b As New SolidBrush(ForeColor), sf As New StringFormat()
                sf.Alignment = StringAlignment.Center
                If _caption <> "" Then g.DrawString(_caption, CaptionFont, b, New RectangleF(0, 4, sz.Width, CaptionFont.Height + 2), sf)
            End Using
            Using b As New SolidBrush(_plotAreaColor)
                g.FillRectangle(b, area)
            End Using
            Dim ls As UIScale = Nothing, rs As UIScale = Nothing
            SideScales(ls, rs)
            Dim state As GraphicsState = g.Save()
            g.SetClip(area)
            For Each s As UIScale In XScaleList()
                DrawGrid(g, s, area)
            Next
            For Each s As UIScale In YScaleList()
                DrawGrid(g, s, area)
            Next
            For Each p As Plot In PlotList()
                If p.Visible Then DrawPlot(g, p, area)
            Next
            For Each c As XYCursor In _cursors
                If c.Visible Then DrawCursor(g, c, area)
            Next
            If _drag = DragKind.Zoom Then
                Using pen As New Pen(Color.Gray)
                    pen.DashStyle = DashStyle.Dash
                    g.DrawRectangle(pen, ZoomBox(area))
                End Using
            End If
            g.Restore(state)
            g.DrawRectangle(Pens.Gray, area)
            DrawScaleLabels(g, MainX(), area, 0)
            If ls IsNot Nothing Then DrawScaleLabels(g, ls, area, -1)
            If rs IsNot Nothing Then DrawScaleLabels(g, rs, area, 1)
        End Sub

        Private Shared Function Clamp(v As Double) As Single
            If Double.IsNaN(v) Then Return Single.NaN
            Return CSng(System.Math.Max(-100000.0, System.Math.Min(100000.0, v)))
        End Function

        Friend Shared Function PixelX(s As UIScale, r As Range, v As Double, area As Rectangle) As Single
            Return Clamp(area.Left + s.Fraction(v, r) * area.Width)
        End Function

        Friend Shared Function PixelY(s As UIScale, r As Range, v As Double, area As Rectangle) As Single
            Return Clamp(area.Bottom - s.Fraction(v, r) * area.Height)
        End Function

        ''' <summary>Division values of s within r: major ones, or the minor ones between them.</summary>
        Private Shared Function Divisions(s As UIScale, r As Range, pixels As Integer, major As Boolean, ByRef stepValue As Double) As List(Of Double)
            Dim res As New List(Of Double)
            Dim lo As Double = System.Math.Min(r.Minimum, r.Maximum), hi As Double = System.Math.Max(r.Minimum, r.Maximum)
            If Double.IsNaN(lo) OrElse Double.IsInfinity(lo) OrElse Double.IsInfinity(hi) OrElse hi <= lo Then Return res
            If s.ScaleType = ScaleType.Logarithmic AndAlso hi > 0 Then
                If lo <= 0 Then lo = hi / 1000000.0
                stepValue = 1
                For e As Integer = CInt(System.Math.Floor(System.Math.Log10(lo))) To CInt(System.Math.Ceiling(System.Math.Log10(hi)))
                    For k As Integer = If(major, 1, 2) To If(major, 1, 9)
                        Dim v As Double = k * System.Math.Pow(10, e)
                        If v >= lo AndAlso v <= hi Then res.Add(v)
                    Next
                Next
                Return res
            End If
            Dim span As Double = hi - lo
            Dim majorStep As Double = s.MajorDivisions.Interval
            If Not (majorStep > 0) OrElse span / majorStep > 500 Then majorStep = UIScale.NiceStep(span / System.Math.Max(2, pixels / 60.0))
            stepValue = majorStep
            If Not major Then
                stepValue = s.MinorDivisions.Interval
                If Not (stepValue > 0) OrElse span / stepValue > 1000 Then stepValue = majorStep / 5
            End If
            Dim v0 As Double = System.Math.Ceiling(lo / stepValue - 0.000000001) * stepValue
            For i As Integer = 0 To 1000
                Dim v As Double = v0 + i * stepValue
                If v > hi + stepValue * 0.000000001 Then Exit For
                res.Add(v)
            Next
            Return res
        End Function

        Private Sub DrawGrid(g As Graphics, s As UIScale, area As Rectangle)
            Dim r As Range = s.Range
            For Each major As Boolean In New Boolean() {False, True}
                Dim d As ScaleDivisions = If(major, s.MajorDivisions, s.MinorDivisions)
                If Not d.GridVisible Then Continue For
                Dim st As Double
                Using pen As New Pen(d.GridColor)
                    If Not major Then pen.DashStyle = DashStyle.Dot
                    For Each v As Double In Divisions(s, r, If(s.IsX, area.Width, area.Height), major, st)
                        If s.IsX Then
                            Dim x As Single = PixelX(s, r, v, area)
                            g.DrawLine(pen, x, area.Top, x, area.Bottom)
                        Else
                            Dim y As Single = PixelY(s, r, v, area)
                            g.DrawLine(pen, area.Left, y, area.Right, y)
                        End If
                    Next
                End Using
            Next
        End Sub

        Private Sub DrawPlot(g As Graphics, p As Plot, area As Rectangle)
            Dim sx As UIScale = XScaleOf(p), sy As UIScale = YScaleOf(p)
            Dim rx As Range = sx.Range, ry As Range = sy.Range
            Dim n As Integer = p.PointCount
            If n = 0 Then Exit Sub
            Using pen As New Pen(p.LineColor)
                Dim line As New Polyline(g, pen)
                For i As Integer = 0 To n - 1
                    line.Add(PixelX(sx, rx, p.XAt(i), area), PixelY(sy, ry, p.YAt(i), area))
                Next
                line.Finish()
            End Using
            Dim sp As ScatterPlot = TryCast(p, ScatterPlot)
            If sp IsNot Nothing AndAlso sp.PointSize.Width > 0 AndAlso n <= 20000 Then
                Dim w As Integer = sp.PointSize.Width, h As Integer = System.Math.Max(1, sp.PointSize.Height)
                Using b As New SolidBrush(sp.PointColor)
                    For i As Integer = 0 To n - 1
                        Dim x As Single = PixelX(sx, rx, p.XAt(i), area), y As Single = PixelY(sy, ry, p.YAt(i), area)
                        If Not Single.IsNaN(x) AndAlso Not Single.IsNaN(y) Then g.FillEllipse(b, x - w / 2.0F, y - h / 2.0F, w, h)
                    Next
                End Using
            End If
        End Sub

        Private Sub DrawCursor(g As Graphics, c As XYCursor, area As Rectangle)
            Dim p As Plot = c.SnapPlot()
            Dim sx As UIScale = XScaleOf(p), sy As UIScale = YScaleOf(p)
            Dim x As Single = PixelX(sx, sx.Range, c.XPosition, area)
            Dim y As Single = PixelY(sy, sy.Range, c.YPosition, area)
            Using pen As New Pen(c.Color)
                If Not Single.IsNaN(x) Then g.DrawLine(pen, x, area.Top, x, area.Bottom)
                If c.HorizontalCrosshairMode <> CursorCrosshairMode.None AndAlso Not Single.IsNaN(y) Then g.DrawLine(pen, area.Left, y, area.Right, y)
                ' A snapping cursor marks the point it sits on.
                If c.SnapMode <> CursorSnapMode.Floating AndAlso Not Single.IsNaN(x) AndAlso Not Single.IsNaN(y) Then g.DrawRectangle(pen, x - 3, y - 3, 6, 6)
            End Using
            If c.LabelVisible AndAlso Not Single.IsNaN(x) Then
                Using b As New SolidBrush(c.Color)
                    Dim ty As Single = If(Single.IsNaN(y), area.Top + 2, System.Math.Max(area.Top + 2, y - Font.Height - 2))
                    g.DrawString(c.XPosition.ToString("G6") & ", " & c.YPosition.ToString("G6"), Font, b, x + 3, ty)
                End Using
            End If
        End Sub

        ''' <summary>Tick marks, values and caption of one scale: side 0 = below, -1 = left, 1 = right.</summary>
        Private Sub DrawScaleLabels(g As Graphics, s As UIScale, area As Rectangle, side As Integer)
            Dim r As Range = s.Range
            Dim st As Double
            Dim values As List(Of Double) = Divisions(s, r, If(side = 0, area.Width, area.Height), True, st)
            Dim decimals As Integer = If(st > 0, System.Math.Max(0, System.Math.Min(10, CInt(-System.Math.Floor(System.Math.Log10(st))))), 3)
            Using b As New SolidBrush(ForeColor), pen As New Pen(ForeColor), sf As New StringFormat()
                For Each v As Double In values
                    If System.Math.Abs(v) < st * 0.000000001 Then v = 0
                    Dim text As String = If(s.ScaleType = ScaleType.Logarithmic OrElse System.Math.Abs(v) >= 10000000.0, v.ToString("G4"), v.ToString("F" & decimals))
                    If side = 0 Then
                        Dim x As Single = PixelX(s, r, v, area)
                        If s.MajorDivisions.TickVisible Then g.DrawLine(pen, x, area.Bottom, x, area.Bottom + 3)
                        sf.Alignment = StringAlignment.Center
                        g.DrawString(text, Font, b, x, area.Bottom + 3, sf)
                    Else
                        Dim y As Single = PixelY(s, r, v, area) - Font.Height / 2.0F
                        Dim x As Single = If(side < 0, area.Left, area.Right)
                        If s.MajorDivisions.TickVisible Then g.DrawLine(pen, x, y + Font.Height / 2.0F, x + 3 * side, y + Font.Height / 2.0F)
                        sf.Alignment = If(side < 0, StringAlignment.Far, StringAlignment.Near)
                        g.DrawString(text, Font, b, x + 4 * side, y, sf)
                    End If
                Next
                Dim cap As String = CaptionOf(s)
                If cap = "" Then Exit Sub
                Dim f As Font = AxisFont(s)
                sf.Alignment = StringAlignment.Center
                If side = 0 Then
                    g.DrawString(cap, f, b, area.Left + area.Width / 2.0F, area.Bottom + Font.Height + 4, sf)
                    Exit Sub
                End If
                Dim orient As VerticalCaptionOrientation = VerticalCaptionOrientation.BottomToTop
                If TypeOf s Is YAxis Then orient = DirectCast(s, YAxis).LeftCaptionOrientation
                If TypeOf s Is ComplexYAxis Then orient = DirectCast(s, ComplexYAxis).LeftCaptionOrientation
                Dim cx As Single = If(side < 0, area.Left - 50 - f.Height / 2.0F, area.Right + 50 + f.Height / 2.0F)
                Dim cy As Single = area.Top + area.Height / 2.0F
                Dim state As GraphicsState = g.Save()
                g.TranslateTransform(cx, cy)
                If orient = VerticalCaptionOrientation.BottomToTop Then g.RotateTransform(-90)
                If orient = VerticalCaptionOrientation.Clockwise Then g.RotateTransform(90)
                sf.LineAlignment = StringAlignment.Center
                g.DrawString(cap, f, b, 0, 0, sf)
                g.Restore(state)
            End Using
        End Sub

        ''' <summary>
        ''' Draws a polyline, merging runs of points that fall in one pixel column into their first,
        ''' lowest, highest and last point, and breaking the line at NaN points.
        ''' </summary>
        Private Class Polyline
            Private ReadOnly _g As Graphics
            Private ReadOnly _pen As Pen
            Private ReadOnly _pts As New List(Of PointF)
            Private _col As Integer
            Private _run As Integer
            Private _first, _last As PointF
            Private _minY, _maxY As Single

            Friend Sub New(g As Graphics, pen As Pen)
                _g = g
                _pen = pen
            End Sub

            Friend Sub Add(x As Single, y As Single)
                If Single.IsNaN(x) OrElse Single.IsNaN(y) Then
                    Finish()
                    Exit Sub
                End If
                Dim c As Integer = CInt(System.Math.Floor(x))
                If _run > 0 AndAlso c = _col Then
                    _run += 1
                    _last = New PointF(x, y)
                    _minY = System.Math.Min(_minY, y)
                    _maxY = System.Math.Max(_maxY, y)
                Else
                    FlushRun()
                    _col = c : _run = 1
                    _first = New PointF(x, y) : _last = _first
                    _minY = y : _maxY = y
                End If
            End Sub

            Private Sub FlushRun()
                If _run = 0 Then Exit Sub
                _pts.Add(_first)
                If _run > 2 Then
                    _pts.Add(New PointF(_first.X, _minY))
                    _pts.Add(New PointF(_first.X, _maxY))
                End If
                If _run > 1 Then _pts.Add(_last)
                _run = 0
            End Sub

            Friend Sub Finish()
                FlushRun()
                If _pts.Count >= 2 Then
                    _g.DrawLines(_pen, _pts.ToArray())
                ElseIf _pts.Count = 1 Then
                    Using b As New SolidBrush(_pen.Color)
                        _g.FillRectangle(b, _pts(0).X - 1, _pts(0).Y - 1, 3, 3)
                    End Using
                End If
                _pts.Clear()
            End Sub
        End Class
    End Class

    ''' <summary>Graph with X and Y axes whose plots raise PlotDataChanged when their data changes.</summary>
    Public MustInherit Class XYGraph
        Inherits Graph
        Private ReadOnly _xAxes As XAxisCollection
        Private ReadOnly _yAxes As YAxisCollection

        Public Event PlotDataChanged(sender As Object, e As XYPlotDataChangedEventArgs)

        Protected Sub New()
            _xAxes = New XAxisCollection(Me)
            _yAxes = New YAxisCollection(Me)
        End Sub

        Public ReadOnly Property XAxes As XAxisCollection
            Get
                Return _xAxes
            End Get
        End Property

        Public ReadOnly Property YAxes As YAxisCollection
            Get
                Return _yAxes
            End Get
        End Property

        Friend Overrides Function XScaleList() As List(Of UIScale)
            Return New List(Of UIScale)(_xAxes)
        End Function

        Friend Overrides Function YScaleList() As List(Of UIScale)
            Return New List(Of UIScale)(_yAxes)
        End Function

        Friend Overrides Sub NotifyDataChanged(p As Plot)
            MyBase.NotifyDataChanged(p)
            RaiseEvent PlotDataChanged(Me, New XYPlotDataChangedEventArgs())
        End Sub
    End Class
#End Region

#Region "Graphs"
    Public Class WaveformGraph
        Inherits XYGraph
        Private ReadOnly _plots As WaveformPlotCollection

        Public Sub New()
            _plots = New WaveformPlotCollection(Me)
        End Sub

        Public ReadOnly Property Plots As WaveformPlotCollection
            Get
                Return _plots
            End Get
        End Property

        Friend Overrides Function PlotList() As List(Of Plot)
            Return New List(Of Plot)(_plots)
        End Function

        ''' <summary>Row r of yData goes to plot r, at x = 0, 1, 2, ...</summary>
        Public Sub PlotYMultiple(yData As Double(,))
            PlotYMultiple(yData, DataOrientation.DataInRows, 0, 1)
        End Sub

        ''' <summary>
        ''' Row r of yData goes to plot r (plots are added when there are too few; plots past the last
        ''' row are emptied), at x = start + k·increment.
        ''' </summary>
        Public Sub PlotYMultiple(yData As Double(,), orientation As DataOrientation, start As Double, increment As Double)
            ' The orientation argument is ignored here, so rows always become plots. In the
            ' library, DataOrientation.DataInColumns makes each column a plot instead.
            Dim rows As Integer = If(yData Is Nothing, 0, yData.GetLength(0))
            Dim cols As Integer = If(yData Is Nothing, 0, yData.GetLength(1))
            For r As Integer = 0 To rows - 1
                If r >= _plots.Count Then _plots.Add(New WaveformPlot())
                Dim y(cols - 1) As Double
                For c As Integer = 0 To cols - 1
                    y(c) = yData(r, c)
                Next
                _plots(r).SetData(y, start, increment)
            Next
            For r As Integer = rows To _plots.Count - 1
                _plots(r).ClearData()
            Next
        End Sub
    End Class

    Public Class ScatterGraph
        Inherits XYGraph
        Private ReadOnly _plots As ScatterPlotCollection

        Public Sub New()
            _plots = New ScatterPlotCollection(Me)
        End Sub

        Public ReadOnly Property Plots As ScatterPlotCollection
            Get
                Return _plots
            End Get
        End Property

        Friend Overrides Function PlotList() As List(Of Plot)
            Return New List(Of Plot)(_plots)
        End Function

        Private Function FirstOrNew() As ScatterPlot
            If _plots.Count = 0 Then _plots.Add(New ScatterPlot())
            Return _plots(0)
        End Function

        ''' <summary>Plots the pairs on the first plot.</summary>
        Public Sub PlotXY(xData As Double(), yData As Double())
            FirstOrNew().PlotXY(xData, yData)
        End Sub

        ''' <summary>Makes the first plot the single point (x, y).</summary>
        Public Sub PlotXY(x As Double, y As Double)
            FirstOrNew().PlotXY(New Double() {x}, New Double() {y})
        End Sub

        ''' <summary>Adds the point (x, y) to the first plot.</summary>
        Public Sub PlotXYAppend(x As Double, y As Double)
            FirstOrNew().AppendPoint(x, y)
        End Sub
    End Class

    Public Class ComplexGraph
        Inherits Graph
        Private ReadOnly _plots As ComplexPlotCollection
        Private ReadOnly _xAxes As ComplexXAxisCollection
        Private ReadOnly _yAxes As ComplexYAxisCollection

        Public Sub New()
            _plots = New ComplexPlotCollection(Me)
            _xAxes = New ComplexXAxisCollection(Me)
            _yAxes = New ComplexYAxisCollection(Me)
        End Sub

        Public ReadOnly Property Plots As ComplexPlotCollection
            Get
                Return _plots
            End Get
        End Property

        Public ReadOnly Property XAxes As ComplexXAxisCollection
            Get
                Return _xAxes
            End Get
        End Property

        Public ReadOnly Property YAxes As ComplexYAxisCollection
            Get
                Return _yAxes
            End Get
        End Property

        Friend Overrides Function PlotList() As List(Of Plot)
            Return New List(Of Plot)(_plots)
        End Function

        Friend Overrides Function XScaleList() As List(Of UIScale)
            Return New List(Of UIScale)(_xAxes)
        End Function

        Friend Overrides Function YScaleList() As List(Of UIScale)
            Return New List(Of UIScale)(_yAxes)
        End Function

        Private Function FirstOrNew() As ComplexPlot
            If _plots.Count = 0 Then _plots.Add(New ComplexPlot())
            Return _plots(0)
        End Function

        ''' <summary>Plots data on the first plot (Real along X, Imaginary along Y).</summary>
        Public Sub PlotComplex(data As ComplexDouble())
            FirstOrNew().PlotComplex(data)
        End Sub

        ''' <summary>Adds data after the first plot's points.</summary>
        Public Sub PlotComplexAppend(data As ComplexDouble())
            FirstOrNew().AppendComplex(data)
        End Sub
    End Class
#End Region

#Region "Led"
    ''' <summary>A two-state control: Value, StateChanged, and clicking in the Switch modes.</summary>
    Public MustInherit Class [Boolean]
        Inherits Control
        Implements ISupportInitialize
        Private _value As Boolean
        Private _heldDown As Boolean
        Private _initializing As Boolean

        Public Event StateChanged(sender As Object, e As ActionEventArgs)

        Protected Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public Property Value As Boolean
            Get
                Return _value
            End Get
            Set(value As Boolean)
                If value = _value Then Exit Property
                _value = value
                Invalidate()
                If Not _initializing Then RaiseEvent StateChanged(Me, New ActionEventArgs())
            End Set
        End Property

        Public Property InteractionMode As BooleanInteractionMode = BooleanInteractionMode.DisplayOnly

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            ' Clicking changes Value only in the SwitchUntilReleased and SwitchWhenReleased modes.
            ' A press in SwitchWhenPressed mode does nothing in this stub, whereas the library's
            ' control toggles on the press.
            If e.Button = MouseButtons.Left AndAlso _interactionMode = BooleanInteractionMode.SwitchUntilReleased Then
                Value = Not Value
                _heldDown = True
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If e.Button <> MouseButtons.Left Then Exit Sub
            If _heldDown Then
                _heldDown = False
                Value = Not Value
            ElseIf _interactionMode = BooleanInteractionMode.SwitchWhenReleased AndAlso ClientRectangle.Contains(e.Location) Then
                Value = Not Value
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
        End Sub
    End Class

    ''' <summary>A round lamp, lit while Value is True.</summary>
    Public Class Led
        Inherits [Boolean]
        Private _ledStyle As LedStyle = LedStyle.Round3D

        Public Sub New()
            Size = New Size(32, 32)
        End Sub

        Public Property LedStyle As LedStyle
            Get
                Return _ledStyle
            End Get
            Set(value As LedStyle)
                _ledStyle = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            ' LedStyle is stored but not used for drawing, so this stub always paints a round
            ' lamp. The library's Led draws a square lamp for the square styles.
            Dim d As Integer = System.Math.Min(ClientSize.Width, ClientSize.Height) - 4
            If d < 2 Then Exit Sub
            Dim r As New Rectangle((ClientSize.Width - d) \ 2, (ClientSize.Height - d) \ 2, d, d)
            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            ' The lit and unlit colours are fixed here. The library's Led takes them from its
            ' OnColor and OffColor properties.
            Using b As New SolidBrush(If(Value, Color.Lime, Color.FromArgb(0, 64, 0)))
                e.Graphics.FillEllipse(b, r)
            End Using
            Using b As New SolidBrush(Color.FromArgb(If(Value, 150, 60), Color.White))
                e.Graphics.FillEllipse(b, r.X + d \ 5, r.Y + d \ 6, d \ 3, d \ 4)
            End Using
            Using pen As New Pen(Color.DimGray, 2)
                e.Graphics.DrawEllipse(pen, r)
            End Using
        End Sub
    End Class
#End Region

#Region "NumericEdit"
    ''' <summary>
    ''' A number box: shows Value through FormatMode; typed text is taken on Enter or on leaving the
    ''' box (the leading number is read, the unit text is ignored); up/down buttons, arrow keys and
    ''' dragging the mouse up or down over the box (one step per 4 pixels) step by 1 when
    ''' InteractionMode names them (ArrowKeys, Buttons, DragMouse). Typing is always possible.
    ''' </summary>
    Public Class NumericEdit
        Inherits Control
        Implements ISupportInitialize
        Private ReadOnly _box As New TextBox()
        Private ReadOnly _up As New Button()
        Private ReadOnly _down As New Button()
        Private _value As Double
        Private _formatMode As NumericFormatMode
        Private _range As New Range(Double.NegativeInfinity, Double.PositiveInfinity)
        Private _interactionMode As NumericEditInteractionModes = NumericEditInteractionModes.ArrowKeys Or NumericEditInteractionModes.Buttons Or NumericEditInteractionModes.EditControl
        Private _upDownAlign As LeftRightAlignment = LeftRightAlignment.Right
        Private _initializing As Boolean
        Private _dragY As Integer = -1
        Private _dragValue As Double
        Private Shared ReadOnly NumberStart As New Regex("^\s*[-+]?(\d+\.?\d*|\.\d+)([eE][-+]?\d+)?")

        Public Event ValueChanged As EventHandler
        Public Event AfterChangeValue(sender As Object, e As AfterChangeNumericValueEventArgs)

        Public Sub New()
            For Each b As Button In New Button() {_up, _down}
                b.TabStop = False
                b.FlatStyle = FlatStyle.System
                b.Font = New Font(FontFamily.GenericSansSerif, 5.0F)
            Next
            _up.Text = "+"
            _down.Text = "-"
            AddHandler _up.Click, Sub(s, e) StepValue(1)
            AddHandler _down.Click, Sub(s, e) StepValue(-1)
            AddHandler _box.KeyDown, AddressOf BoxKeyDown
            AddHandler _box.Leave, Sub(s, e) Commit()
            AddHandler _box.MouseDown, AddressOf BoxMouseDown
            AddHandler _box.MouseMove, AddressOf BoxMouseMove
            AddHandler _box.MouseUp, Sub(s, e) _dragY = -1
            Controls.Add(_box)
            Controls.Add(_up)
            Controls.Add(_down)
            Size = New Size(100, 21)
            ShowValue()
        End Sub

        Public Property Value As Double
            Get
                Return _value
            End Get
            Set(value As Double)
                If _outOfRangeMode = NumericOutOfRangeMode.CoerceToRange Then
                    value = System.Math.Max(_range.Minimum, System.Math.Min(_range.Maximum, value))
                End If
                Dim changed As Boolean = value <> _value
                _value = value
                ShowValue()
                If changed AndAlso Not _initializing Then
                    RaiseEvent ValueChanged(Me, EventArgs.Empty)
                    RaiseEvent AfterChangeValue(Me, New AfterChangeNumericValueEventArgs())
                End If
            End Set
        End Property

        Public Property FormatMode As NumericFormatMode
            Get
                Return _formatMode
            End Get
            Set(value As NumericFormatMode)
                _formatMode = value
                ShowValue()
            End Set
        End Property

        Public Property Range As Range
            Get
                Return _range
            End Get
            Set(value As Range)
                _range = If(value, New Range(Double.NegativeInfinity, Double.PositiveInfinity))
                Me.Value = _value
            End Set
        End Property

        Public Property OutOfRangeMode As NumericOutOfRangeMode = NumericOutOfRangeMode.CoerceToRange

        Public Property InteractionMode As NumericEditInteractionModes
            Get
                Return _interactionMode
            End Get
            Set(value As NumericEditInteractionModes)
                _interactionMode = value
                PerformLayout()
            End Set
        End Property

        Public Property TextAlign As HorizontalAlignment
            Get
                Return _box.TextAlign
            End Get
            Set(value As HorizontalAlignment)
                _box.TextAlign = value
            End Set
        End Property

        Public Property UpDownAlign As LeftRightAlignment
            Get
                Return _upDownAlign
            End Get
            Set(value As LeftRightAlignment)
                _upDownAlign = value
                PerformLayout()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
        End Sub

        Protected Overrides Sub OnBackColorChanged(e As EventArgs)
            MyBase.OnBackColorChanged(e)
            _box.BackColor = BackColor
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim withButtons As Boolean = (_interactionMode And NumericEditInteractionModes.Buttons) <> 0
            Dim bw As Integer = If(withButtons, 16, 0)
            Dim h As Integer = ClientSize.Height
            Dim bx As Integer = If(_upDownAlign = LeftRightAlignment.Left, 0, ClientSize.Width - bw)
            _box.SetBounds(If(_upDownAlign = LeftRightAlignment.Left, bw, 0), 0, System.Math.Max(1, ClientSize.Width - bw), h)
            _up.Visible = withButtons
            _down.Visible = withButtons
            _up.SetBounds(bx, 0, bw, h \ 2)
            _down.SetBounds(bx, h \ 2, bw, h - h \ 2)
        End Sub

        Private Sub ShowValue()
            _box.Text = If(_formatMode Is Nothing, _value.ToString(CultureInfo.CurrentCulture), _formatMode.FormatValue(_value))
        End Sub

        ''' <summary>Takes the number at the start of the typed text; anything else restores the display.</summary>
        Private Sub Commit()
            Dim m As Match = NumberStart.Match(_box.Text)
            Dim v As Double
            If m.Success AndAlso Double.TryParse(m.Value.Trim(), NumberStyles.Float, CultureInfo.InvariantCulture, v) Then
                Value = v
            Else
                ShowValue()
            End If
        End Sub

        Private Sub StepValue(delta As Double)
            Commit()
            Value = _value + delta
        End Sub

        Private Sub BoxMouseDown(sender As Object, e As MouseEventArgs)
            If e.Button <> MouseButtons.Left OrElse (_interactionMode And NumericEditInteractionModes.DragMouse) = 0 Then Exit Sub
            Commit()
            _dragY = e.Y
            _dragValue = _value
        End Sub

        Private Sub BoxMouseMove(sender As Object, e As MouseEventArgs)
            If _dragY < 0 Then Exit Sub
            Value = _dragValue + (_dragY - e.Y) \ 4
        End Sub

        Private Sub BoxKeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyCode = Keys.Enter Then
                Commit()
                e.SuppressKeyPress = True
            ElseIf (_interactionMode And NumericEditInteractionModes.ArrowKeys) <> 0 AndAlso (e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down) Then
                StepValue(If(e.KeyCode = Keys.Up, 1, -1))
                e.Handled = True
            End If
        End Sub
    End Class
#End Region

End Namespace
