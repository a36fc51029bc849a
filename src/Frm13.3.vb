' Shows six vehicle test channels on a waveform graph with movable cursors, alongside a grid whose
' first column lists the handling results. Load creates the graph menu helper, sizes the window,
' adds the cursors, restores six saved settings into DataLoc, tags the plots and labels the grid
' rows. While the left button drags a cursor, the plot-area mouse-move handler reads all six plots
' at the nearer cursor into a floating label. It also stores the pointer position that the
' right-click handler uses to place the context menu.
Option Compare Text
Option Explicit On
Partial Public Class Frm13
    Inherits System.Windows.Forms.Form

    Public WithEvents Numericdt As NationalInstruments.UI.WindowsForms.NumericEdit

    Private Sub Frm13_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The helper must exist before the cursor handler is called below, because that handler
        ' adds cursors through it.
        tormerel_graph0 = New TORMEREL_Graph_Menu(WaveformGraph1)
        If (My.Settings.AutoName <> "") Then Me.Text = Me.Text + "   当前车辆名称：" + My.Settings.AutoName
        WaveformGraph1.SendToBack()
        Dim ScreensBounds As Rectangle = Screen.PrimaryScreen.Bounds
        ' Screens wider than 1024 pixels get a centred normal window, and narrower or equal
        ' screens get a maximised one.
        If (ScreensBounds.Width > 1024) Then
            Me.WindowState = FormWindowState.Normal
            Me.StartPosition = FormStartPosition.CenterScreen
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
        ' Calls the same handler as the menu item and toolbar button, so the two cursors exist
        ' before any mouse-move readout uses Cursors(0) and Cursors(1).
        ToolStripMenuItem4_Click(sender, e)
        ' A failure while reading a setting is ignored. Entries assigned before the failure keep
        ' their new values, and later entries keep whatever they already held.
        Try
            DataLoc(0) = My.Settings.S130
            DataLoc(1) = My.Settings.S131
            DataLoc(2) = My.Settings.S132
            DataLoc(3) = My.Settings.S133
            DataLoc(4) = My.Settings.S134
            DataLoc(5) = My.Settings.S135
        Catch ex As Exception

        End Try

        ' Plot indices 0 to 5 match the order of the readout lines built in the mouse-move
        ' handler.
        WaveformGraph1.Plots(0).Tag = "汽车前进车速"
        WaveformGraph1.Plots(1).Tag = "转向盘转角"
        WaveformGraph1.Plots(2).Tag = "转向盘力矩"
        WaveformGraph1.Plots(3).Tag = "侧向加速度"
        WaveformGraph1.Plots(4).Tag = "横摆角速度"
        WaveformGraph1.Plots(5).Tag = "车身侧倾角"

        DataGridView1.Rows.Clear()
        ' Adds the eleven rows, indices 0 to 10, whose first cells are labelled below.
        DataGridView1.Rows.Add(11)
        With DataGridView1
            .Item(0, 0).Value = "中性转向点(m/s/s)" : .Item(0, 1).Value = "0.2g 不足转向度(deg/m/s/s)"
            .Item(0, 2).Value = "0.2g 侧倾度(deg/m/s/s)" : .Item(0, 3).Value = "不足转向度(deg/g)"
            .Item(0, 4).Value = "侧倾度(deg/g)" : .Item(0, 5).Value = "最大侧向加速度(g)" : .Item(0, 6).Value = "0.1g 和 0.35g 之间力矩梯度(Nm/g)"
            .Item(0, 7).Value = "0.4g 的力矩(Nm)" : .Item(0, 8).Value = "最大力矩(Nm)" : .Item(0, 9).Value = "0.15g 不足转向度(deg/g)"
            .Item(0, 10).Value = "0.3g 侧倾度(deg/g)"
        End With
    End Sub

    Private Sub WaveformGraph1_CursorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WaveformGraph1.CursorChanged
        ' The readout label is visible only while the graph shows the hand or east-west sizing
        ' cursor shape.
        If (WaveformGraph1.Cursor.Handle = Cursors.Hand.Handle Or WaveformGraph1.Cursor.Handle = Cursors.SizeWE.Handle) Then
            Labelgb99.Visible = True
        Else
            Labelgb99.Visible = False
        End If
    End Sub

    Private Sub WaveformGraph1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles WaveformGraph1.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' Opens the menu at the position stored by the last plot-area mouse move, not at this
            ' event's coordinates.
            ContextMenuStrip1.Show(WaveformGraph1, xmouse, ymouse) '弹出菜单  
        End If
    End Sub

    Private Sub WaveformGraph1_PlotAreaMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles WaveformGraph1.PlotAreaMouseMove
        Dim minx As Double = WaveformGraph1.XAxes(0).Range.Minimum
        Dim maxx As Double = WaveformGraph1.XAxes(0).Range.Maximum
        Dim xPos As PointF = WaveformGraph1.PointToVirtual(e.Location) '通过鼠标获取当前点的横坐标值
        ' The virtual coordinate is a fraction of the plot area. With an axis range of 0 to 200
        ' and a virtual X of 0.25, the real X is 50.
        Dim dblRealX As Double = minx + xPos.X * (maxx - minx)
        Dim miny As Double = WaveformGraph1.YAxes(0).Range.Minimum
        Dim maxy As Double = WaveformGraph1.YAxes(0).Range.Maximum
        Dim yPos As PointF = WaveformGraph1.PointToVirtual(e.Location) '通过鼠标获取当前点的纵坐标值
        Dim dblRealY As Double = miny + yPos.Y * (maxy - miny)
        ToolStripStatusLabel1.Text = "X:" + dblRealX.ToString("0") + " Y:" + dblRealY.ToString("0.00")
        xmouse = e.X
        ymouse = e.Y
        Dim x, y As Double
        Dim ss As String = ""
        Dim n1, n2 As Integer
        ' These are fixed pixel positions for the readout label's left edge.
        Dim nn As Integer = 86
        Dim nn1 As Integer = 605
        If (MouseButtons = Windows.Forms.MouseButtons.Left And (WaveformGraph1.Cursor.Handle = Cursors.Hand.Handle Or WaveformGraph1.Cursor.Handle = Cursors.SizeWE.Handle)) Then
            Try
                ' Snaps the mouse X to the nearest data point of plot 0.
                WaveformGraph1.Plots(0).GetDataPoint(dblRealX, x, y)
                ' The cursor positions are stored as Integer, so they are rounded, and dx is
                ' always a whole number.
                n1 = WaveformGraph1.Cursors(0).XPosition
                n2 = WaveformGraph1.Cursors(1).XPosition
                ' Picks the cursor nearer the snapped X, and a tie goes to cursor 1. For example,
                ' with n1=10, n2=50 and x=20, cursor 0 is chosen.
                If (Math.Abs(n1 - x) < Math.Abs(n2 - x)) Then
                    x = n1
                    WaveformGraph1.Cursors(0).Tag = n1
                Else
                    x = n2
                    WaveformGraph1.Cursors(1).Tag = n2
                End If
                ss = ss + "X:" + x.ToString("0.000") + vbCrLf
                ss = ss + "dx:" + Math.Abs(n2 - n1).ToString("0.000") + vbCrLf
                ' Each call overwrites x, so every later plot is read at the X returned by the
                ' previous plot.
                WaveformGraph1.Plots(0).GetDataPoint(x, x, y)
                ss = ss + "汽车前进车速:" + y.ToString("0.000") + vbCrLf
                WaveformGraph1.Plots(1).GetDataPoint(x, x, y)
                ss = ss + "转向盘转角:" + y.ToString("0.000") + vbCrLf
                WaveformGraph1.Plots(2).GetDataPoint(x, x, y)
                ss = ss + "转向盘力矩:" + y.ToString("0.000") + vbCrLf
                WaveformGraph1.Plots(3).GetDataPoint(x, x, y)
                ss = ss + "侧向加速度:" + y.ToString("0.000") + vbCrLf
                WaveformGraph1.Plots(4).GetDataPoint(x, x, y)
                ss = ss + "横摆角速度:" + y.ToString("0.000") + vbCrLf
                WaveformGraph1.Plots(5).GetDataPoint(x, x, y)
                ss = ss + "车身侧倾角:" + y.ToString("0.000") + vbCrLf
                Labelgb99.Text = ss
                ' When the pointer is in the right half of the axis, the label moves to the left
                ' position, and otherwise to the right position.
                If (dblRealX > WaveformGraph1.XAxes(0).Range.Minimum + (WaveformGraph1.XAxes(0).Range.Maximum - WaveformGraph1.XAxes(0).Range.Minimum) / 2) Then
                    Labelgb99.Left = nn
                Else
                    Labelgb99.Left = nn1
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    Public Sub CopyGraph(Optional White As Boolean = True, Optional Ngraph As Integer = 0)

    End Sub
    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click, ToolStripButton5.Click
        ' Adds the graph cursors in magenta (RGB 255, 0, 255) through the menu helper.
        tormerel_graph0.AddCursors(2, System.Drawing.Color.FromArgb(255, 0, 255), 0)
    End Sub
End Class
