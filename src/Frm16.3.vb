' Shows five recorded vehicle channels on WaveformGraph1: speed, steering-wheel angle,
' steering-wheel torque, lateral acceleration and yaw rate. It keeps a live readout at whichever
' of two cursors is nearer the mouse, and fills a 15-row result grid whose rows are labelled here.
' Load must create tormerel_graph0 and its two cursors before the zoom, pan, copy and readout
' handlers can work, and ToolStripMenuItem2 rebuilds both after replotting the raw fenxi_data
' arrays. The analysis buttons record their Led and Button in fenxi_led and fenxi_button, and set
' isOrigDataPlots to False, which the replot sets back to True. Whether XYGraph1 is visible
' decides which graph the copy handlers put on the clipboard.
Option Compare Text

Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms

Partial Public Class Frm16
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets up the form in a fixed order: the menu object, the status prompt, the window title and
    ''' size, the cursors, the saved DataLoc entries, the plot Tags and the result grid.
    ''' </summary>
    Private Sub Form1sxsy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This must run first. Every zoom, pan, cursor and copy handler, including the call below,
        ' uses tormerel_graph0.
        tormerel_graph0 = New TORMEREL_Graph_Menu(WaveformGraph1)
        StatusStrip1.Items(0).Text = "请导入要进行处理的数据，或开始采集！"
        ' The vehicle name is appended to the title only when the AutoName setting is not blank.
        If My.MySettings.Default.AutoName <> "" Then
            Me.Text = Me.Text & "   当前车辆名称：" & My.MySettings.Default.AutoName
        End If
        WaveformGraph1.SendToBack()
        ' Screens wider than 1024 pixels open the form at its designed size, centred; a screen
        ' 1024 wide or narrower gets it maximized.
        Dim interScreen As Rectangle = System.Windows.Forms.Screen.PrimaryScreen.Bounds
        If interScreen.Width > 1024 Then
            Me.WindowState = FormWindowState.Normal
            Me.StartPosition = FormStartPosition.CenterScreen
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
        ' Calling the cursor menu handler directly adds the two magenta cursors; the mouse-move
        ' readout looks them up as Cursors(0) and Cursors(1).
        ToolStripMenuItem4_Click(sender, e)
        ' The five reads share one Try, so if S162 throws, S163 and S164 are not read either, and
        ' those DataLoc entries keep their earlier values.
        Try
            DataLoc(0) = My.MySettings.Default.S160
            DataLoc(1) = My.MySettings.Default.S161
            DataLoc(2) = My.MySettings.Default.S162
            DataLoc(3) = My.MySettings.Default.S163
            DataLoc(4) = My.MySettings.Default.S164
        Catch ex As Exception

        End Try
        ' Plot indexes 0 to 4 keep this channel order throughout the file: in the cursor readout,
        ' in the raw replot and in the Label click toggles.
        WaveformGraph1.Plots(0).Tag = "汽车前进速度"
        WaveformGraph1.Plots(1).Tag = "转向盘转角"
        WaveformGraph1.Plots(2).Tag = "转向盘力矩"
        WaveformGraph1.Plots(3).Tag = "侧向加速度"
        WaveformGraph1.Plots(4).Tag = "横摆角速度"

        '给数据网格赋值
        DataGridView1.Rows.Add(15)
        ' Column 0 names the 15 results: height, width and slope at 50% X for each of five curve
        ' pairs, in row groups of three.
        With DataGridView1
            .Item(0, 0).Value = "方向盘力矩 VS 方向盘转角 高度/Nm"
            .Item(0, 1).Value = "方向盘力矩 VS 方向盘转角 宽度/deg"
            .Item(0, 2).Value = "方向盘力矩 VS 方向盘转角 50%X斜率/Nm/deg"
            .Item(0, 3).Value = "横摆角速度  VS 方向盘转角 高度/deg/s"
            .Item(0, 4).Value = "横摆角速度  VS 方向盘转角 宽度/deg"
            .Item(0, 5).Value = "横摆角速度  VS 方向盘转角 50%X斜率/deg/s/deg"
            .Item(0, 6).Value = "侧向加速度  VS 方向盘转角 高度/m^2/s"
            .Item(0, 7).Value = "侧向加速度  VS 方向盘转角 宽度/deg"
            .Item(0, 8).Value = "侧向加速度  VS 方向盘转角 50%X斜率/m^2/s/deg"
            .Item(0, 9).Value = "横摆角速度  VS 方向盘力矩 高度/deg/s"
            .Item(0, 10).Value = "横摆角速度  VS 方向盘力矩 宽度/Nm"
            .Item(0, 11).Value = "横摆角速度  VS 方向盘力矩50%X斜率/deg/s/Nm"
            .Item(0, 12).Value = "方向盘力矩  VS 侧向加速度 高度/Nm"
            .Item(0, 13).Value = "方向盘力矩  VS 侧向加速度  宽度/m^2/s"
            .Item(0, 14).Value = "方向盘力矩  VS 侧向加速度  50%X斜率/Nm/m^2/s"
        End With
    End Sub

    ''' <summary>
    ''' The value label is shown only while the graph cursor is Hand or SizeWE, the same two shapes
    ''' that the mouse-move readout requires.
    ''' </summary>
    Private Sub WaveformGraph1_CursorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WaveformGraph1.CursorChanged
        If WaveformGraph1.Cursor.Handle = Cursors.Hand.Handle Or WaveformGraph1.Cursor.Handle = Cursors.SizeWE.Handle Then
            Labelgb99.Visible = True
        Else
            Labelgb99.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' The menu opens at the point last saved by PlotAreaMouseMove in result, not at e.X and e.Y of
    ''' this click.
    ''' </summary>
    Private Sub WaveformGraph1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles WaveformGraph1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip1.Show(WaveformGraph1, result.xmouse, result.ymouse)
        End If
    End Sub
    ''' <summary>
    ''' Converts the mouse position to axis units and, while the left button is held over a cursor
    ''' shape, fills Labelgb99 with the values of all five plots at the nearer cursor.
    ''' </summary>
    Private Sub WaveformGraph1_PlotAreaMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles WaveformGraph1.PlotAreaMouseMove
        Dim xmin As Double = WaveformGraph1.XAxes(0).Range.Minimum
        Dim xmax As Double = WaveformGraph1.XAxes(0).Range.Maximum
        Dim xvalue As Double
        Dim point As PointF = WaveformGraph1.PointToVirtual(e.Location)
        ' PointToVirtual gives a fraction of the plot area, which is scaled onto the axis range:
        ' with X from 0 to 200 and a fraction of 0.25, xvalue is 50.
        xvalue = xmin + point.X * (xmax - xmin)

        Dim ymin As Double = WaveformGraph1.YAxes(0).Range.Minimum
        Dim ymax As Double = WaveformGraph1.YAxes(0).Range.Maximum
        Dim yvalue As Double
        point = WaveformGraph1.PointToVirtual(e.Location)
        yvalue = ymin + point.Y * (ymax - ymin)
        ' The status bar shows X as a whole number and Y to two decimals.
        ToolStripStatusLabel1.Text = "X:" & xvalue.ToString("0") & " Y:" & yvalue.ToString("0.00")
        ' These saved coordinates are what the right-click handler uses to place the context menu.
        result.xmouse = e.X
        result.ymouse = e.Y
        Dim str1 As String = ""
        Dim tx1 As Integer = 86
        Dim tx2 As Integer = 605
        ' MouseButtons here is the form's live button state, not an event argument, so the readout
        ' updates only during a left-button drag.
        If MouseButtons = Windows.Forms.MouseButtons.Left And (WaveformGraph1.Cursor.Handle = Cursors.Hand.Handle Or WaveformGraph1.Cursor.Handle = Cursors.SizeWE.Handle) Then
            ' Any exception inside this block leaves Labelgb99 with its previous text, for example
            ' when fewer than two cursors or five plots exist.
            Try
                Dim xxx As Double
                Dim yyy As Double
                ' Cursor positions are stored as Integer, so VB rounds them; a cursor at 12.6
                ' reads as 13, and X and dx always show .000.
                Dim c1, c2 As Integer
                ' This reads plot 0 (speed) at the mouse X to find the nearer cursor. xxx is
                ' overwritten by the cursor position just below.
                WaveformGraph1.Plots(0).GetDataPoint(xvalue, xxx, yyy)
                c1 = WaveformGraph1.Cursors(0).XPosition
                c2 = WaveformGraph1.Cursors(1).XPosition


                ' The nearer cursor wins, and a tie goes to Cursors(1): with c1 = 10, c2 = 50 and
                ' xxx = 20, cursor 0 is chosen and its Tag records 10.
                If Math.Abs(c1 - xxx) < Math.Abs(c2 - xxx) Then
                    xxx = c1
                    WaveformGraph1.Cursors(0).Tag = c1
                Else
                    xxx = c2
                    WaveformGraph1.Cursors(1).Tag = c2
                End If
                str1 &= "X:" & xxx.ToString("0.000") & vbCrLf

                ' dx is always the gap between the two cursors, whichever one was chosen: 10 and
                ' 50 give 40.000.
                str1 &= "dx:" & Math.Abs(c2 - c1).ToString("0.000") & vbCrLf
                ' The five plots are read at the chosen cursor position and appended in Tag order,
                ' each value with three decimals.
                WaveformGraph1.Plots(0).GetDataPoint(xxx, xxx, yyy)
                str1 &= "车速:" & yyy.ToString("0.000") & vbCrLf
                WaveformGraph1.Plots(1).GetDataPoint(xxx, xxx, yyy)
                str1 &= "转角:" & yyy.ToString("0.000") & vbCrLf

                WaveformGraph1.Plots(2).GetDataPoint(xxx, xxx, yyy)
                str1 &= "力矩:" & yyy.ToString("0.000") & vbCrLf


                WaveformGraph1.Plots(3).GetDataPoint(xxx, xxx, yyy)
                str1 &= "侧向加速度:" & yyy.ToString("0.000") & vbCrLf


                WaveformGraph1.Plots(4).GetDataPoint(xxx, xxx, yyy)
                str1 &= "横摆角速度:" & yyy.ToString("0.000") & vbCrLf

                Labelgb99.Text = str1
                ' When the mouse is right of the axis midpoint, the label moves to the left edge
                ' (86 px); otherwise it moves to 605 px, so it sits on the side away from the
                ' pointer.
                If xvalue > WaveformGraph1.XAxes(0).Range.Minimum + (WaveformGraph1.XAxes(0).Range.Maximum - WaveformGraph1.XAxes(0).Range.Minimum) / 2 Then
                    Labelgb99.Left = tx1
                Else
                    Labelgb99.Left = tx2
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub
    Private Sub DrawCalData(ByVal index As Integer)

    End Sub
    ''' <summary>
    ''' Registers Led2 and Button2 in slot 2 and reads the sample step from Numericdt. When Led2 is
    ''' off it calls findata(16, 2); when it is on it plots GetData's rows from X 0 with step
    ''' fenxi_dt. Either way isOrigDataPlots ends False.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim tempdata(-1, -1) As Double
        fenxi_led(2) = Led2
        fenxi_button(2) = Button2
        fenxi_dt = Numericdt.Value
        If Not Led2.Value Then
            findata(16, 2)
        Else
            GetData(2, tempdata)
            fenxi_graph.PlotYMultiple(tempdata, DataOrientation.DataInRows, 0, fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

    ''' <summary>
    ''' Same flow as the slot-2 handler, for Led3 and Button3 in slot 3.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim tempdata(-1, -1) As Double
        fenxi_led(3) = Led3
        fenxi_button(3) = Button3
        fenxi_dt = Numericdt.Value
        If Not Led3.Value Then
            findata(16, 3)
        Else
            GetData(3, tempdata)
            fenxi_graph.PlotYMultiple(tempdata, DataOrientation.DataInRows, 0, fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub
    Private Sub Caldata(ByVal index As Integer)

    End Sub

    ''' <summary>
    ''' Shows XYGraph1 with ten fixed X values from -3 to 3 (zero excluded) against dataY's ten
    ''' default zeros; making XYGraph1 visible switches both copy handlers to it.
    ''' </summary>
    Private Sub 平均橫摆角速度与车速关系图ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dataY(9) As Double
        Dim dataX() As Double = {-3.0, -2.5, -2.0, -1.5, -1.0, 1.0, 1.5, 2.0, 2.5, 3.0}
        XYGraph1.ClearData()
        XYGraph1.Visible = True
        XYGraph1.PlotXY(dataX, dataY)
        XYGraph1.YAxes(0).Caption = "橫摆角速度响应时间,s"
        XYGraph1.XAxes(0).Caption = "稳态侧向加速度,m/s^2"
    End Sub

    Private Sub 平均转向盘转角与车速关系图ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dataY(9) As Double
        Dim dataX(9) As Double
        Dim ff As Long = 0
        Dim tx1 As New TextBox '弯道曲率半径
    End Sub

    Private Sub 平均ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub 平均侧向加速度与车速关系图ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' These zoom, pan and autoscale handlers all pass an axis string and graph index 0 to
    ''' tormerel_graph0, so they need the object created at load or replot.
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
        ' Adds two cursors in magenta (255, 0, 255); the load and the raw replot both call this
        ' path.
        tormerel_graph0.AddCursors(2, Color.FromArgb(255, 0, 255), 0)
    End Sub

    ''' <summary>
    ''' Now is converted to text with the current culture's date and time format.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        StatusStrip1.Items(2).Text = Now

    End Sub
    Private Sub Y方向平移ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Y方向平移ToolStripMenuItem.Click
        tormerel_graph0.PanXY("y", 0)
    End Sub
    Private Sub XYToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XYToolStripMenuItem.Click
        tormerel_graph0.ZoomXY("xy", 0)
    End Sub
    ''' <summary>
    ''' For a black-and-white copy, the plot area is turned white just for the image, then set to
    ''' Black, whatever colour it had before.
    ''' </summary>
    Private Sub Copyxygraph(ByVal BW As Boolean)
        If BW = True Then '为黑白时，先将背景图片白色
            XYGraph1.PlotAreaColor = Color.White
            Clipboard.Clear()
            Clipboard.SetImage(XYGraph1.ToImage)
            XYGraph1.PlotAreaColor = Color.Black
        Else
            Clipboard.Clear()
            Clipboard.SetImage(XYGraph1.ToImage)
        End If
        Dim temp As System.Drawing.Color
    End Sub
    ''' <summary>
    ''' Builds the left- and right-turn section text and appends it to the chosen file, because the
    ''' third WriteAllText argument is True; success or the exception message is shown.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim str1 As String
        Dim savefilename As String
        SaveFileDialog1.Filter = "设置文件(*.ini)|*.ini"
        SaveFileDialog1.InitialDirectory = Application.StartupPath & "\pinfen"
        SaveFileDialog1.ShowDialog()
        savefilename = SaveFileDialog1.FileName
        str1 = vbCrLf & "[转角阶跃输入]" & vbCrLf
        str1 &= "[左转]" & vbCrLf & "T: "
        str1 &= vbCrLf & "[右转]" & vbCrLf & "T: "
        Try
            My.Computer.FileSystem.WriteAllText(savefilename, str1, True)
            MsgBox("存储成功！")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "存储失败")

        End Try
    End Sub

    ''' <summary>
    ''' Hands WaveformGraph1 to FrmFilter's default instance with xyType "graph" before showing it
    ''' as a modal dialog.
    ''' </summary>
    Private Sub 选择曲线ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 选择曲线ToolStripMenuItem.Click
        FrmFilter.xyType = "graph"
        FrmFilter.Cwgraph = WaveformGraph1
        FrmFilter.ShowDialog()

    End Sub

    Private Sub ToolStripMenuItem2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Saving here makes the next load restore the same five DataLoc entries, then closes the form.
    ''' </summary>
    Private Sub Button15_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        ' DataLoc(0) to DataLoc(4) are written to S160 to S164, the keys read at load.
        My.Settings.S160 = DataLoc(0)
        My.Settings.S161 = DataLoc(1)
        My.Settings.S162 = DataLoc(2)
        My.Settings.S163 = DataLoc(3)
        My.Settings.S164 = DataLoc(4)
        My.Settings.Save()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel ' ends ShowDialog first: Mono leaves the menu disabled when a shown dialog is only disposed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Replots the raw arrays on plots 0 to 4, then rebuilds tormerel_graph0 and its two cursors in
    ''' the same order as at load. If anything throws, the message is shown and isOrigDataPlots
    ''' keeps its old value.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Try
            XYGraph1.Visible = False
            WaveformGraph1.Plots(1).PlotY(fenxi_data1)
            WaveformGraph1.Plots(0).PlotY(fenxi_data0)
            WaveformGraph1.Plots(2).PlotY(fenxi_data2)
            WaveformGraph1.Plots(3).PlotY(fenxi_data3)
            WaveformGraph1.Plots(4).PlotY(fenxi_data4)

            ' The mark curve goes on plot 6 only when DataLoc(6) is neither 0 nor 255; DataLoc(6)
            ' is not one of the five entries saved to or read from settings in this file.
            If DataLoc(6) <> 0 And DataLoc(6) <> 255 Then
                WaveformGraph1.Plots(6).PlotY(fenxi_Mark)
            End If
            Cursor = Cursors.Arrow
            tormerel_graph0 = New TORMEREL_Graph_Menu(WaveformGraph1)
            tormerel_graph0.AddCursors(2, Color.FromArgb(255, 0, 255), 0)
            isOrigDataPlots = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "绘图失败")
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the other analysis buttons, for Led1 and Button1 in slot 1, but it also hides
    ''' XYGraph1, so copies go back to the waveform graph.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim tempdata(-1, -1) As Double
        fenxi_led(1) = Led1
        fenxi_button(1) = Button1
        fenxi_dt = Numericdt.Value
        If Not Led1.Value Then
            findata(16, 1)
        Else
            GetData(1, tempdata)
            XYGraph1.Visible = False
            fenxi_graph.PlotYMultiple(tempdata, DataOrientation.DataInRows, 0, fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

    ''' <summary>
    ''' Looks up Led1 to Led10 in GroupBox1 by name and calls Caldata with 1 to 10 for each lit one.
    ''' A name not found in GroupBox1 gives Nothing, and reading its Value then throws.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer
        Dim leds As Led
        For i = 0 To 9
            leds = GroupBox1.Controls.Item("Led" & i + 1)
            If leds.Value Then Caldata(i + 1)
        Next


    End Sub

    ''' <summary>
    ''' A report is built only when Led1, Led2 and Led3 are all lit; if any is off, the prompt is
    ''' shown and nothing is generated.
    ''' </summary>
    Private Sub Button16_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If Not Led1.Value Or Not Led2.Value Or Not Led3.Value Then
            MsgBox("请先识别数据，并进行计算，全部处理后再生成报告")
            Exit Sub
        End If
        dataAnalysis.IsoReport(16, DataGridView1, WaveformGraph1)
    End Sub

    ''' <summary>
    ''' Opens the PDF under bzdoc with the shell's default handler; there is no Try, so a missing
    ''' file raises an unhandled exception.
    ''' </summary>
    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        Dim filepath As String
        filepath = Application.StartupPath & "\bzdoc\8.pdf"
        Process.Start(filepath)
    End Sub

    Private Sub XY平移ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XY平移ToolStripMenuItem.Click
        tormerel_graph0.PanXY("XY", 0)
    End Sub

    ''' <summary>
    ''' Each label toggles one plot and greys itself while the plot is hidden: Label1 for plot 0,
    ''' Label2 for 1, Label3 for 2, Label70 for 3 and Label13 for 4.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        WaveformGraph1.Plots(0).Visible = Not WaveformGraph1.Plots(0).Visible
        Label1.ForeColor = IIf(WaveformGraph1.Plots(0).Visible, Color.Black, Color.Gray)
        '强制更新坐标
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleExact
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        WaveformGraph1.Plots(1).Visible = Not WaveformGraph1.Plots(1).Visible
        Label2.ForeColor = IIf(WaveformGraph1.Plots(1).Visible, Color.Black, Color.Gray)
        '强制更新坐标
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleExact
    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        WaveformGraph1.Plots(2).Visible = Not WaveformGraph1.Plots(2).Visible
        Label3.ForeColor = IIf(WaveformGraph1.Plots(2).Visible, Color.Black, Color.Gray)
        '强制更新坐标
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleExact
    End Sub

    Private Sub Label70_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label70.Click
        WaveformGraph1.Plots(3).Visible = Not WaveformGraph1.Plots(3).Visible
        Label70.ForeColor = IIf(WaveformGraph1.Plots(3).Visible, Color.Black, Color.Gray)
        '强制更新坐标
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleExact
    End Sub

    Private Sub Label13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.Click
        WaveformGraph1.Plots(4).Visible = Not WaveformGraph1.Plots(4).Visible
        Label13.ForeColor = IIf(WaveformGraph1.Plots(4).Visible, Color.Black, Color.Gray)
        '强制更新坐标
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleExact
    End Sub

    ''' <summary>
    ''' Copies the visible graph with a black background: the waveform graph through
    ''' tormerel_graph0, or XYGraph1 through Copyxygraph.
    ''' </summary>
    Private Sub 黑色底ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 黑色底ToolStripMenuItem.Click
        If Not XYGraph1.Visible Then
            tormerel_graph0.CopyGraph(False, 0)
        Else
            Copyxygraph(False)
        End If
    End Sub

    ''' <summary>
    ''' Same dispatch as the black copy, passing True so the image has a white background.
    ''' </summary>
    Private Sub 白色底ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 白色底ToolStripMenuItem.Click
        If Not XYGraph1.Visible Then
            tormerel_graph0.CopyGraph(True, 0) '黑白色打印
        Else
            Copyxygraph(True)
        End If
    End Sub

    Private Sub 读取当前车辆信息ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 读取当前车辆信息ToolStripMenuItem.Click
        FrmSet.ShowDialog()
    End Sub

    ''' <summary>
    ''' Writes key T_R in section Lab2-ZJJY of a file named by today's date in yyyy-MM-dd form, so
    ''' there is one file per day. A missing file is first created containing "Result".
    ''' </summary>
    Private Sub 保存ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存ToolStripMenuItem.Click
        Dim filename As String
        filename = Application.StartupPath & "\pinfen\" & Format(Now.Date, "yyyy-MM-dd") & "alltest.ini"
        Dim sectionname As String = "Lab2-ZJJY"
        Dim Keyname As String = ""
        Dim Strvalue As String
        Try
            Dim FI As New System.IO.FileInfo(filename)
            If Not FI.Exists Then
                My.Computer.FileSystem.WriteAllText(filename, "Result", False)
            End If
            Rini.SetKey(sectionname, "T_R", Strvalue, filename)
            MsgBox("存储成功！")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "存储失败")

        End Try
    End Sub

    ''' <summary>
    ''' Comparing the dialog result with Cancel skips saving; any other result writes T_R to the
    ''' chosen file the same way as the dated save.
    ''' </summary>
    Private Sub 另存为ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 另存为ToolStripMenuItem.Click
        Dim filename As String
        Dim sectionname As String = "Lab2-ZJJY"
        Dim Keyname As String
        Dim ss As Integer
        Dim Strvalue As String
        SaveFileDialog1.Filter = "设置文件(*.ini)|*.ini"
        SaveFileDialog1.InitialDirectory = Application.StartupPath & "\pinfen"
        ss = SaveFileDialog1.ShowDialog()
        If ss = DialogResult.Cancel Then

        Else
            filename = SaveFileDialog1.FileName
            sectionname = "Lab2-ZJJY"
            Keyname = ""
            Try
                Dim FI As New System.IO.FileInfo(filename)
                If Not FI.Exists Then
                    My.Computer.FileSystem.WriteAllText(filename, "Result", False)
                End If
                Rini.SetKey(sectionname, "T_R", Strvalue, filename)
                MsgBox("存储成功！")

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, "存储失败")

            End Try
        End If
    End Sub

    ''' <summary>
    ''' The About menu item and the help toolbar button open the same FrmAbout dialog.
    ''' </summary>
    Private Sub 关于ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关于ToolStripMenuItem.Click
        FrmAbout.ShowDialog()
    End Sub

    Private Sub 帮助LToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 帮助LToolStripButton.Click
        FrmAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' The toolbar buttons from here on call the matching menu handlers; ToolStripSplitButton1 and
    ''' ToolStripButton2 both run the X zoom.
    ''' </summary>
    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        选择曲线ToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        满幅显示ToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripSplitButton1_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton1.ButtonClick
        XToolStripMenuItem2_Click(sender, e)
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        XY平移ToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        XToolStripMenuItem2_Click(sender, e)
    End Sub
End Class
