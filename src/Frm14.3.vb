Option Compare Text

Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms

Partial Public Class Frm14
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the graph menu first, since ToolStripMenuItem4_Click below uses it to add the two
    ''' cursors; then restores the five column positions, tags the plots and lays out the result
    ''' grid.
    ''' </summary>
    Private Sub Frm14_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        tormerel_graph0 = New TORMEREL_Graph_Menu(WaveformGraph1)
        If My.Settings.AutoName <> "" Then Me.Text = Me.Text + "   当前车辆名称：" + My.Settings.AutoName
        WaveformGraph1.SendToBack()
        ' A screen wider than 1024 pixels gets a normal centred window; 1024 or less gets a
        ' maximised one, e.g. 1280 is centred and 1024 maximised.
        If Screen.PrimaryScreen.Bounds.Width > 1024 Then
            Me.WindowState = FormWindowState.Normal
            Me.StartPosition = FormStartPosition.CenterScreen
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
        ToolStripMenuItem4_Click(sender, e)
        ' Any failure reading S140 to S144 is swallowed, leaving DataLoc as it was; five columns
        ' are read, one per channel.
        Try
            dataAnalysis.DataLoc(0) = My.Settings.S140
            dataAnalysis.DataLoc(1) = My.Settings.S141
            dataAnalysis.DataLoc(2) = My.Settings.S142
            dataAnalysis.DataLoc(3) = My.Settings.S143
            dataAnalysis.DataLoc(4) = My.Settings.S144
        Catch ex As Exception
        End Try

        ' The Tags are the names PlotAreaMouseMove prints beside each value, so they follow plot
        ' order, as ExportDes does.
        WaveformGraph1.Plots(0).Tag = "汽车前进车速"
        WaveformGraph1.Plots(1).Tag = "转向盘转角"
        WaveformGraph1.Plots(2).Tag = "侧向加速度"
        WaveformGraph1.Plots(3).Tag = "横摆角速度"
        WaveformGraph1.Plots(4).Tag = "车身侧倾角"

        ' The twelve rows calculate14 fills, in its order.
        DataGridView1.Rows.Clear()
        ' Twelve rows with indices 0 to 11, each labelled in column 0.
        DataGridView1.Rows.Add(12)
        With DataGridView1
            .Item(0, 0).Value = "转向盘转角稳态值(deg)" : .Item(0, 1).Value = "侧向加速度稳态值(m/s/s)"
            .Item(0, 2).Value = "横摆角速度稳态值(deg/s)" : .Item(0, 3).Value = "横摆角速度与转向盘转角之比(%)"
            .Item(0, 4).Value = "侧向加速度与转向盘转角之比(%)" : .Item(0, 5).Value = "横摆角速度响应时间(ms)"
            .Item(0, 6).Value = "侧向加速度响应时间(ms)" : .Item(0, 7).Value = "横摆角速度峰值响应时间(ms)"
            .Item(0, 8).Value = "侧向加速度峰值响应时间(ms)" : .Item(0, 9).Value = "横摆角速度超调量(%)"
            .Item(0, 10).Value = "侧向加速度超调量(%)" : .Item(0, 11).Value = "横摆角速度峰值与稳态值之比"
        End With
    End Sub

    Private Sub WaveformGraph1_CursorChanged(sender As Object, e As EventArgs) Handles WaveformGraph1.CursorChanged
        ' The read-out box shows only while the graph's pointer is Hand or SizeWE, the same test
        ' that lets PlotAreaMouseMove fill it.
        Labelgb99.Visible = WaveformGraph1.Cursor.Handle = Cursors.Hand.Handle Or WaveformGraph1.Cursor.Handle = Cursors.SizeWE.Handle
    End Sub

    Private Sub WaveformGraph1_MouseDown(sender As Object, e As MouseEventArgs) Handles WaveformGraph1.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' Opens the context menu at result.xmouse and result.ymouse, the last point
            ' PlotAreaMouseMove stored, rounded to whole pixels.
            ContextMenuStrip1.Show(WaveformGraph1, CInt(result.xmouse), CInt(result.ymouse))
        End If
    End Sub

    ''' <summary>Status read-out of the pointer; while a cursor is dragged, the five channels at the nearer cursor.</summary>
    Private Sub WaveformGraph1_PlotAreaMouseMove(sender As Object, e As MouseEventArgs) Handles WaveformGraph1.PlotAreaMouseMove
        Dim minx As Double = WaveformGraph1.XAxes(0).Range.Minimum
        Dim maxx As Double = WaveformGraph1.XAxes(0).Range.Maximum
        Dim miny As Double = WaveformGraph1.YAxes(0).Range.Minimum
        Dim maxy As Double = WaveformGraph1.YAxes(0).Range.Maximum
        Dim pos As PointF = WaveformGraph1.PointToVirtual(e.Location)
        ' The virtual point is used as a fraction of the plot area: with an X range of 0 to 10 and
        ' pos.X 0.25, dblRealX is 2.5.
        Dim dblRealX As Double = minx + pos.X * (maxx - minx)
        Dim dblRealY As Double = miny + pos.Y * (maxy - miny)
        ToolStripStatusLabel1.Text = "X:" + dblRealX.ToString("0") + " Y:" + dblRealY.ToString("0.00")
        ' Kept in result so the right-click handler can place its menu here.
        result.xmouse = e.X
        result.ymouse = e.Y
        ' Only with the left button held and the pointer shaped Hand or SizeWE is a cursor taken
        ' as dragged.
        If MouseButtons = System.Windows.Forms.MouseButtons.Left And (WaveformGraph1.Cursor.Handle = Cursors.Hand.Handle Or WaveformGraph1.Cursor.Handle = Cursors.SizeWE.Handle) Then
            Try
                Dim x, y As Double
                WaveformGraph1.Plots(0).GetDataPoint(dblRealX, x, y)
                ' Cursor positions are held as Integers, so they are rounded to whole x units,
                ' e.g. 3.6 becomes 4.
                Dim n1 As Integer = WaveformGraph1.Cursors(0).XPosition
                Dim n2 As Integer = WaveformGraph1.Cursors(1).XPosition
                ' The nearer cursor wins and a tie goes to cursor 1: with n1 2, n2 8 and x 4,
                ' cursor 0 is chosen and x becomes 2; its Tag records that position.
                If Math.Abs(n1 - x) < Math.Abs(n2 - x) Then
                    x = n1
                    WaveformGraph1.Cursors(0).Tag = n1
                Else
                    x = n2
                    WaveformGraph1.Cursors(1).Tag = n2
                End If
                ' dx is the gap between the two cursors, e.g. 6.000 for positions 2 and 8.
                Dim ss As String = "X:" + x.ToString("0.000") + vbCrLf + "dx:" + Math.Abs(n2 - n1).ToString("0.000") + vbCrLf
                ' One line per plot 0 to 4, named by its Tag and read at x.
                For i As Integer = 0 To 4
                    WaveformGraph1.Plots(i).GetDataPoint(x, x, y)
                    ss = ss + CStr(WaveformGraph1.Plots(i).Tag) + ":" + y.ToString("0.000") + vbCrLf
                Next
                Labelgb99.Text = ss
                ' The box goes to the side away from the pointer: past the middle of the X range
                ' it sits at 86, otherwise at 605; with range 0 to 10 and pointer 7 it sits at 86.
                Labelgb99.Left = If(dblRealX > minx + (maxx - minx) / 2, 86, 605)
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click, ToolStripButton5.Click
        ' Adds two cursors in magenta, FromArgb(255, 0, 255).
        tormerel_graph0.AddCursors(2, Color.FromArgb(255, 0, 255), 0)
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        ' Only Led1 is checked, so one identified run is enough for the report.
        If Not Led1.Value Then
            MsgBox("请先识别数据，并进行计算，然后再生成报告")
            Exit Sub
        End If
        ' Test number 14 with the result grid and graph.
        dataAnalysis.IsoReport(14, DataGridView1, WaveformGraph1)
    End Sub

#Region "图形工具"
    Private Sub 满幅显示ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 满幅显示ToolStripMenuItem.Click, ToolStripButton1.Click
        ' Graph tools hand one action each to tormerel_graph0 with a last argument of 0.
        tormerel_graph0.AutoScale("XY", 0)
    End Sub

    Private Sub XToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles XToolStripMenuItem2.Click, ToolStripButton2.Click
        tormerel_graph0.ZoomXY("x", 0)
    End Sub

    Private Sub Y放大ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Y放大ToolStripMenuItem.Click, ToolStripButton3.Click
        tormerel_graph0.ZoomXY("y", 0)
    End Sub

    Private Sub XYToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles XYToolStripMenuItem.Click, ToolStripButton4.Click
        tormerel_graph0.ZoomXY("xy", 0)
    End Sub

    Private Sub XToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles XToolStripMenuItem1.Click
        tormerel_graph0.PanXY("X", 0)
    End Sub

    Private Sub Y方向平移ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Y方向平移ToolStripMenuItem.Click
        tormerel_graph0.PanXY("y", 0)
    End Sub

    Private Sub XY平移ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles XY平移ToolStripMenuItem.Click, ToolStripButton6.Click
        tormerel_graph0.PanXY("XY", 0)
    End Sub

    Private Sub 网格开关ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 网格开关ToolStripMenuItem.Click
        tormerel_graph0.GridOnOff(0)
    End Sub

    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
        tormerel_graph0.ClearData(0)
    End Sub

    Private Sub 自动范围ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 自动范围ToolStripMenuItem.Click
        tormerel_graph0.AutoScale("x", 0)
    End Sub

    Private Sub 指定范围ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 指定范围ToolStripMenuItem.Click
        tormerel_graph0.SetRange("x", 0)
    End Sub

    Private Sub 自动ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 自动ToolStripMenuItem.Click
        tormerel_graph0.AutoScale("y", 0)
    End Sub

    Private Sub 指定范围ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 指定范围ToolStripMenuItem1.Click
        tormerel_graph0.SetRange("y", 0)
    End Sub

    Private Sub 黑色底ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 黑色底ToolStripMenuItem.Click, 复制CToolStripButton.Click
        tormerel_graph0.CopyGraph(False, 0)
    End Sub

    Private Sub 白色底ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 白色底ToolStripMenuItem.Click
        tormerel_graph0.CopyGraph(True, 0)
    End Sub

    Private Sub 选择曲线ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 选择曲线ToolStripMenuItem.Click, ToolStripButton7.Click
        ' FrmFilter gets the type "graph" and this graph before it is shown modally.
        My.Forms.FrmFilter.xyType = "graph"
        My.Forms.FrmFilter.Cwgraph = WaveformGraph1
        My.Forms.FrmFilter.ShowDialog()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Writes the current date and time into status item 2 on each tick.
        StatusStrip1.Items(2).Text = CStr(Now)
    End Sub
#End Region

#Region "导出数据"
    ''' <summary>
    ''' The ini-file item passes False and the Excel item True, each with the three tables below.
    ''' </summary>
    Private Sub INTESTs数据文件inToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles INTESTs数据文件inToolStripMenuItem.Click, 保存SToolStripButton.Click
        dataAnalysis.IsoExport(SaveFileDialog1, False, ExportNames, ExportDes, ExportUnits)
    End Sub

    Private Sub MicrosoftExcelxlsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MicrosoftExcelxlsToolStripMenuItem.Click, ToolStripButton8.Click
        dataAnalysis.IsoExport(SaveFileDialog1, True, ExportNames, ExportDes, ExportUnits)
    End Sub

    ''' <summary>The exported channels' names, descriptions and units, in plot order.</summary>
    Private ReadOnly ExportNames() As String = {"CH01", "CH02", "CH03", "CH04", "CH05"}
    ''' <summary>
    ''' Five entries in plot order, matching the Tags set in Frm14_Load.
    ''' </summary>
    Private ReadOnly ExportDes() As String = {"汽车前进车速 ", "转向盘转角 ", "侧向加速度 ", "横摆角速度 ", "车身侧倾角 "}
    ''' <summary>
    ''' Units in the same order; entry i of each table describes plot i.
    ''' </summary>
    Private ReadOnly ExportUnits() As String = {"km/h", "°", "m/s^2", "°/s", "°"}
#End Region
End Class
