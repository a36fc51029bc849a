' Shows six vehicle test channels on one waveform graph, with a 13-row table whose first column
' names the response metrics. On load, the form wraps the graph in a menu helper, sizes the window
' to suit the screen, restores six data locations from settings, names the plots and fills the
' table labels. Mouse moves over the plot area put the axis values in the status bar and keep the
' pointer's pixel position in result, which right-click uses to place the context menu. While a
' graph cursor is dragged, a floating label lists every plot's value at the nearer cursor.
Option Compare Text

Partial Public Class Frm12
    Inherits System.Windows.Forms.Form

    Public WithEvents Led3 As NationalInstruments.UI.WindowsForms.Led
    Public WithEvents Led2 As NationalInstruments.UI.WindowsForms.Led

    ''' <summary>
    ''' Steps run in order: helper, title, window, data locations, plot tags, table.
    ''' </summary>
    Private Sub Frm12_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        tormerel_graph0 = New TORMEREL_Graph_Menu(WaveformGraph1)
        ' Option Compare Text makes this check case-insensitive; the title is changed only when a
        ' name is stored.
        If My.Settings.AutoName <> "" Then
            Me.Text = Me.Text + "   当前车辆名称：" + My.Settings.AutoName
        End If
        ' Puts the graph at the back of the z-order so sibling controls, such as the value label,
        ' draw over it.
        Me.WaveformGraph1.SendToBack()

        ' A width of exactly 1024 still opens maximized; only wider screens get a normal, centred
        ' window.
        If Screen.PrimaryScreen.Bounds.Width > 1024 Then


            Me.WindowState = FormWindowState.Normal
            Me.StartPosition = FormStartPosition.CenterScreen
        Else
            Me.WindowState = FormWindowState.Maximized

        End If
        ToolStripMenuItem4_Click(sender, e)
        ' An exception skips the remaining assignments without notice, while values already
        ' assigned are kept.
        Try
            dataAnalysis.DataLoc(0) = My.Settings.S120
            dataAnalysis.DataLoc(1) = My.Settings.S121
            dataAnalysis.DataLoc(2) = My.Settings.S122
            dataAnalysis.DataLoc(3) = My.Settings.S123
            dataAnalysis.DataLoc(4) = My.Settings.S124
            dataAnalysis.DataLoc(5) = My.Settings.S125
        Catch ex As Exception


        End Try

        ' The graph needs at least six plots; these lines sit outside the Try, so fewer plots
        ' would stop Load with an exception.
        WaveformGraph1.Plots(0).Tag = "汽车前进车速"
        WaveformGraph1.Plots(1).Tag = "转向盘转角"
        WaveformGraph1.Plots(2).Tag = "转向盘力矩"
        WaveformGraph1.Plots(3).Tag = "侧向加速度"
        WaveformGraph1.Plots(4).Tag = "横摆角速度"
        WaveformGraph1.Plots(5).Tag = "车身侧倾角"
        ' Thirteen empty rows are added, and only column 0 gets text; other columns are left for
        ' results.
        DataGridView1.Rows.Clear()
        DataGridView1.Rows.Add(13)
        With DataGridView1
            .Item(0, 0).Value = "横摆角速度响应时间@0.2Hz/[ms]"
            .Item(0, 1).Value = "侧向加速度响应时间@0.2Hz/[ms]"
            .Item(0, 2).Value = "方向盘力矩响应时间@0.2Hz/[ms]"
            .Item(0, 3).Value = "横摆角速度响应时间@1Hz/[ms]"
            .Item(0, 4).Value = "侧向加速度响应时间@1Hz/[ms]"
            .Item(0, 5).Value = "方向盘力矩响应时间@1Hz/[ms]"
            .Item(0, 6).Value = "稳态横摆角速度增益/[deg/s/100deg]"
            .Item(0, 7).Value = "横摆角速度增益共振频率/[Hz]"
            .Item(0, 8).Value = "最大横摆角速度增益与稳态横摆角速度增益的比值"
            .Item(0, 9).Value = "侧向加速度增益-3dB 对应的频率/[Hz]"
            .Item(0, 10).Value = "最大侧倾角增益与稳态侧倾角增益的比值/[deg/s/100deg]"
            .Item(0, 11).Value = "稳态侧向加速度增益/[g/100deg]"
            .Item(0, 12).Value = "稳态方向盘力矩增益/[Nm/100deg]"
        End With
    End Sub

    ''' <summary>
    ''' The value label is visible only while the graph's pointer is the Hand or SizeWE shape.
    ''' </summary>
    Private Sub WaveformGraph1_CursorChanged(sender As System.Object, e As System.EventArgs) Handles WaveformGraph1.CursorChanged

        If WaveformGraph1.Cursor.Handle = Cursors.Hand.Handle Or WaveformGraph1.Cursor.Handle = Cursors.SizeWE.Handle Then
            Labelgb99.Visible = True
        Else
            Labelgb99.Visible = False
        End If


    End Sub

    Private Sub WaveformGraph1_MouseDown(sender As Object, e As MouseEventArgs) Handles WaveformGraph1.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right Then

            ' Uses the pixel position saved by the last plot-area mouse move, not this event's
            ' location.
            ContextMenuStrip1.Show(WaveformGraph1, result.xmouse, result.ymouse)
        End If
    End Sub

    Private Sub WaveformGraph1_PlotAreaMouseMove(sender As Object, e As MouseEventArgs) Handles WaveformGraph1.PlotAreaMouseMove
        Dim xmax, xmin, ymax, ymin As Double
        xmin = Me.WaveformGraph1.XAxes(0).Range.Minimum
        xmax = Me.WaveformGraph1.XAxes(0).Range.Maximum
        Dim mousePoint As PointF
        mousePoint = WaveformGraph1.PointToVirtual(e.Location)
        Dim valuex As Double
        ' Linear mapping from the normalized position, e.g. axis 0–10000 with virtual X 0.25 gives
        ' 2500.
        valuex = xmin + mousePoint.X * (xmax - xmin)

        ymin = Me.WaveformGraph1.YAxes(0).Range.Minimum
        ymax = Me.WaveformGraph1.YAxes(0).Range.Maximum
        Dim valuey As Double
        mousePoint = WaveformGraph1.PointToVirtual(e.Location)
        valuey = ymin + mousePoint.Y * (ymax - ymin)

        Me.ToolStripStatusLabel1.Text = "X:" + valuex.ToString("0") + " " + "Y:" + valuey.ToString("0.00")
        ' Kept so a later right-click can open the context menu at this point.
        result.xmouse = e.X
        result.ymouse = e.Y
        Dim p1, p2 As Double


        Dim tempstring As String = ""
        Dim left_1, left_2 As Integer
        left_1 = 86
        left_2 = 605
        ' Acts only while the left button is held and the pointer shows a cursor shape, i.e.
        ' during a drag.
        If Control.MouseButtons = System.Windows.Forms.MouseButtons.Left And (WaveformGraph1.Cursor.Handle = Cursors.Hand.Handle Or WaveformGraph1.Cursor.Handle = Cursors.SizeWE.Handle) Then
            Try
                ' p1 is plot 0's x at the mouse. Every plot is then read at the cursor x chosen
                ' below.
                WaveformGraph1.Plots(0).GetDataPoint(valuex, p1, p2)
                ' Integer conversion rounds each cursor position (2.6 becomes 3); on equal
                ' distances the second cursor wins.
                Dim cursor1, cursor2 As Integer
                cursor1 = Me.WaveformGraph1.Cursors(0).XPosition
                cursor2 = Me.WaveformGraph1.Cursors(1).XPosition
                If Math.Abs(cursor1 - p1) < Math.Abs(cursor2 - p1) Then
                    p1 = cursor1
                    Me.WaveformGraph1.Cursors(0).Tag = cursor1
                Else
                    p1 = cursor2
                    Me.WaveformGraph1.Cursors(1).Tag = cursor2
                End If
                tempstring = tempstring + "X:" + p1.ToString("0.000") + vbCrLf
                ' dx is measured between the two rounded positions, so it is a whole number shown
                ' with three decimals.
                tempstring = tempstring + "dx:" + Math.Abs(cursor2 - cursor1).ToString("0.000") + vbCrLf
                WaveformGraph1.Plots(0).GetDataPoint(p1, p1, p2)
                tempstring = tempstring + "汽车前进车速:" + p2.ToString("0.000") + vbCrLf
                WaveformGraph1.Plots(1).GetDataPoint(p1, p1, p2)
                tempstring = tempstring + "转向盘转角:" + p2.ToString("0.000") + vbCrLf
                WaveformGraph1.Plots(2).GetDataPoint(p1, p1, p2)
                tempstring = tempstring + "转向盘力矩:" + p2.ToString("0.000") + vbCrLf
                WaveformGraph1.Plots(3).GetDataPoint(p1, p1, p2)
                tempstring = tempstring + "侧向加速度:" + p2.ToString("0.000") + vbCrLf
                WaveformGraph1.Plots(4).GetDataPoint(p1, p1, p2)
                tempstring = tempstring + "横摆角速度:" + p2.ToString("0.000") + vbCrLf
                WaveformGraph1.Plots(5).GetDataPoint(p1, p1, p2)
                tempstring = tempstring + "车身侧倾角:" + p2.ToString("0.000") + vbCrLf
                Me.Labelgb99.Text = tempstring
                ' The label goes to the half away from the pointer: on axis 0–10, x = 7 puts it at
                ' Left 86.
                If valuex > Me.WaveformGraph1.XAxes(0).Range.Minimum + (Me.WaveformGraph1.XAxes(0).Range.Maximum - Me.WaveformGraph1.XAxes(0).Range.Minimum) / 2 Then
                    Me.Labelgb99.Left = left_1
                Else
                    Me.Labelgb99.Left = left_2
                End If
            Catch ex As Exception

            End Try
        End If


    End Sub
End Class
