Option Compare Text

Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms

Partial Public Class Frm13
    Inherits System.Windows.Forms.Form

#Region "导入数据及识别"
    ''' <summary>
    ''' Gives dataAnalysis this form's graph, graph menu and status strip before DataIn(13) runs, so
    ''' the import works on this screen's controls; after a good import the time step is shown and
    ''' the channel columns are stored.
    ''' </summary>
    Private Sub 所有数据ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 所有数据ToolStripMenuItem.Click, 打开OToolStripButton.Click
        dataAnalysis.fenxi_graph = WaveformGraph1
        dataAnalysis.fenxi_tormerel_graph0 = tormerel_graph0
        dataAnalysis.fenxi_StatusStrip = StatusStrip1
        ' Per the case notes, DataIn returns 0 when the import succeeded, 1 when the user
        ' cancelled and 2 on a file error; any other value falls through and is handled like 0.
        Select Case dataAnalysis.DataIn(13)
            Case 0 '导入成功
            Case 1 '用户取消
                Exit Sub
            Case 2
                MsgBox("文件导入错误！")
                Exit Sub
        End Select
        ' Dt and Numericdt take the sample interval the import set in fenxi_dt; FindRun later
        ' reads Numericdt back, so an edit there changes the step used for identification and
        ' replots.
        Dt = dataAnalysis.fenxi_dt
        Numericdt.Value = Dt
        ' The six column positions DataLoc(0) to DataLoc(5) are written to S130 to S135 and saved
        ' at once, so they are kept even if the form is never left through Button15.
        My.Settings.S130 = dataAnalysis.DataLoc(0)
        My.Settings.S131 = dataAnalysis.DataLoc(1)
        My.Settings.S132 = dataAnalysis.DataLoc(2)
        My.Settings.S133 = dataAnalysis.DataLoc(3)
        My.Settings.S134 = dataAnalysis.DataLoc(4)
        My.Settings.S135 = dataAnalysis.DataLoc(5)
        My.Settings.Save()
        ' Marks that the graph holds the whole imported record; FindRun clears the mark and
        ' ToolStripMenuItem2 sets it again.
        isOrigDataPlots = True
    End Sub

    ''' <summary>识别第 n 次数据（左转 1–3，右转 4–6）；已识别的再次点击只重画该次数据。</summary>
    Private Sub FindRun(ByVal n As Integer, ByVal led As Led, ByVal btn As Button)
        ' Starts as an empty two-dimensional array and is handed to GetData in the replot branch;
        ' whatever it then holds is drawn with one channel per row.
        Dim dataPoints(-1, -1) As Double
        ' Slot n of fenxi_led and fenxi_button is set on every click, ahead of either branch, so
        ' the slot always points at the controls of the button just pressed.
        dataAnalysis.fenxi_led(n) = led
        dataAnalysis.fenxi_button(n) = btn
        dataAnalysis.fenxi_dt = Numericdt.Value
        ' The Led is the run's done flag: unlit, findata(13, n) identifies the run; lit, the
        ' stored run is only drawn again and findata is not called.
        If Not led.Value Then
            dataAnalysis.findata(13, n)
        Else
            dataAnalysis.GetData(n, dataPoints)
            ' Rows are channels and x starts at 0 with step fenxi_dt; with a step of 0.01 s, 100
            ' points cover one second.
            dataAnalysis.fenxi_graph.PlotYMultiple(dataPoints, DataOrientation.DataInRows, 0, dataAnalysis.fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

    ''' <summary>
    ''' Button1 to Button6 each pass their own number and matching Led, so run n's state always sits
    ''' in slot n.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        FindRun(1, Led1, Button1)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        FindRun(2, Led2, Button2)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        FindRun(3, Led3, Button3)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        FindRun(4, Led4, Button4)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        FindRun(5, Led5, Button5)
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        FindRun(6, Led6, Button6)
    End Sub

    ''' <summary>
    ''' Draws the six imported channels fenxi_data0 to fenxi_data5 into plots 0 to 5, the same order
    ''' as the export tables, then puts the arrow pointer and two cursors back; any exception is
    ''' shown in a message box and the rest is skipped.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        Try
            WaveformGraph1.Plots(0).PlotY(dataAnalysis.fenxi_data0)
            WaveformGraph1.Plots(1).PlotY(dataAnalysis.fenxi_data1)
            WaveformGraph1.Plots(2).PlotY(dataAnalysis.fenxi_data2)
            WaveformGraph1.Plots(3).PlotY(dataAnalysis.fenxi_data3)
            WaveformGraph1.Plots(4).PlotY(dataAnalysis.fenxi_data4)
            WaveformGraph1.Plots(5).PlotY(dataAnalysis.fenxi_data5)
            Me.Cursor = Cursors.Arrow
            tormerel_graph0.AddCursors(2, Color.FromArgb(255, 0, 255), 0)
            isOrigDataPlots = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "绘图失败")
        End Try
    End Sub
#End Region

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        ' Every one of the six Leds must be lit; a single unlit run stops the report.
        If Not Led1.Value Or Not Led2.Value Or Not Led3.Value Or Not Led4.Value Or Not Led5.Value Or Not Led6.Value Then
            MsgBox("请先识别数据，并进行计算，然后再生成报告")
            Exit Sub
        End If
        ' IsoReport gets the test number 13 with the result grid and the graph.
        dataAnalysis.IsoReport(13, DataGridView1, WaveformGraph1)
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        ' Leaving saves the same six column settings as a successful import does.
        My.Settings.S130 = dataAnalysis.DataLoc(0)
        My.Settings.S131 = dataAnalysis.DataLoc(1)
        My.Settings.S132 = dataAnalysis.DataLoc(2)
        My.Settings.S133 = dataAnalysis.DataLoc(3)
        My.Settings.S134 = dataAnalysis.DataLoc(4)
        My.Settings.S135 = dataAnalysis.DataLoc(5)
        My.Settings.Save()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel ' ends ShowDialog first: Mono leaves the menu disabled when a shown dialog is only disposed
        Me.Dispose()
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        WaveformGraph1.Plots(0).Visible = Not WaveformGraph1.Plots(0).Visible
        Label1.ForeColor = IIf(WaveformGraph1.Plots(0).Visible, Color.Black, Color.Gray)
        ' Switching the Y axis to Fixed and back to AutoScaleExact sets it to auto-scale anew
        ' after the set of visible plots has changed.
        WaveformGraph1.YAxes(0).Mode = AxisMode.Fixed
        WaveformGraph1.YAxes(0).Mode = AxisMode.AutoScaleExact
    End Sub

    ''' <summary>
    ''' Same toggle as Label1, for plot 1.
    ''' </summary>
    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click
        WaveformGraph1.Plots(1).Visible = Not WaveformGraph1.Plots(1).Visible
        Label5.ForeColor = IIf(WaveformGraph1.Plots(1).Visible, Color.Black, Color.Gray)
        WaveformGraph1.YAxes(0).Mode = AxisMode.Fixed
        WaveformGraph1.YAxes(0).Mode = AxisMode.AutoScaleExact
    End Sub

#Region "图形工具"
    Private Sub 满幅显示ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 满幅显示ToolStripMenuItem.Click, ToolStripButton1.Click
        ' Each graph tool hands one action to tormerel_graph0 with a last argument of 0; the axis
        ' letters are passed in mixed case, as "XY", "xy" or "x".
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
        ' Each tick writes the current date and time into status item 2.
        StatusStrip1.Items(2).Text = CStr(Now)
    End Sub
#End Region

#Region "导出数据"
    ''' <summary>
    ''' Both export handlers pass the three channel tables below; the Excel item passes True and the
    ''' other item False.
    ''' </summary>
    Private Sub INTESTs数据文件inToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles INTESTs数据文件inToolStripMenuItem.Click, 保存SToolStripButton.Click
        dataAnalysis.IsoExport(SaveFileDialog1, False, ExportNames, ExportDes, ExportUnits)
    End Sub

    Private Sub MicrosoftExcelxlsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MicrosoftExcelxlsToolStripMenuItem.Click, ToolStripButton8.Click
        dataAnalysis.IsoExport(SaveFileDialog1, True, ExportNames, ExportDes, ExportUnits)
    End Sub

    ''' <summary>The exported channels' names, descriptions and units, in plot order.</summary>
    Private ReadOnly ExportNames() As String = {"CH01", "CH02", "CH03", "CH04", "CH05", "CH06"}
    ''' <summary>
    ''' Six entries, one per plot in the order ToolStripMenuItem2 fills them; each description ends
    ''' with a space.
    ''' </summary>
    Private ReadOnly ExportDes() As String = {"汽车前进车速 ", "转向盘转角 ", "转向盘力矩 ", "侧向加速度 ", "横摆角速度 ", "车身侧倾角 "}
    ''' <summary>
    ''' Units in the same order, so entry i of all three tables describes plot i.
    ''' </summary>
    Private ReadOnly ExportUnits() As String = {"km/h", "°", "N.m", "m/s^2", "°/s", "°"}
#End Region
End Class
