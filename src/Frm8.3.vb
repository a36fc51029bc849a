' Analyses steering test data and shows it on one waveform graph and one XY graph. The
' dataAnalysis module holds the shared state. Importing gives it this form's graph, graph menu and
' status strip. After that, the four cycle buttons either pass their cycle to dataAnalysis.findata
' or plot that cycle's data through dataAnalysis.fenxi_graph. Load must build tormerel_graph0
' before the two cursors are added, because the drag readout in PlotAreaMouseMove depends on those
' cursors. DataLoc slots 0 to 4 are kept in settings S80 to S84: they are read in Load and saved
' after each import and on close. Button16 fills a Word template from the result grid and the five
' curve menus.
Option Compare Text

Imports System.Windows.Forms
Imports NationalInstruments.UI
Imports System.Math
Imports System.Drawing.Drawing2D

Partial Public Class Frm8
    Inherits System.Windows.Forms.Form

    Private Sub MainMenu_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)
    End Sub
    ''' <summary>
    ''' Shows the default instance of Frm5 and hides this form instead of closing it, so its graph
    ''' and settings state are kept.
    ''' </summary>
    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Frm5.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' The graph, graph menu and status strip are handed to dataAnalysis before DataIn(8), so the
    ''' import can draw on this form and report to it. A result of 2 shows an import error and a
    ''' result of 1 returns silently; any other result carries on.
    ''' </summary>
    Private Sub 所有数据ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 所有数据ToolStripMenuItem.Click
        dataAnalysis.fenxi_graph = WaveformGraph1
        dataAnalysis.fenxi_tormerel_graph0 = tormerel_graph0
        dataAnalysis.fenxi_StatusStrip = StatusStrip1

        Dim SE As Integer = dataAnalysis.DataIn(8)
        If SE = 2 Then
            MsgBox("文件导入错误！")
            Exit Sub
        End If
        If SE = 1 Then
            Exit Sub
        End If

        ' plotTimer is stopped only after an import that succeeded; both early exits leave it as
        ' it was.
        plotTimer.Enabled = False

        ' The time step reported by the import is shown in Numericdt. Every cycle button copies it
        ' back into fenxi_dt before plotting.
        Dt = dataAnalysis.fenxi_dt
        Numericdt.Value = Dt
        XYGraph1.Visible = False

        ' DataLoc slots are saved straight after the import, as well as in Button15, so they
        ' persist even if the form never reaches Button15.
        My.Settings.S80 = dataAnalysis.DataLoc(0)
        My.Settings.S81 = dataAnalysis.DataLoc(1)
        My.Settings.S82 = dataAnalysis.DataLoc(2)
        My.Settings.S83 = dataAnalysis.DataLoc(3)
        My.Settings.S84 = dataAnalysis.DataLoc(4)
        My.Settings.Save()
        ' Marks the graph as showing the raw imported channels; each cycle button clears this flag
        ' after it runs.
        isOrigDataPlots = True
    End Sub

    ''' <summary>
    ''' A zero step turns the box red because the cycle buttons use this value as the x increment.
    ''' For example, 0.01 gives white and 0 gives red.
    ''' </summary>
    Private Sub Numericdt_AfterChangeValue(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles Numericdt.AfterChangeValue
        If Numericdt.Value = 0 Then
            Numericdt.BackColor = Color.Red
        Else
            Numericdt.BackColor = Color.White
        End If
    End Sub

    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Closing goes through Button15, which saves slots 0 to 4 to S80 to S84 (read in Load) and
    ''' then disposes the form.
    ''' </summary>
    Private Sub Frm8_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Button15_Click_1(sender, e)
    End Sub

    ''' <summary>
    ''' The graph menu is created first because ToolStripMenuItem4_Click, called below, adds cursors
    ''' through it. Screens wider than 1024 px open a normal, centred window; screens 1024 px wide
    ''' or less open maximized.
    ''' </summary>
    Private Sub Form1sxsy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tormerel_graph0 = New TORMEREL_Graph_Menu(WaveformGraph1)
        StatusStrip1.Items(0).Text = "请导入要进行处理的数据，或开始采集！"
        If Not My.Settings.AutoName = "" Then
            Me.Text &= "   当前车辆名称：" & My.Settings.AutoName
        End If
        WaveformGraph1.SendToBack()
        Dim rect As System.Drawing.Rectangle = System.Windows.Forms.Screen.PrimaryScreen.Bounds
        Dim screenWidth As Integer = rect.Width
        If screenWidth > 1024 Then
            Me.WindowState = FormWindowState.Normal
            Me.StartPosition = FormStartPosition.CenterScreen
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
        ' Adds two magenta cursors to graph 0. The readout in PlotAreaMouseMove picks the nearer
        ' of these cursors.
        ToolStripMenuItem4_Click(sender, e)

        ' Any exception while reading the saved slots is swallowed, so DataLoc keeps whatever
        ' values it held before.
        Try

            dataAnalysis.DataLoc(0) = My.Settings.S80
            dataAnalysis.DataLoc(1) = My.Settings.S81
            dataAnalysis.DataLoc(2) = My.Settings.S82
            dataAnalysis.DataLoc(3) = My.Settings.S83
            dataAnalysis.DataLoc(4) = My.Settings.S84
        Catch ex As Exception
        End Try

        ' The tags name the five channels in plot order: speed, steering-wheel angle,
        ' steering-wheel torque, lateral acceleration and yaw rate. The drag readout and the label
        ' toggles use the same order.
        WaveformGraph1.Plots(0).Tag = "汽车前进速度"
        WaveformGraph1.Plots(1).Tag = "转向盘转角"
        WaveformGraph1.Plots(2).Tag = "转向盘力矩"
        WaveformGraph1.Plots(3).Tag = "侧向加速度"
        WaveformGraph1.Plots(4).Tag = "横摆角速度"

        ' Adds 20 result rows, with the quantity names in column 0. Button16 copies columns 1 to 7
        ' of these rows into the report.
        DataGridView1.Rows.Add(20)      '“添加用于显示数据的行"
        With DataGridView1
            .Item(0, 0).Value = "平均转向刚度/[Nm/(º)]"
            .Item(0, 1).Value = "转向盘中间位置转向刚度/[Nm/(º)]"
            .Item(0, 2).Value = "转向摩擦力矩/Nm"
            .Item(0, 3).Value = "转向盘转角迟滞/(º)"
            .Item(0, 4).Value = "横摆角速度增益/(1/s)"
            .Item(0, 5).Value = "横摆角速度响应滞后时间/s"
            .Item(0, 6).Value = "横摆角速度响应迟滞/Nm"
            .Item(0, 7).Value = "平均转向灵敏度/[m/s2/(º)]"
            .Item(0, 8).Value = "最小转向灵敏度/[m/s2/(º)]"
            .Item(0, 9).Value = "1 m/s2时转向灵敏度/[m/s2/(º)]"
            .Item(0, 10).Value = "侧向加速度迟滞/(m/s2)"
            .Item(0, 11).Value = "转向盘转角迟滞/(º)"
            .Item(0, 12).Value = "转向迟滞/(º)"
            .Item(0, 13).Value = "0 m/s2时转向盘力矩/Nm"
            .Item(0, 14).Value = "1 m/s2时转向盘力矩/Nm"
            .Item(0, 15).Value = "0 Nm时侧向加速度/(m/s2)"
            .Item(0, 16).Value = "0 m/s2时转向盘力矩梯度/[Nm/(m/s2)]"
            .Item(0, 17).Value = "1 m/s2时转向盘力矩梯度/[Nm/(m/s2)]"
            .Item(0, 18).Value = "转向盘力矩迟滞/Nm"
            .Item(0, 19).Value = "侧向加速度迟滞/(m/s2)"
        End With

    End Sub

    ''' <summary>
    ''' The readout label is shown only while the graph's cursor is Hand or SizeWE, the same test
    ''' that gates the readout in PlotAreaMouseMove.
    ''' </summary>
    Private Sub WaveformGraph1_CursorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WaveformGraph1.CursorChanged
        If WaveformGraph1.Cursor.Handle = Cursors.Hand.Handle Or WaveformGraph1.Cursor.Handle = Cursors.SizeWE.Handle Then
            Labelgb99.Visible = True
        Else
            Labelgb99.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The context menu opens at the pixel position last stored by PlotAreaMouseMove in
    ''' result.xmouse and result.ymouse, not at e.X and e.Y.
    ''' </summary>
    Private Sub WaveformGraph1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles WaveformGraph1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip1.Show(WaveformGraph1, result.xmouse, result.ymouse)
        End If
    End Sub

    ''' <summary>
    ''' PointToVirtual gives the pointer as a fraction of the plot area, and each value is min +
    ''' fraction × (max − min). With an X range of 0 to 100 and a fraction of 0.25, the status bar
    ''' shows X:25.
    ''' </summary>
    Private Sub WaveformGraph1_PlotAreaMouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles WaveformGraph1.PlotAreaMouseMove

        Dim xmin As Double = WaveformGraph1.XAxes.Item(0).Range.Minimum

        Dim xmax As Double = WaveformGraph1.XAxes.Item(0).Range.Maximum

        Dim pt As PointF = WaveformGraph1.PointToVirtual(New Point(e.X, e.Y))
        Dim XVal As Double = xmin + pt.X * (xmax - xmin)

        Dim ymin As Double = WaveformGraph1.YAxes.Item(0).Range.Minimum
        Dim ymax As Double = WaveformGraph1.YAxes.Item(0).Range.Maximum
        pt = WaveformGraph1.PointToVirtual(New Point(e.X, e.Y))
        Dim YVal As Double = ymin + pt.Y * (ymax - ymin)

        ToolStripStatusLabel1.Text = "X:" & XVal.ToString("0") & " Y:" & YVal.ToString("0.00")
        ' These pixel coordinates are kept for MouseDown, which opens the context menu at them.
        result.xmouse = e.X
        result.ymouse = e.Y

        Dim tip As String = ""
        Dim x As Integer = 86
        Dim y As Integer = 605

        ' The readout updates only while the left button is held and the cursor shows Hand or
        ' SizeWE, that is, while a cursor is being dragged.
        If Control.MouseButtons = Windows.Forms.MouseButtons.Left And (WaveformGraph1.Cursor.Handle = Cursors.Hand.Handle Or WaveformGraph1.Cursor.Handle = Cursors.SizeWE.Handle) Then
            Dim VY As Double
            Dim XData As Double
            Try
                ' XData first takes the plot 0 x returned near XVal. It is then replaced by
                ' whichever cursor is nearer, and that cursor's position is stored in its Tag. For
                ' example, with cursors at 2.0 and 5.0 and XData at 4.1, cursor 1 wins and XData
                ' becomes 5.0.
                WaveformGraph1.Plots(0).GetDataPoint(XVal, XData, VY)
                ' The cursor positions are kept unrounded, so on a graph plotted with step fenxi_dt
                ' the X and dx shown are times to three decimals.
                Dim x0 As Double = WaveformGraph1.Cursors(0).XPosition
                Dim x1 As Double = WaveformGraph1.Cursors(1).XPosition
                If Abs(x0 - XData) < Abs(x1 - XData) Then
                    XData = x0
                    WaveformGraph1.Cursors(0).Tag = x0
                Else
                    XData = x1
                    WaveformGraph1.Cursors(1).Tag = x1
                End If

                tip &= "X:" & XData.ToString("0.000") & vbNewLine
                tip &= "dx:" & Abs(x1 - x0).ToString("0.000") & vbNewLine
                WaveformGraph1.Plots(0).GetDataPoint(XData, XData, VY)
                tip &= "车速:" & VY.ToString("0.000") & vbNewLine
                ' XData is passed as both the lookup x and the output, so each lookup starts from
                ' the x returned by the one before.
                WaveformGraph1.Plots(1).GetDataPoint(XData, XData, VY)
                tip &= "转角:" & VY.ToString("0.000") & vbNewLine
                WaveformGraph1.Plots(2).GetDataPoint(XData, XData, VY)
                tip &= "力矩:" & VY.ToString("0.000") & vbNewLine
                WaveformGraph1.Plots(3).GetDataPoint(XData, XData, VY)
                tip &= "侧向加速度:" & VY.ToString("0.000") & vbNewLine
                WaveformGraph1.Plots(4).GetDataPoint(XData, XData, VY)
                tip &= "横摆角速度:" & VY.ToString("0.000") & vbNewLine

                Labelgb99.Text = tip

                ' The label moves to the side away from the pointer. With an X range of 0 to 10
                ' and XVal at 7, which is past the midpoint of 5, Left becomes 86; at 3 it becomes
                ' 605.
                If XVal > WaveformGraph1.XAxes(0).Range.Minimum + (WaveformGraph1.XAxes(0).Range.Maximum - WaveformGraph1.XAxes(0).Range.Minimum) / 2 Then
                    Labelgb99.Left = x
                Else
                    Labelgb99.Left = y
                End If

            Catch ex As Exception
            End Try

        End If

    End Sub

    Private Sub DrawCalData(ByVal index As Integer)

    End Sub

    ''' <summary>
    ''' Handles Button2, which is cycle 2. The LED and button are registered in slot 2 of
    ''' dataAnalysis and the current step is copied in. While the LED is unlit, the work is passed
    ''' to findata(8, 2). Once it is lit, data2, which starts as an empty array, is passed to
    ''' GetData and its rows are plotted as separate plots from plot 0 with x increment fenxi_dt.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim data2(-1, -1) As Double
        dataAnalysis.fenxi_led(2) = Led2
        dataAnalysis.fenxi_button(2) = Button2
        dataAnalysis.fenxi_dt = Numericdt.Value
        If Not Led2.Value Then
            dataAnalysis.findata(8, 2)
        Else
            dataAnalysis.GetData(2, data2)


            dataAnalysis.fenxi_graph.PlotYMultiple(data2, DataOrientation.AcrossRows, 0, dataAnalysis.fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

    ''' <summary>
    ''' Handles Button3, which is cycle 3, and follows the same unlit/lit flow in slot 3.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim data1(-1, -1) As Double
        dataAnalysis.fenxi_led(3) = Led3
        dataAnalysis.fenxi_button(3) = Button3
        dataAnalysis.fenxi_dt = Numericdt.Value
        If Not Led3.Value Then
            dataAnalysis.findata(8, 3)
        Else
            dataAnalysis.GetData(3, data1)


            dataAnalysis.fenxi_graph.PlotYMultiple(data1, DataOrientation.AcrossRows, 0, dataAnalysis.fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

    ''' <summary>
    ''' Handles Button4, which is cycle 4, and follows the same flow in slot 4.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim data0(-1, -1) As Double
        dataAnalysis.fenxi_led(4) = Led4
        dataAnalysis.fenxi_button(4) = Button4
        dataAnalysis.fenxi_dt = Numericdt.Value
        If Not Led4.Value Then
            dataAnalysis.findata(8, 4)
        Else
            dataAnalysis.GetData(4, data0)


            dataAnalysis.fenxi_graph.PlotYMultiple(data0, DataOrientation.AcrossRows, 0, dataAnalysis.fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub


    Private Sub Caldata(ByVal index As Integer)

    End Sub

    ''' <summary>
    ''' Plots ten steady lateral accelerations from −3 to 3 m/s², with 0 left out, against ws. As
    ''' filled here, ws holds only zeros. XYGraph1 is shown over the waveform graph.
    ''' </summary>
    Private Sub 平均橫摆角速度与车速关系图ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ws(9) As Double
        Dim STEADY() As Double = New Double() {-3.0, -2.5, -2.0, -1.5, -1.0, 1.0, 1.5, 2.0, 2.5, 3}
        XYGraph1.ClearData()
        XYGraph1.Visible = True
        XYGraph1.PlotXY(STEADY, ws)
        XYGraph1.YAxes.Item(0).Caption = "橫摆角速度响应时间,s"
        XYGraph1.XAxes(0).Caption = "稳态侧向加速度,m/s^2"
    End Sub

    Private Sub 平均转向盘转角与车速关系图ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ws(9) As Double
        Dim wsOUT(9) As Double
        Dim steady As Double

        Dim OUTSTEADY As Double

        Dim I As Long = 0
        Dim L As Long
        Dim tb1 As New TextBox
    End Sub

    Private Sub 平均ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub 平均侧向加速度与车速关系图ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' This and the menu handlers below pass an axis string and graph index 0 to tormerel_graph0,
    ''' which must already have been built in Load.
    ''' </summary>
    Private Sub 满幅显示ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 满幅显示ToolStripMenuItem.Click
        tormerel_graph0.AutoScale("XY", 0)
    End Sub

    Private Sub XToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XToolStripMenuItem2.Click
        tormerel_graph0.ZoomXY("x", 0)
    End Sub


    Private Sub Y放大ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Y放大ToolStripMenuItem.Click
        tormerel_graph0.ZoomXY("y", 0)
    End Sub


    Private Sub XToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XToolStripMenuItem1.Click
        tormerel_graph0.PanXY("X", 0)
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        tormerel_graph0.AddCursors(2, Color.FromArgb(255, 0, 255), 0)
    End Sub

    ''' <summary>
    ''' Writes the current date and time into status item 2 on each tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        StatusStrip1.Items(2).Text = Now()
    End Sub

    Private Sub Y方向平移ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Y方向平移ToolStripMenuItem.Click
        tormerel_graph0.PanXY("y", 0)
    End Sub

    Private Sub XYToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XYToolStripMenuItem.Click
        tormerel_graph0.ZoomXY("xy", 0)
    End Sub
    ''' <summary>
    ''' With BW set, the plot area is switched to white just for the copy and then set to black,
    ''' whatever its colour was before. The clipboard is cleared before each image is placed on it.
    ''' </summary>
    Private Sub Copyxygraph(ByVal BW As Boolean)
        If BW Then
            XYGraph1.PlotAreaColor = Color.White
            Clipboard.Clear()
            Clipboard.SetImage(XYGraph1.ToImage())
            XYGraph1.PlotAreaColor = Color.Black
        Else
            Clipboard.Clear()
            Clipboard.SetImage(XYGraph1.ToImage())
        End If

    End Sub
    ''' <summary>
    ''' WriteAllText is called with append set to True, so the section template is added to the end
    ''' of the chosen file. Any write failure is shown under the 存储失败 title.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim s As String
        SaveFileDialog1.Filter = "设置文件(*.ini)|*.ini"
        SaveFileDialog1.InitialDirectory = Application.StartupPath & "\pinfen"
        SaveFileDialog1.ShowDialog()
        Dim filename As String
        filename = SaveFileDialog1.FileName
        s = vbNewLine & "[转角阶跃输入]" & vbNewLine & "[左转]" & vbNewLine & "T: "
        s &= vbNewLine & "[右转]" & vbNewLine & "T: "

        Try
            My.Computer.FileSystem.WriteAllText(filename, s, True)
            MsgBox("存储成功！")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "存储失败")
        End Try

    End Sub

    ''' <summary>
    ''' Hands the waveform graph and the type "graph" to FrmFilter through its shared fields before
    ''' showing it modally.
    ''' </summary>
    Private Sub 选择曲线ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 选择曲线ToolStripMenuItem.Click
        FrmFilter.xyType = "graph"
        FrmFilter.Cwgraph = WaveformGraph1
        FrmFilter.ShowDialog()
    End Sub
    Private Sub ToolStripMenuItem2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Settings are saved before DialogResult is set and the form is disposed. FormClosed also
    ''' calls this handler.
    ''' </summary>
    Private Sub Button15_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        My.Settings.S80 = dataAnalysis.DataLoc(0)
        My.Settings.S81 = dataAnalysis.DataLoc(1)
        My.Settings.S82 = dataAnalysis.DataLoc(2)
        My.Settings.S83 = dataAnalysis.DataLoc(3)
        My.Settings.S84 = dataAnalysis.DataLoc(4)
        My.Settings.Save()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel ' ends ShowDialog first: Mono leaves the menu disabled when a shown dialog is only disposed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Replots the five stored channels into plots 0 to 4.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Try
            XYGraph1.Visible = False

            WaveformGraph1.Plots(1).PlotY(dataAnalysis.fenxi_data1)
            WaveformGraph1.Plots(0).PlotY(dataAnalysis.fenxi_data0)
            WaveformGraph1.Plots(2).PlotY(dataAnalysis.fenxi_data2)
            WaveformGraph1.Plots(3).PlotY(dataAnalysis.fenxi_data3)
            WaveformGraph1.Plots(4).PlotY(dataAnalysis.fenxi_data4)

            ' The mark plot (plot 6) is drawn only when DataLoc(6) is neither 0 nor 255.
            If dataAnalysis.DataLoc(6) <> 0 And dataAnalysis.DataLoc(6) <> 255 Then
                WaveformGraph1.Plots(6).PlotY(dataAnalysis.fenxi_Mark)
            End If
            Me.Cursor = Cursors.Arrow
            ' Cursors are re-added after replotting. If any step above throws, the earlier plots
            ' stay drawn, isOrigDataPlots is left unchanged and the error is shown. ShowResult
            ' binds the graph menu to XYGraph1, so it is bound back to the waveform graph first.
            tormerel_graph0 = New TORMEREL_Graph_Menu(WaveformGraph1)
            tormerel_graph0.AddCursors(2, Color.FromArgb(255, 0, 255), 0)
            isOrigDataPlots = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "绘图失败")
        End Try

    End Sub

    ''' <summary>
    ''' Handles Button1, which is cycle 1. It follows the same flow in slot 1 but also hides
    ''' XYGraph1 before plotting.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim data1(-1, -1) As Double
        dataAnalysis.fenxi_led(1) = Led1
        dataAnalysis.fenxi_button(1) = Button1
        dataAnalysis.fenxi_dt = Numericdt.Value
        If Not Led1.Value Then
            dataAnalysis.findata(8, 1)
        Else
            dataAnalysis.GetData(1, data1)
            XYGraph1.Visible = False
            dataAnalysis.fenxi_graph.PlotYMultiple(data1, DataOrientation.AcrossRows, 0, dataAnalysis.fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

    ''' <summary>
    ''' Looks up Led1 to Led10 by name in GroupBox1 and calls Caldata with the number of each LED
    ''' that is lit. For example, if only Led3 is lit, Caldata(3) runs.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer
        Dim ledItem As NationalInstruments.UI.WindowsForms.Led
        For i = 0 To 9
            ledItem = GroupBox1.Controls("Led" & CStr(i + 1))
            If ledItem.Value Then
                Caldata(i + 1)
            End If
        Next
    End Sub

    Private Sub Button16_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        Dim Wapp, Wdoc, Wrange As Object
        Dim i, j As Integer
        Try
            ' The minimum, maximum and mean columns are filled only once all four cycles are lit.
            If Not Led1.Value Or Not Led2.Value Or Not Led3.Value Or Not Led4.Value Then
                MsgBox("请先识别数据，并进行计算，全部处理后再生成报告")
                Exit Sub
            End If
            ' Word is reached by late binding through CreateObject, so every member call below is
            ' resolved at run time. Any failure, including a missing template or bookmark, ends in
            ' the catch.
            Wapp = CreateObject("Word.Application")
            Wapp.Visible = True
            Wdoc = Wapp.Documents.open(Application.StartupPath + "\report\module\temp8.doc")

            Wrange = Wdoc.Bookmarks("time").Range
            Wrange.Text = CStr(Now)
            Wrange = Wdoc.Bookmarks("V").Range
            Wrange.Text = TextBox1.Text
            Wrange = Wdoc.Bookmarks("ay").Range
            Wrange.Text = TextBox4.Text
            Wrange = Wdoc.Bookmarks("wave").Range
            Wrange.Text = ComboBox1.Text

            ' Bookmark Di_j takes grid row i (1 to 20) in column j: 1 to 4 the cycles, then the
            ' minimum, maximum and mean.
            For i = 1 To 20
                For j = 1 To 7
                    ' For example, bookmark D3_5 receives grid row index 2, column 5, which holds
                    ' the minimum.
                    Wrange = Wdoc.Bookmarks("D" & i & "_" & j).Range
                    Wrange.Text = CStr(DataGridView1.Item(j, i - 1).Value)
                Next
            Next

            ' Bookmark picij takes curve 12.5.i of cycle j, drawn by its own menu item.
            Dim curves() As ToolStripMenuItem = {转向盘力矩与转向盘转角关系曲线ToolStripMenuItem, 横摆角速度与转向盘转角关系曲线ToolStripMenuItem, _
                横摆角速度与转向盘力矩关系曲线ToolStripMenuItem, 侧向加速度与转向盘转角关系曲线ToolStripMenuItem, 转向盘力矩与侧向加速度关系曲线ToolStripMenuItem}
            For i = 1 To 5
                For j = 1 To 4
                    ' For example, i = 2 and j = 3 clicks the third dropdown item of the yaw rate
                    ' vs steering-wheel angle menu. Graph 0 is then copied with a white background
                    ' and pasted at bookmark pic23.
                    curves(i - 1).DropDownItems(j - 1).PerformClick()
                    CopyGraph(True, 0)
                    Wrange = Wdoc.Bookmarks("pic" & i & j).Range
                    Wrange.Paste()
                Next
            Next

            ' Saved as report8.doc beside the program; Word stays open with the report.
            Wdoc.SaveAs(Application.StartupPath + "\report8.doc")
            ' Only this form's references to the Word objects are released; Word itself is not
            ' closed.
            Wrange = Nothing
            Wdoc = Nothing
            Wapp = Nothing
        Catch ex As Exception
            MsgBox("报告生成失败，请关闭所有的WORD文档后重试！" & vbCrLf & ex.Message)
        End Try
    End Sub

    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        ' Opens the PDF with whatever program the shell associates with that file type.
        Dim docPath As String = Application.StartupPath & "\bzdoc\8.pdf"
        System.Diagnostics.Process.Start(docPath)
    End Sub

    Private Sub XY平移ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XY平移ToolStripMenuItem.Click
        tormerel_graph0.PanXY("XY", 0)
    End Sub

    ''' <summary>
    ''' Toggles plot 0 and greys its label while hidden. The Y axis is set to Fixed and then back to
    ''' AutoScaleLoose so that it rescales after the change; the other label handlers below do the
    ''' same.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        WaveformGraph1.Plots(0).Visible = Not WaveformGraph1.Plots(0).Visible
        Label1.ForeColor = IIf(WaveformGraph1.Plots(0).Visible, Color.Black, Color.Gray)
        WaveformGraph1.YAxes.Item(0).Mode = NationalInstruments.UI.AxisMode.Fixed
        WaveformGraph1.YAxes.Item(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
    End Sub

    ''' <summary>
    ''' Label2 toggles plot 1, the steering-wheel angle.
    ''' </summary>
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        WaveformGraph1.Plots(1).Visible = Not WaveformGraph1.Plots(1).Visible
        Label2.ForeColor = IIf(WaveformGraph1.Plots(1).Visible, Color.Black, Color.Gray)
        WaveformGraph1.YAxes.Item(0).Mode = NationalInstruments.UI.AxisMode.Fixed
        WaveformGraph1.YAxes.Item(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
    End Sub

    ''' <summary>
    ''' Label3 toggles plot 2, the steering-wheel torque.
    ''' </summary>
    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        WaveformGraph1.Plots(2).Visible = Not WaveformGraph1.Plots(2).Visible
        Label3.ForeColor = IIf(WaveformGraph1.Plots(2).Visible, Color.Black, Color.Gray)
        WaveformGraph1.YAxes.Item(0).Mode = NationalInstruments.UI.AxisMode.Fixed
        WaveformGraph1.YAxes.Item(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
    End Sub

    ''' <summary>
    ''' Label70 toggles plot 3, the lateral acceleration.
    ''' </summary>
    Private Sub Label70_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label70.Click
        WaveformGraph1.Plots(3).Visible = Not WaveformGraph1.Plots(3).Visible
        Label70.ForeColor = IIf(WaveformGraph1.Plots(3).Visible, Color.Black, Color.Gray)
        WaveformGraph1.YAxes.Item(0).Mode = NationalInstruments.UI.AxisMode.Fixed
        WaveformGraph1.YAxes.Item(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
    End Sub

    ''' <summary>
    ''' Label13 toggles plot 4, the yaw rate.
    ''' </summary>
    Private Sub Label13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.Click
        WaveformGraph1.Plots(4).Visible = Not WaveformGraph1.Plots(4).Visible
        Label13.ForeColor = IIf(WaveformGraph1.Plots(4).Visible, Color.Black, Color.Gray)
        WaveformGraph1.YAxes.Item(0).Mode = NationalInstruments.UI.AxisMode.Fixed
        WaveformGraph1.YAxes.Item(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose


    End Sub

End Class
