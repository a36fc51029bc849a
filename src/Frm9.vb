Option Compare Text
''' <summary>
''' 原地转向 (steering at standstill): steering-wheel angle and torque, three runs picked with the
''' cursors, analysed by findata and calculate9 into DataGridView1 (column n = run n, column 4 the
''' mean). Frm10 (半载低速滚动转向) is the same screen for findata and calculate10.
''' </summary>
Public Class Frm9
    ''' <summary>
    ''' Created in Frm9_Load before anything uses it; every cursor, zoom, pan, scale, grid and copy
    ''' command goes through it, and on import it is also handed to dataAnalysis as
    ''' fenxi_tormerel_graph0 so IsoSave2in can add cursors.
    ''' </summary>
    Dim tormerel_graph0 As TORMEREL_Graph_Menu
    ''' <summary>
    ''' The sample interval copied from dataAnalysis.fenxi_dt after a successful import and shown in
    ''' Numericdt; RunButton reads Numericdt back, so an edit there wins over this value.
    ''' </summary>
    Dim Dt As Double
    ''' <summary>The test number handed to DataIn and findata: 9 here, 10 in Frm10.</summary>
    Protected project As Integer = 9

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The graph wrapper must exist before the call to ToolStripMenuItem4_Click further down, which
    ''' adds the two magenta cursors through it.
    ''' </summary>
    Private Sub Frm9_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        tormerel_graph0 = New TORMEREL_Graph_Menu(WaveformGraph1)
        StatusStrip1.Items.Item(0).Text = "请导入要进行处理的数据！"
        If My.Settings.AutoName <> "" Then
            Me.Text = Me.Text + "   当前车辆名称：" + My.Settings.AutoName
        End If
        WaveformGraph1.SendToBack()
        Dim SCreenSize As Rectangle = System.Windows.Forms.Screen.PrimaryScreen.Bounds
        ' On a screen wider than 1024 pixels the form opens at its designed size, centred; on one
        ' 1024 wide or narrower it is maximized.
        If (SCreenSize.Width > 1024) Then
            Me.WindowState = FormWindowState.Normal
            Me.StartPosition = FormStartPosition.CenterScreen
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
        ToolStripMenuItem4_Click(sender, e)
        ' Tests 9 and 10 share the saved pair of columns, as FrmCHsel reads them.
        Try
            dataAnalysis.DataLoc(0) = My.Settings.S90
            dataAnalysis.DataLoc(1) = My.Settings.S91
        Catch ex As Exception
        End Try
        ' Plot 0 is the angle and plot 1 the torque throughout this form: the mouse-move readout,
        ' the visibility labels and the export arrays all use this order.
        WaveformGraph1.Plots(0).Tag = "转向盘转角"
        WaveformGraph1.Plots(1).Tag = "转向盘力矩"
        ShowFXP()

        ' calculate9 fills rows 0 to 5, calculate10 rows 0 and 1.
        Dim names() As String = {"转角过零时转向盘力矩/[Nm]", "转角过零时转向盘切向力/[N]", "负向最大转角/[deg]", "正向最大转角/[deg]", "正负最大转角之差/[deg]", "转向盘总圈数/[圈]"}
        DataGridView1.Rows.Clear()
        ' Six rows for test 9 and two for any other project, so the loop labels only as many rows
        ' as exist; for Frm10 only the first two names are used. Column 0 holds the label.
        DataGridView1.Rows.Add(If(project = 9, 6, 2))
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Item(0, i).Value = names(i)
        Next
    End Sub

    ''' <summary>calculate9/10 turn torque into rim force with the wheel diameter AutoFXP (cm).</summary>
    Private Sub ShowFXP()
        ' Shows AutoFXP as the stored text; it is called again after FrmSet closes, so the label
        ' follows an edited diameter.
        Label3.Text = "转向盘直径：" & My.Settings.AutoFXP & " cm"
    End Sub

    Private Sub 所有数据ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 所有数据ToolStripMenuItem.Click
        ' These shared fields must point at this form's controls before DataIn runs, because
        ' DataIn, findata, GetData and IsoExport all work through them rather than through
        ' parameters.
        dataAnalysis.fenxi_graph = WaveformGraph1 : dataAnalysis.fenxi_tormerel_graph0 = tormerel_graph0 : dataAnalysis.fenxi_StatusStrip = StatusStrip1
        ' Only a result of 0 goes on to copy the interval and save the column pair; 1 returns
        ' without a message and 2 reports an import error.
        Select Case dataAnalysis.DataIn(project)
            Case 0
            Case 1 : Exit Sub
            Case 2 : MsgBox("文件导入错误！") : Exit Sub
        End Select
        Dt = dataAnalysis.fenxi_dt : Numericdt.Value = Dt
        ' The chosen column pair is saved at once so the next Load restores it.
        My.Settings.S90 = dataAnalysis.DataLoc(0) : My.Settings.S91 = dataAnalysis.DataLoc(1) : My.Settings.Save()
    End Sub

    ''' <summary>
    ''' With its LED off a run button takes the data between the cursors as run n; with it lit
    ''' the run is plotted again.
    ''' </summary>
    Private Sub RunButton(ByVal n As Integer, ByVal led As NationalInstruments.UI.WindowsForms.Led, ByVal button As Button)
        ' Starts empty; GetData fills it with run n's data for the replot branch.
        Dim fenxi_data As Double(,) = New Double(-1, -1) {}
        ' The run's LED and button are stored in the shared arrays before either branch, so
        ' findata and GetData see the controls of this form and run.
        dataAnalysis.fenxi_led(n) = led : dataAnalysis.fenxi_button(n) = button
        ' The interval as shown in Numericdt, possibly edited, is what findata and the replot use.
        dataAnalysis.fenxi_dt = Numericdt.Value
        If Not led.Value Then
            dataAnalysis.findata(project, n)
        Else
            ' Each row of fenxi_data becomes one plot, its x values starting at 0 and stepping by
            ' fenxi_dt.
            dataAnalysis.GetData(n, fenxi_data) : dataAnalysis.fenxi_graph.PlotYMultiple(fenxi_data, NationalInstruments.UI.DataOrientation.DataInRows, 0, dataAnalysis.fenxi_dt)
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        RunButton(1, Led1, Button1)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        RunButton(2, Led2, Button2)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        RunButton(3, Led3, Button3)
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        ' 返回原始数据: the imported channels again, with two cursors to pick the next run.
        Try
            ' Re-plots the two imported channels kept in dataAnalysis; any failure, such as
            ' nothing imported yet, is shown as a message instead of being raised.
            WaveformGraph1.Plots.Item(0).PlotY(dataAnalysis.fenxi_data0)
            WaveformGraph1.Plots.Item(1).PlotY(dataAnalysis.fenxi_data1)
            Me.Cursor = Cursors.Arrow
            tormerel_graph0.AddCursors(2, Color.FromArgb(255, 0, 255), 0)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "绘图失败")
        End Try
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        My.Settings.S90 = dataAnalysis.DataLoc(0) : My.Settings.S91 = dataAnalysis.DataLoc(1) : My.Settings.Save()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel ' ends ShowDialog first: Mono leaves the menu disabled when a shown dialog is only disposed
        ' Setting DialogResult first, as noted above, ends the modal loop before the form is
        ' disposed.
        Me.Dispose()
    End Sub

    Private Sub 读取当前车辆信息ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 读取当前车辆信息ToolStripMenuItem.Click
        FrmSet.ShowDialog()
        ShowFXP()
    End Sub

    Private Sub Numericdt_AfterChangeValue(sender As Object, e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles Numericdt.AfterChangeValue
        ' A zero interval is shown in red; RunButton copies this value into fenxi_dt, and
        ' IsoSave2in uses 1 / fenxi_dt as the sample rate of the export.
        Numericdt.BackColor = If(Numericdt.Value = 0, Color.Red, Color.White)
    End Sub

#Region "曲线"
    Private Sub WaveformGraph1_CursorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles WaveformGraph1.CursorChanged
        ' The readout label is visible only while the graph shows the Hand or SizeWE pointer.
        Labelgb99.Visible = WaveformGraph1.Cursor.Handle = Cursors.Hand.Handle Or WaveformGraph1.Cursor.Handle = Cursors.SizeWE.Handle
    End Sub

    Private Sub WaveformGraph1_MouseDown(sender As Object, e As MouseEventArgs) Handles WaveformGraph1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The menu opens at the position the last PlotAreaMouseMove stored in result, not at
            ' e.Location.
            ContextMenuStrip1.Show(WaveformGraph1, CInt(result.xmouse), CInt(result.ymouse))
        End If
    End Sub

    Private Sub WaveformGraph1_PlotAreaMouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles WaveformGraph1.PlotAreaMouseMove
        Dim xmin As Double = WaveformGraph1.XAxes(0).Range.Minimum
        Dim xmax As Double = WaveformGraph1.XAxes(0).Range.Maximum
        Dim pxy As PointF = WaveformGraph1.PointToVirtual(e.Location)
        ' PointToVirtual gives the pointer as a fraction of the plot area; mapped linearly onto
        ' the axis range, an x range of 0 to 2000 and a fraction of 0.25 give px = 500.
        Dim px As Double = xmin + pxy.X * (xmax - xmin)
        Dim py As Double = WaveformGraph1.YAxes(0).Range.Minimum + pxy.Y * (WaveformGraph1.YAxes(0).Range.Maximum - WaveformGraph1.YAxes(0).Range.Minimum)
        ToolStripStatusLabel1.Text = "X:" + px.ToString("0") + " Y:" + py.ToString("0.00")
        result.xmouse = e.X
        result.ymouse = e.Y
        ' While a cursor is dragged, the values at the nearer cursor; its Tag is what Save2in exports from.
        If Windows.Forms.Control.MouseButtons = Windows.Forms.MouseButtons.Left And (WaveformGraph1.Cursor.Handle = Cursors.Hand.Handle Or WaveformGraph1.Cursor.Handle = Cursors.SizeWE.Handle) Then
            Try
                Dim xvalue, yvalue As Double
                ' Reads plot 0 at index px, so xvalue becomes that sample's x, which is then
                ' compared with both cursor positions.
                WaveformGraph1.Plots(0).GetDataPoint(CInt(px), xvalue, yvalue)
                Dim xCursor1 As Integer = CInt(WaveformGraph1.Cursors.Item(0).XPosition)
                Dim xCursor2 As Integer = CInt(WaveformGraph1.Cursors.Item(1).XPosition)
                ' The nearer cursor wins, and a tie goes to cursor 2. With cursors at 100 and 400
                ' and xvalue 200, the distances are 100 and 200, so cursor 1 is chosen and its Tag
                ' becomes 100. Only the chosen cursor's Tag is refreshed on each move.
                If Math.Abs(xCursor1 - xvalue) < Math.Abs(xCursor2 - xvalue) Then
                    xvalue = xCursor1
                    WaveformGraph1.Cursors(0).Tag = xCursor1
                Else
                    xvalue = xCursor2
                    WaveformGraph1.Cursors(1).Tag = xCursor2
                End If
                Dim RU As String = "X:" & xvalue.ToString("0.000") & vbCrLf
                RU = RU & "dx:" & Math.Abs(xCursor2 - xCursor1).ToString("0.000") & vbCrLf
                ' Both plots are read at the chosen cursor's index, so the angle and torque shown
                ' belong to the same sample.
                WaveformGraph1.Plots(0).GetDataPoint(CInt(xvalue), xvalue, yvalue)
                RU = RU & "转向盘转角:" & yvalue.ToString("0.000") & vbCrLf
                WaveformGraph1.Plots(1).GetDataPoint(CInt(xvalue), xvalue, yvalue)
                RU = RU & "转向盘力矩:" & yvalue.ToString("0.000") & vbCrLf
                Labelgb99.Text = RU
                ' The label goes to the half away from the pointer: left edge 86 when the pointer
                ' is in the right half, 605 otherwise.
                If px > xmin + (xmax - xmin) / 2 Then
                    Labelgb99.Left = 86
                Else
                    Labelgb99.Left = 605
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        WaveformGraph1.Plots(0).Visible = Not WaveformGraph1.Plots(0).Visible
        ' A label is black while its plot is visible and grey while it is hidden.
        Label1.ForeColor = IIf(WaveformGraph1.Plots(0).Visible, Color.Black, Color.Gray)
    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click
        WaveformGraph1.Plots(1).Visible = Not WaveformGraph1.Plots(1).Visible
        Label5.ForeColor = IIf(WaveformGraph1.Plots(1).Visible, Color.Black, Color.Gray)
    End Sub

    ''' <summary>
    ''' These handlers each pass one call on to tormerel_graph0; a menu item and a toolbar button
    ''' share a handler through the Handles list.
    ''' </summary>
    Private Sub 满幅显示ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 满幅显示ToolStripMenuItem.Click, ToolStripButton1.Click
        tormerel_graph0.AutoScale("XY", 0)
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click, ToolStripButton5.Click
        tormerel_graph0.AddCursors(2, Color.FromArgb(255, 0, 255), 0)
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

    Private Sub XToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles XToolStripMenuItem2.Click, ToolStripButton2.Click, ToolStripSplitButton1.ButtonClick
        tormerel_graph0.ZoomXY("x", 0)
    End Sub

    Private Sub Y放大ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Y放大ToolStripMenuItem.Click, ToolStripButton3.Click
        tormerel_graph0.ZoomXY("y", 0)
    End Sub

    Private Sub XYToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles XYToolStripMenuItem.Click, ToolStripButton4.Click
        tormerel_graph0.ZoomXY("xy", 0)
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
        ' FrmFilter is given the mode and the graph before it is shown modally.
        My.Forms.FrmFilter.xyType = "graph"
        My.Forms.FrmFilter.Cwgraph = WaveformGraph1
        My.Forms.FrmFilter.ShowDialog()
    End Sub

    Private Sub 打开OToolStripButton_Click(sender As Object, e As EventArgs) Handles 打开OToolStripButton.Click
        所有数据ToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        StatusStrip1.Items.Item(2).Text = CStr(Now())
    End Sub
#End Region

#Region "导出数据"
    Private Sub INTESTs数据文件inToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles INTESTs数据文件inToolStripMenuItem.Click, 保存SToolStripButton.Click
        ' False exports the .in file and True the tab-separated .xls; both use the arrays below.
        dataAnalysis.IsoExport(SaveFileDialog1, False, ExportNames, ExportDes, ExportUnits)
    End Sub

    Private Sub MicrosoftExcelxlsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MicrosoftExcelxlsToolStripMenuItem.Click, ToolStripButton8.Click
        dataAnalysis.IsoExport(SaveFileDialog1, True, ExportNames, ExportDes, ExportUnits)
    End Sub

    ''' <summary>The exported channels' names, descriptions and units, in plot order.</summary>
    Private ReadOnly ExportNames() As String = {"CH02", "CH03"}
    Private ReadOnly ExportDes() As String = {"转向盘转角 ", "转向盘力矩 "}
    Private ReadOnly ExportUnits() As String = {"°", "N.m"}
#End Region
End Class
