Imports System.Reflection
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms
Imports TORMEREL

''' <summary>
''' The graph menu (TORMEREL_Graph_Menu) as Frm1 offers it, on a recording imported through Frm1's
''' own menu: steering angle 100·sin(πt) over 400 samples, so X shows 0..399 and Y -100..100.
''' Mouse drags go to the graph as the mouse events a user's drag raises.
''' </summary>
Public Class GraphMenuTests
    ''' <summary>
    ''' sin(πt) has a 2 s period, so the 400 samples of 0.01 s hold two full periods.
    ''' </summary>
    Private Shared ReadOnly Wave As Func(Of Double, Double) = Function(t) Math.Sin(Math.PI * t)
    Private Shared ReadOnly File As String = Recording.WriteTxt("graphmenu.txt", {"steer", "yaw", "roll", "ay"}, 0.01,
        Recording.Signal(400, 0.01, Function(t) 100 * Wave(t)), Recording.Signal(400, 0.01, Function(t) 10 * Wave(t)),
        Recording.Signal(400, 0.01, Function(t) 2 * Wave(t)), Recording.Signal(400, 0.01, Function(t) 3 * Wave(t)))

    Private Shared Function Open(ByRef g As WaveformGraph) As Frm1
        Dim f As Frm1 = TORMEREL.My.MyProject.Forms.Frm1
        f.Show()
        Recording.Import(f.所有数据ToolStripMenuItem, File, 1, 2, 3, 4)
        g = DirectCast(Ui.Field(f, "WaveformGraph1"), WaveformGraph)
        Return f
    End Function

    Private Shared Sub AssertRange(ByVal lo As Double, ByVal hi As Double, ByVal r As Range, ByVal tolerance As Double)
        ' Each end of the range must lie within tolerance of its bound, so a tolerance of 0
        ' demands exact values.
        Assert.InRange(r.Minimum, lo - tolerance, lo + tolerance)
        Assert.InRange(r.Maximum, hi - tolerance, hi + tolerance)
    End Sub

    <Fact>
    Public Sub ZoomPanAndFullScaleSetTheAxesToWhatTheMouseDrags()
        Ui.Run(Sub()
                   Dim g As WaveformGraph = Nothing
                   Dim f As Frm1 = Open(g)
                   ' On import the X axis spans the samples, 0 to 399, and Y spans the curve's
                   ' ±100 peaks.
                   AssertRange(0, 399, g.XAxes(0).Range, 0)
                   AssertRange(-100, 100, g.YAxes(0).Range, 0)

                   Ui.Click(f.XToolStripMenuItem2)            ' X 放大
                   ' Drag positions are fractions of the X range and of Y measured from the
                   ' bottom; 0.25 and 0.75 of 399 give 99.75 and 299.25.
                   Drag(g, 0.25, 0.6, 0.75, 0.4)
                   AssertRange(99.75, 299.25, g.XAxes(0).Range, 1)
                   AssertRange(-100, 100, g.YAxes(0).Range, 0)
                   Ui.Click(f.Y放大ToolStripMenuItem)
                   ' Y fractions 0.75 and 0.25 of −100..100, measured from the bottom, give 50 and
                   ' −50, while X keeps its zoom.
                   Drag(g, 0.3, 0.75, 0.6, 0.25)
                   AssertRange(99.75, 299.25, g.XAxes(0).Range, 1)
                   AssertRange(-50, 50, g.YAxes(0).Range, 1)

                   Ui.Click(f.ToolStripButton1)               ' 满幅显示
                   ' Full scale gives X a range of 0 to 400, not the 399 seen after import.
                   AssertRange(0, 400, g.XAxes(0).Range, 0)
                   AssertRange(-100, 100, g.YAxes(0).Range, 0)
                   Ui.Click(f.XYToolStripMenuItem)
                   ' 0.5 and 0.75 of 0–400, and of −100..100 measured from the bottom, give X
                   ' 200–300 and Y 0–50.
                   Drag(g, 0.5, 0.5, 0.75, 0.75)
                   AssertRange(200, 300, g.XAxes(0).Range, 1)
                   AssertRange(0, 50, g.YAxes(0).Range, 1)

                   Ui.Click(f.满幅显示ToolStripMenuItem)
                   Ui.Click(f.XToolStripMenuItem1)            ' X 平移
                   ' Moving the pointer 0.1 to the right drags the content with it, so the X range
                   ' shifts 40 the other way and Y stays as it is.
                   Drag(g, 0.5, 0.5, 0.6, 0.4)
                   AssertRange(-40, 360, g.XAxes(0).Range, 1)
                   AssertRange(-100, 100, g.YAxes(0).Range, 0)
                   Ui.Click(f.Y方向平移ToolStripMenuItem)
                   ' Moving the pointer 0.1 down shifts the Y range 20 up, to −80..120.
                   Drag(g, 0.5, 0.5, 0.6, 0.4)
                   AssertRange(-40, 360, g.XAxes(0).Range, 1)
                   AssertRange(-80, 120, g.YAxes(0).Range, 1)
                   Ui.Click(f.XY平移ToolStripMenuItem)
                   ' The reverse drag, −0.1 in X and +0.1 in Y, brings both ranges back to full
                   ' scale.
                   Drag(g, 0.5, 0.5, 0.4, 0.6)
                   AssertRange(0, 400, g.XAxes(0).Range, 1)
                   AssertRange(-100, 100, g.YAxes(0).Range, 1)
               End Sub)
    End Sub

    <Fact>
    Public Sub CrossCursorsAreDraggedOntoTheCurveAndTheStatusBarReadsThePointer()
        Ui.Run(Sub()
                   Dim g As WaveformGraph = Nothing
                   Dim f As Frm1 = Open(g)
                   Ui.Click(f.ToolStripMenuItem4)             ' 十字光标
                   Assert.Equal(2, g.Cursors.Count)
                   ' Cursor 0 starts at sample 33, on the curve at 100·sin(0.33π) ≈ 86.07.
                   Assert.Equal(33.0, g.Cursors(0).XPosition)
                   Assert.Equal(100 * Wave(0.33), g.Cursors(0).YPosition, 9)

                   ' 33/399 is where cursor 0 sits on the 0–399 axis, so the drag grabs it and
                   ' moves it to mid-range.
                   Drag(g, 33 / 399.0, 0.5, 0.5, 0.3)
                   Dim x As Double = g.Cursors(0).XPosition, xv, yv As Double
                   Assert.InRange(x, 199.0, 200.0)
                   g.Plots(0).GetDataPoint(CInt(x), xv, yv)
                   ' After the drag the cursor's Y follows the curve's value at that sample, not
                   ' the pointer.
                   Assert.Equal(yv, g.Cursors(0).YPosition)
                   Assert.Equal(355.0, g.Cursors(1).XPosition)
                   ' The status bar reads the pointer rather than the curve: 0.3 from the bottom
                   ' is −100 + 0.3·200 = −40, while the curve near sample 200 is close to 0.
                   Dim readout() As String = f.ToolStripStatusLabel1.Text.Split({"X:", " Y:"}, StringSplitOptions.RemoveEmptyEntries)
                   Assert.InRange(Val(readout(0)), 198.5, 200.5)
                   Assert.InRange(Val(readout(1)), -41, -39)

                   ' Away from a cursor the drag zooms, as the menu last set it, and moves no cursor.
                   Ui.Click(f.XToolStripMenuItem2)
                   Drag(g, 0.7, 0.5, 0.8, 0.5)
                   Assert.InRange(x, 199.0, 200.0)
                   ' 0.7 and 0.8 of 399 give 279.3 and 319.2.
                   AssertRange(279.3, 319.2, g.XAxes(0).Range, 1)
               End Sub)
    End Sub

    <Fact>
    Public Sub GridAxisRangesAndClearActOnTheGraph()
        Ui.Run(Sub()
                   Dim g As WaveformGraph = Nothing
                   Dim f As Frm1 = Open(g)
                   Dim grid As Boolean = g.XAxes(0).MajorDivisions.GridVisible
                   Dim before As Bitmap = DirectCast(g.ToImage(), Bitmap)
                   Ui.Click(f.网格开关ToolStripMenuItem)
                   Assert.Equal(Not grid, g.XAxes(0).MajorDivisions.GridVisible)
                   Assert.Equal(Not grid, g.YAxes(0).MinorDivisions.GridVisible)
                   Dim after As Bitmap = DirectCast(g.ToImage(), Bitmap)
                   ' This pixel row lies 0.9 up the plot and is compared across the plot's width;
                   ' at least one pixel in it must change once the grid is toggled.
                   Dim row As Integer = At(g, 0, 0.9).Y
                   Assert.Contains(Enumerable.Range(At(g, 0.01, 0).X, At(g, 0.99, 0).X - At(g, 0.01, 0).X),
                                   Function(x) before.GetPixel(x, row) <> after.GetPixel(x, row))

                   ' The X answers come as 300 then 100 and the Y answers as −20 then 50, and both
                   ' pairs yield the ranges checked below.
                   Answer("300") : Answer("100")
                   Ui.Click(f.指定范围ToolStripMenuItem)
                   Assert.Equal(AxisMode.Fixed, g.XAxes(0).Mode)
                   AssertRange(100, 300, g.XAxes(0).Range, 0)
                   Answer("-20") : Answer("50")
                   Ui.Click(f.指定范围ToolStripMenuItem1)
                   AssertRange(-20, 50, g.YAxes(0).Range, 0)
                   Ui.Click(f.自动范围ToolStripMenuItem)
                   ' The automatic X range returns to full scale, 0 to 400, and leaves the fixed Y
                   ' range alone.
                   AssertRange(0, 400, g.XAxes(0).Range, 0)
                   AssertRange(-20, 50, g.YAxes(0).Range, 0)
                   Ui.Click(f.自动ToolStripMenuItem)
                   AssertRange(-100, 100, g.YAxes(0).Range, 0)

                   Ui.Click(f.ToolStripMenuItem5)             ' 清除
                   ' Clearing must empty every waveform plot, not only the first one.
                   Assert.All(g.Plots.Cast(Of WaveformPlot), Sub(pl) Assert.Empty(pl.GetYData()))
               End Sub)
    End Sub

    <Fact>
    Public Sub CopyGraphPutsItsPictureOnTheClipboardOnWhiteOrBlack()
        Ui.Run(Sub()
                   Dim g As WaveformGraph = Nothing
                   Dim f As Frm1 = Open(g)
                   ' This point sits near the top-left corner of the plot area, far from the
                   ' curve.
                   Dim corner As Point = At(g, 0.01, 0.99)
                   Ui.Click(f.白底曲线ToolStripMenuItem)
                   Assert.Equal(Color.White.ToArgb(), ClipboardImage().GetPixel(corner.X, corner.Y).ToArgb())
                   ' Copying on white leaves the on-screen graph with its black plot area, so only
                   ' the copied picture is white.
                   Assert.Equal(Color.Black, g.PlotAreaColor)
                   Ui.Click(f.黑底曲线ToolStripMenuItem)
                   Assert.Equal(Color.Black.ToArgb(), ClipboardImage().GetPixel(corner.X, corner.Y).ToArgb())
               End Sub)
    End Sub

    ''' <summary>Answers the next InputBox with this text.</summary>
    Private Shared Sub Answer(ByVal text As String)
        Ui.Answer(Function(form As Form)
                      ' Nothing is returned for a form that lacks a text box or an OK button;
                      ' otherwise the returned action fills the first text box with the answer and
                      ' clicks OK.
                      Dim box As TextBox = form.Controls.OfType(Of TextBox).FirstOrDefault()
                      Dim ok As Button = form.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text = "OK")
                      If box Is Nothing OrElse ok Is Nothing Then Return Nothing
                      Return Sub()
                                 box.Text = text
                                 ok.PerformClick()
                             End Sub
                  End Function)
    End Sub

    ''' <summary>The picture on the clipboard; Mono's X11 clipboard keeps the one set in-process.</summary>
    Private Shared Function ClipboardImage() As Bitmap
        Dim img As Image = Clipboard.GetImage()
        ' Only when the clipboard API yields no image is the X11 driver's private clipboard object
        ' read by reflection, with Nothing as the target because that field is static.
        If img Is Nothing Then
            Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Static Or BindingFlags.Instance
            Dim data As Object = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUIX11").GetField("Clipboard", flags).GetValue(Nothing)
            img = DirectCast(data.GetType().GetField("image_source", flags).GetValue(data), Image)
        End If
        Return DirectCast(img, Bitmap)
    End Function
End Class
