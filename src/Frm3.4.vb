' Drives a vehicle-test analysis window: WaveformGraph1 shows four imported signals, two cursors
' pick a span, and six slot buttons extract, store and replot that span through the shared
' dataAnalysis object. Load restores the cursors, the data locations and the vehicle class from
' My.Settings. The import menu hands the graph, the menu wrapper and the status strip to
' dataAnalysis, then saves the locations back once an import goes through. Each slot pairs a
' button, an LED and one of dataAnalysis.data1 to data6 through GetData and SetData; a lit LED
' means the slot already holds data, so a click replots instead of extracting. tormerel_graph0
' wraps WaveformGraph1 and must exist before any menu handler runs, and Option Compare Text makes
' string comparisons in this file case-insensitive.
Option Compare Text
Imports NationalInstruments.UI
Imports NationalInstruments
Imports NationalInstruments.UI.WindowsForms
Imports NationalInstruments.Analysis.SpectralMeasurements
Imports NationalInstruments.Analysis.Conversion
Imports NationalInstruments.Analysis.Math
Imports System.Environment
Partial Public Class Frm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Main graph; Load tags its first four plots as forward speed, steering-wheel angle, lateral
    ''' acceleration and yaw rate, and FindData reads those four plots point by point.
    ''' </summary>
    Private WithEvents WaveformGraph1 As NationalInstruments.UI.WindowsForms.WaveformGraph
    ''' <summary>
    ''' Shows the sample interval taken from dataAnalysis.fenxi_dt after import; the six slot
    ''' buttons read it back into fenxi_dt, so editing it changes the x spacing of later replots.
    ''' </summary>
    Private WithEvents Numericdt As NationalInstruments.UI.WindowsForms.NumericEdit

    Private Sub Frm3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' WaveformGraph2 starts hidden, which makes the cursor and Y-range menus act on
        ' WaveformGraph1 through tormerel_graph0.
        WaveformGraph2.Visible = False
        tormerel_graph0 = New TORMEREL_Graph_Menu(WaveformGraph1)
        StatusStrip1.Items(0).Text = "请导入要进行处理的数据，或开始采集！"
        If My.Settings.AutoName <> "" Then
            Me.Text = Me.Text & "   当前车辆名称：" & My.Settings.AutoName
        End If
        ' Screens wider than 1024 pixels get a normal centred window; narrower ones get a
        ' maximized window.
        If Screen.PrimaryScreen.Bounds.Width > 1024 Then
            Me.WindowState = FormWindowState.Normal
            Me.StartPosition = FormStartPosition.CenterScreen
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
        WaveformGraph1.SendToBack()
        ' Must run after tormerel_graph0 is created. WaveformGraph2 is hidden here, so this adds
        ' the two cursors to WaveformGraph1.
        ToolStripMenuItem4_Click(sender, e)
        ' Restores the four locations that 所有数据ToolStripMenuItem_Click saves after its last import
        ' that went through.
        dataAnalysis.DataLoc(0) = My.Settings.S30
        dataAnalysis.DataLoc(1) = My.Settings.S31
        dataAnalysis.DataLoc(2) = My.Settings.S32
        dataAnalysis.DataLoc(3) = My.Settings.S33
        ComboBox1.SelectedIndex = 2
        ComboBox2.SelectedIndex = 0
        ' The tags follow the row order used by FindData and Caldata: row 0 forward speed, 1
        ' steering-wheel angle, 2 lateral acceleration, 3 yaw rate.
        WaveformGraph1.Plots(0).Tag = "汽车前进速度"
        WaveformGraph1.Plots(1).Tag = "转向盘转角"
        WaveformGraph1.Plots(2).Tag = "汽车侧向加速度"
        WaveformGraph1.Plots(3).Tag = "汽车横摆角速度"
        Try
            ' Val returns 0 for text that does not start with a number, so a blank or non-numeric
            ' AutoType selects index 0; an index outside the item list makes the setter throw, and
            ' the Catch falls back to 0.
            ComboBox2.SelectedIndex = Val(My.Settings.AutoType)
            ' For type 1 the weight refines the class: 2.5 or less gives 1, above 2.5 up to 6
            ' gives 2, above 6 and below 15 gives 3, and 15 or more gives 4; for example, weight 8
            ' gives index 3.
            If Val(My.Settings.AutoType) = 1 Then
                Dim x As Single
                x = Val(My.Settings.AutoWeight)
                If x <= 2.5 Then
                    ComboBox2.SelectedIndex = 1
                ElseIf x > 2.5 And x <= 6 Then
                    ComboBox2.SelectedIndex = 2
                ElseIf x > 6 And x < 15 Then
                    ComboBox2.SelectedIndex = 3
                Else
                    ComboBox2.SelectedIndex = 4
                End If
            End If
        Catch ex As Exception
            ComboBox2.SelectedIndex = 0
        End Try


    End Sub


    Private Sub 所有数据ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 所有数据ToolStripMenuItem.Click


        '所有数据
        dataAnalysis.fenxi_graph = WaveformGraph1
        ' Hides WaveformGraph2 and rebuilds tormerel_graph0 over WaveformGraph1, then hands the
        ' wrapper and the status strip to dataAnalysis, whose fenxi_graph the slot buttons later
        ' plot through.
        WaveformGraph2.Visible = False
        tormerel_graph0 = New TORMEREL_Graph_Menu(WaveformGraph1)
        dataAnalysis.fenxi_tormerel_graph0 = tormerel_graph0
        dataAnalysis.fenxi_StatusStrip = StatusStrip1


        ' 0 carries on to save settings, 1 returns silently, and 2 reports an import error and
        ' returns; any other value also carries on.
        Select Case dataAnalysis.DataIn(3)
            Case 0
            Case 1
                Return
            Case 2

                MsgBox("文件导入错误！", vbOKOnly)
                Return
        End Select
        plotTimer.Enabled = False
        ' dt is also the interval Caldata passes to TransferFunction.Compute.
        dt = dataAnalysis.fenxi_dt
        Me.Numericdt.Value = dt
        ' Settings are written only past the Select Case, so cases 1 and 2 keep the previous
        ' locations.
        My.Settings.S30 = dataAnalysis.DataLoc(0)
        My.Settings.S31 = dataAnalysis.DataLoc(1)
        My.Settings.S32 = dataAnalysis.DataLoc(2)
        My.Settings.S33 = dataAnalysis.DataLoc(3)
        My.Settings.Save()
        ' The six slot buttons set this back to False when they show slot data.
        isOrigDataPlots = True
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' With WaveformGraph2 hidden, the wrapper adds two magenta cursors to WaveformGraph1, the
        ' pair FindData needs; otherwise this toggles a single cursor on WaveformGraph2.
        If WaveformGraph2.Visible = False Then
            tormerel_graph0.AddCursors(2, Color.FromArgb(255, 0, 255), 0)
        Else
            If WaveformGraph2.Cursors.Count > 0 Then
                WaveformGraph2.Cursors.Clear()
                WaveformGraph2.InteractionModeDefault = GraphDefaultInteractionMode.ZoomXY
            Else
                WaveformGraph2.Cursors.Add(New XYCursor())
                WaveformGraph2.Cursors(0).SnapMode = CursorSnapMode.ToPlot
                WaveformGraph2.InteractionModeDefault = GraphDefaultInteractionMode.ZoomXY
                WaveformGraph2.Cursors(0).Color = Color.FromArgb(255, 0, 255)
                WaveformGraph2.Cursors(0).HorizontalCrosshairMode = CursorCrosshairMode.FullLength
                ' Centres the new cursor in the current axis ranges; for example, an X range of 2
                ' to 10 puts it at 6.
                WaveformGraph2.Cursors(0).XPosition = WaveformGraph2.XAxes(0).Range.Minimum + (WaveformGraph2.XAxes(0).Range.Maximum - WaveformGraph2.XAxes(0).Range.Minimum) / 2
                WaveformGraph2.Cursors(0).YPosition = WaveformGraph2.YAxes(0).Range.Minimum + (WaveformGraph2.YAxes(0).Range.Maximum - WaveformGraph2.YAxes(0).Range.Minimum) / 2
                WaveformGraph2.InteractionMode = GraphInteractionModes.DragCursor
                WaveformGraph2.Cursors(0).LabelVisible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Replots a slot's stored array on WaveformGraph1 and puts the two cursors back; a slot with
    ''' fewer than 10 samples is rejected and its LED switched off, so the next click extracts
    ''' again.
    ''' </summary>
    Private Sub DrawCalData(ByVal index As Integer)


        Dim data As Double(,)
        ' An empty 0 by 0 array; GetData replaces it with the slot's array.
        ReDim data(-1, -1)
        Call GetData(index, data)
        ' Dimension 1 counts samples, since the rows are the four signals.
        If data.GetLength(1) < 10 Then
            MsgBox("数据量太少或没有识别数据！", vbOKOnly)
            Dim ledItem As Led
            ' The LED is found by name in GroupBox1, so controls Led1 to Led6 must sit there for
            ' indexes 1 to 6.
            ledItem = GroupBox1.Controls("Led" & CStr(index))
            ledItem.Value = False
            Return
        End If

        WaveformGraph1.XAxes(0).Caption = ""
        WaveformGraph1.XAxes(0).ScaleType = ScaleType.Linear
        WaveformGraph1.YAxes(0).Caption = ""
        WaveformGraph1.PlotYMultiple(data)
        tormerel_graph0.AddCursors(2, Color.FromArgb(255, 0, 255), 0)

    End Sub

    ''' <summary>
    ''' Maps slots 1 to 6 onto dataAnalysis.data1 to data6, and any other index falls back to data1;
    ''' arrays are reference types, so the caller gets the stored array itself, and changes to it
    ''' change the slot.
    ''' </summary>
    Private Sub GetData(ByVal index As Integer, ByRef data As Double(,))
        Select Case index
            Case 1
                data = dataAnalysis.data1
            Case 2
                data = dataAnalysis.data2
            Case 3
                data = dataAnalysis.data3
            Case 4
                data = dataAnalysis.data4
            Case 5
                data = dataAnalysis.data5
            Case 6
                data = dataAnalysis.data6
            Case Else
                data = dataAnalysis.data1
        End Select
    End Sub

    ''' <summary>
    ''' Mirror of GetData: stores the array reference in the slot, again sending any other index to
    ''' data1.
    ''' </summary>
    Private Sub SetData(ByVal index As Integer, ByRef data As Double(,))
        Select Case index
            Case 1
                dataAnalysis.data1 = data
            Case 2
                dataAnalysis.data2 = data
            Case 3
                dataAnalysis.data3 = data
            Case 4
                dataAnalysis.data4 = data
            Case 5
                dataAnalysis.data5 = data
            Case 6
                dataAnalysis.data6 = data
            Case Else
                dataAnalysis.data1 = data
        End Select
    End Sub

    ''' <summary>
    ''' Extracts the span between the two cursors from the four plots of WaveformGraph1 into a 4-row
    ''' array, shows it and stores it in the slot; if the slot's LED is already lit, it only redraws
    ''' the stored array.
    ''' </summary>
    Private Sub FindData(ByVal index As Integer)

        Dim data As Double(,)
        Dim ledItem As Led
        Dim i, m, n As Long
        Dim dtime As Double
        Dim count As Long
        ledItem = GroupBox1.Controls("Led" & CStr(index))

        ReDim data(-1, -1)

        Call GetData(index, data)
        If ledItem.Value Then
            '恢复显示计算的数据
            Call DrawCalData(index)
            Return
        End If

        If WaveformGraph1.Cursors.Count <> 2 Then
            MsgBox("请打开两个光标并选择有效数据！", vbOKOnly)
            Return
        End If
        If WaveformGraph1.Plots(0).GetYData.GetLength(0) < 10 Then
            MsgBox("请先导入足够的数据，并用光标选择有效数据！", vbOKOnly)
            Return
        End If

        ' Cursor X positions are used directly as point indices; the Double to Long conversion
        ' rounds to the nearest whole number, with halves going to the even one.
        n = WaveformGraph1.Cursors(0).XPosition
        m = WaveformGraph1.Cursors(1).XPosition
        ' The swap lets the cursors be placed in either order.
        If n > m Then
            i = n
            n = m
            m = i
        End If
        ' For example, cursors at 100 and 109 are rejected, while 100 and 110 give count 11 and an
        ' array of 4 rows by 11 columns.
        If m - n < 10 Then
            MsgBox("选择的有效数据量太小，请重新设置！", vbOKOnly)
            Return
        End If
        count = m - n + 1
        ReDim data(3, count - 1)

        For i = 0 To count - 1 Step 1
            ' Only the y value of each point is kept; dtime is overwritten on every call and never
            ' used.
            WaveformGraph1.Plots(0).GetDataPoint(n + i, dtime, data(0, i))
            WaveformGraph1.Plots(1).GetDataPoint(n + i, dtime, data(1, i))
            WaveformGraph1.Plots(2).GetDataPoint(n + i, dtime, data(2, i))
            WaveformGraph1.Plots(3).GetDataPoint(n + i, dtime, data(3, i))
        Next


        WaveformGraph1.PlotYMultiple(data)

        ' Lighting the LED marks the slot as filled, which FindData and the button handlers check
        ' so they replot instead of extracting again.
        ledItem.Value = True
        WaveformGraph1.Cursors(0).Visible = False
        WaveformGraph1.Cursors(1).Visible = False
        tormerel_graph0.AutoScale("xy", 0)
        Call SetData(index, data)


    End Sub

    ''' <summary>
    ''' Takes row 1 (steering-wheel angle) as spd and row 3 (yaw rate) as str from the slot, and has
    ''' TransferFunction.Compute fill Amp, Ph and df using the form's dt from the last import.
    ''' </summary>
    Private Sub Caldata(ByVal index As Integer, ByRef Amp() As Double, ByRef Ph() As Double, ByRef df As Double)
        Dim data1 As Double(,)
        Dim spd As Double()
        Dim str As Double()
        ReDim data1(-1, -1)
        Call GetData(index, data1)
        spd = ArrayOperation.CopyRow(data1, 1)
        str = ArrayOperation.CopyRow(data1, 3)

        TransferFunction.Compute(spd, str, dt, Amp, Ph, df)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim data1 As Double(,)
        ReDim data1(-1, -1)
        ' The pattern for slot 1, shared by the other five buttons: register this LED and button
        ' with dataAnalysis, copy the interval from Numericdt, then let dataAnalysis.findata
        ' extract slot 1 when the LED is off, or replot the stored rows when it is lit.
        dataAnalysis.fenxi_led(1) = Led1
        dataAnalysis.fenxi_button(1) = Button2
        dataAnalysis.fenxi_dt = Me.Numericdt.Value
        If Not Led1.Value Then
            dataAnalysis.findata(3, 1)
        Else
            Call GetData(1, data1)
            ' Rows are signals, and x starts at 0 and steps by fenxi_dt, so with dt 0.01 column
            ' 150 lands at x 1.5.
            dataAnalysis.fenxi_graph.PlotYMultiple(data1, DataOrientation.DataInRows, 0, dataAnalysis.fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Refreshes the clock shown in the third status strip item.
        StatusStrip1.Items(2).Text = Now
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim data1 As Double(,)
        ReDim data1(-1, -1)
        ' Same as Button2_Click, for slot 2.
        dataAnalysis.fenxi_led(2) = Led2
        dataAnalysis.fenxi_button(2) = Button3
        dataAnalysis.fenxi_dt = Me.Numericdt.Value
        If Not Led2.Value Then
            dataAnalysis.findata(3, 2)
        Else
            Call GetData(2, data1)
            dataAnalysis.fenxi_graph.PlotYMultiple(data1, DataOrientation.DataInRows, 0, dataAnalysis.fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim data1 As Double(,)
        ReDim data1(-1, -1)
        ' Same as Button2_Click, for slot 3.
        dataAnalysis.fenxi_led(3) = Led3
        dataAnalysis.fenxi_button(3) = Button4
        dataAnalysis.fenxi_dt = Me.Numericdt.Value
        If Not Led3.Value Then
            dataAnalysis.findata(3, 3)
        Else
            Call GetData(3, data1)
            dataAnalysis.fenxi_graph.PlotYMultiple(data1, DataOrientation.DataInRows, 0, dataAnalysis.fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim data1 As Double(,)
        ReDim data1(-1, -1)
        ' Same as Button2_Click, for slot 4.
        dataAnalysis.fenxi_led(4) = Led4
        dataAnalysis.fenxi_button(4) = Button5
        dataAnalysis.fenxi_dt = Me.Numericdt.Value
        If Not Led4.Value Then
            dataAnalysis.findata(3, 4)
        Else
            Call GetData(4, data1)
            dataAnalysis.fenxi_graph.PlotYMultiple(data1, DataOrientation.DataInRows, 0, dataAnalysis.fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim data1 As Double(,)
        ReDim data1(-1, -1)
        ' Button7 drives slot 5 and Button8 drives slot 6.
        dataAnalysis.fenxi_led(5) = Led5
        dataAnalysis.fenxi_button(5) = Button7
        dataAnalysis.fenxi_dt = Me.Numericdt.Value
        If Not Led5.Value Then
            dataAnalysis.findata(3, 5)
        Else
            Call GetData(5, data1)
            dataAnalysis.fenxi_graph.PlotYMultiple(data1, DataOrientation.DataInRows, 0, dataAnalysis.fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim data1 As Double(,)
        ReDim data1(-1, -1)
        dataAnalysis.fenxi_led(6) = Led6
        dataAnalysis.fenxi_button(6) = Button8
        dataAnalysis.fenxi_dt = Me.Numericdt.Value
        If Not Led6.Value Then
            dataAnalysis.findata(3, 6)
        Else
            Call GetData(6, data1)
            dataAnalysis.fenxi_graph.PlotYMultiple(data1, DataOrientation.DataInRows, 0, dataAnalysis.fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

    Private Sub 满幅显示ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 满幅显示ToolStripMenuItem.Click
        ' Rescales both axes to fit the plotted data.
        tormerel_graph0.AutoScale("xy", 0)
    End Sub

    Private Sub 复制曲线ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 复制曲线ToolStripMenuItem.Click
        tormerel_graph0.CopyGraph(True, 0)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        tormerel_graph0.ClearCursors(0)
    End Sub

    Private Sub XToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XToolStripMenuItem1.Click
        tormerel_graph0.PanXY("x", 0)
    End Sub

    Private Sub Y方向平移ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Y方向平移ToolStripMenuItem.Click
        tormerel_graph0.PanXY("y", 0)
    End Sub

    Private Sub XY平移ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XY平移ToolStripMenuItem.Click
        tormerel_graph0.PanXY("XY", 0)
    End Sub

    Private Sub XToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XToolStripMenuItem2.Click
        tormerel_graph0.ZoomXY("x", 0)
    End Sub

    Private Sub Y放大ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Y放大ToolStripMenuItem.Click
        ' The axis strings are passed in mixed case; how they are matched is up to
        ' TORMEREL_Graph_Menu.
        tormerel_graph0.ZoomXY("Y", 0)
    End Sub

    Private Sub XYToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XYToolStripMenuItem.Click
        tormerel_graph0.ZoomXY("XY", 0)
    End Sub

    Private Sub 网格开关ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 网格开关ToolStripMenuItem.Click
        tormerel_graph0.GridOnOff(0)
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        tormerel_graph0.ClearData(0)
    End Sub

    Private Sub 自动范围ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 自动范围ToolStripMenuItem.Click
        tormerel_graph0.AutoScale("x", 0)
    End Sub

    Private Sub 指定范围ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 指定范围ToolStripMenuItem.Click
        tormerel_graph0.SetRange("x", 0)
    End Sub

    Private Sub 自动ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 自动ToolStripMenuItem.Click
        tormerel_graph0.AutoScale("y", 0)
    End Sub

    Private Sub 指定范围ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 指定范围ToolStripMenuItem1.Click
        ' With WaveformGraph2 visible, the user drags its range on the graph instead of entering
        ' one.
        If WaveformGraph2.Visible = False Then
            tormerel_graph0.SetRange("y", 0)
        Else
            WaveformGraph2.InteractionMode = GraphInteractionModes.EditRange
        End If

    End Sub

End Class
