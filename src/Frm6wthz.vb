' Drives a form for analysing imported test data on WaveformGraph1, whose four plots hold yaw
' rate, forward speed, body roll angle and lateral acceleration. The shared dataAnalysis module
' does the loading and the data work, and the form hands it references to its graph, status strip,
' LEDs and buttons before calling it. Load copies the DataLoc entries from settings S60–S63;
' import and closing write them back. Load must run before import, because import passes
' tormerel_graph0 to dataAnalysis. PlotAreaMouseMove saves the pointer position in result for the
' right-click menu and fills the cursor readout label.
Option Compare Text
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms
Partial Public Class Frm6
    Inherits System.Windows.Forms.Form

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click, ToolStripMenuItem8.Click
        ' Writes the four DataLoc entries to the same settings that Load reads them from, so the
        ' next session starts with these values.
        My.Settings.S60 = dataAnalysis.DataLoc(0)
        My.Settings.S61 = dataAnalysis.DataLoc(1)
        My.Settings.S62 = dataAnalysis.DataLoc(2)
        My.Settings.S63 = dataAnalysis.DataLoc(3)
        My.Settings.Save()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel ' ends ShowDialog first: Mono leaves the menu disabled when a shown dialog is only disposed
        Me.Dispose()
    End Sub


    ''' <summary>
    ''' Hands the graph, complex graph, graph menu and status strip to dataAnalysis before DataIn
    ''' runs, so the load can draw on this form's controls.
    ''' </summary>
    Private Sub 所有数据ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 所有数据ToolStripMenuItem.Click

        dataAnalysis.fenxi_graph = WaveformGraph1
        dataAnalysis.fenxi_complexGraph = complexGraph
        dataAnalysis.fenxi_tormerel_graph0 = tormerel_graph0
        dataAnalysis.fenxi_StatusStrip = StatusStrip1
        ' DataIn(6) returning 1 leaves quietly, and 2 shows an error box and leaves; any other
        ' result goes on to the steps below.
        Select Case dataAnalysis.DataIn(6)
            Case 1
                Exit Sub
            Case 2
                MsgBox("文件导入错误！")
                Exit Sub
        End Select
        plotTimer.Enabled = False
        ' Copies the sample interval of the loaded data into dt and into Numericdt, so both match
        ' what dataAnalysis plotted.
        dt = dataAnalysis.fenxi_dt
        Numericdt.Value = dataAnalysis.fenxi_dt
        ' Saves DataLoc again right after the import, so its values are kept even if the form does
        ' not close normally.
        My.Settings.S60 = dataAnalysis.DataLoc(0)
        My.Settings.S61 = dataAnalysis.DataLoc(1)
        My.Settings.S62 = dataAnalysis.DataLoc(2)
        My.Settings.S63 = dataAnalysis.DataLoc(3)
        My.Settings.Save()


        ' Marks the graph as showing the raw imported data; each LED button handler clears this
        ' flag.
        isOrigDataPlots = True

    End Sub

    Private Sub Frm6_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Reuses the close button's handler, so closing the window also saves DataLoc to settings.
        Button11_Click(sender, e)

    End Sub

    Private Sub Frm6wthz_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Creates the graph menu object that the import handler later passes to dataAnalysis.
        tormerel_graph0 = New TORMEREL_Graph_Menu(WaveformGraph1)
        ' Clears the menu checks first, then sets Lab6_Afrom to 1 and checks the matching item, so
        ' the value and the menu agree.
        AfromChekedClear()
        dataAnalysis.Lab6_Afrom = 1
        Ms2ToolStripMenuItem1.Checked = True
        StatusStrip1.Items(0).Text = "请导入要进行处理的数据，或开始采集！"
        If My.Settings.AutoName <> "" Then Me.Text = Me.Text & "   当前车辆名称：" & My.Settings.AutoName
        Dim rect As System.Drawing.Rectangle = Screen.PrimaryScreen.Bounds
        ' Screens wider than 1024 pixels get a normal, centred window; narrower screens get a
        ' maximised one.
        If rect.Width > 1024 Then
            Me.WindowState = FormWindowState.Normal
            Me.StartPosition = FormStartPosition.CenterScreen
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
        ComboBox2.SelectedIndex = 0

        dataAnalysis.DataLoc(0) = My.Settings.S60
        dataAnalysis.DataLoc(1) = My.Settings.S61
        dataAnalysis.DataLoc(2) = My.Settings.S62
        dataAnalysis.DataLoc(3) = My.Settings.S63
        dataAnalysis.NameLine2 = My.Settings.SNameLine
        dataAnalysis.DataLine2 = My.Settings.SDataLine
        dataAnalysis.DtLine2 = My.Settings.SDtLine
        dataAnalysis.DtCol2 = My.Settings.SDtCol

        ' The plot indices set here (0 yaw rate, 1 speed, 2 roll, 3 lateral acceleration) are the
        ' ones the mouse readout reads by number.
        WaveformGraph1.Plots(0).Tag = "汽车横摆角速度"
        WaveformGraph1.Plots(1).Tag = "汽车前进速度"
        WaveformGraph1.Plots(2).Tag = "车身侧倾角"
        WaveformGraph1.Plots(3).Tag = "侧向加速度"
        ' Val gives 0 when the stored text does not start with a number.
        NumericUpDown1.Value = Val(My.Settings.AutoZhouJu)
    End Sub

    Private Sub WaveformGraph1_CursorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WaveformGraph1.CursorChanged
        ' Shows the readout label only while the graph shows the Hand or SizeWE pointer, the same
        ' test the drag readout in PlotAreaMouseMove uses.
        If WaveformGraph1.Cursor.Handle = Cursors.Hand.Handle Or WaveformGraph1.Cursor.Handle = Cursors.SizeWE.Handle Then
            Labelgb99.Visible = True
        Else
            Labelgb99.Visible = False
        End If

    End Sub

    Private Sub WaveformGraph1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles WaveformGraph1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Opens the menu at the last pointer position saved by PlotAreaMouseMove, not at the
            ' click point.
            ContextMenuStrip1.Show(WaveformGraph1, result.xmouse, result.ymouse)
        End If
    End Sub



    Private Sub WaveformGraph1_PlotAreaMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles WaveformGraph1.PlotAreaMouseMove


        Dim xmin As Double = WaveformGraph1.XAxes(0).Range.Minimum
        Dim xmax As Double = WaveformGraph1.XAxes(0).Range.Maximum
        Dim p As PointF = WaveformGraph1.PointToVirtual(New Point(e.X, e.Y))
        ' PointToVirtual gives a fraction across the plot area, which is scaled to the axis range.
        ' For example, range 0 to 1000 with p.X = 0.25 gives x = 250.
        Dim x As Double = xmin + p.X * (xmax - xmin)
        Dim ymin As Double = WaveformGraph1.YAxes(0).Range.Minimum
        Dim ymax As Double = WaveformGraph1.YAxes(0).Range.Maximum
        p = WaveformGraph1.PointToVirtual(New Point(e.X, e.Y))
        Dim y As Double = ymin + p.Y * (ymax - ymin)
        result.xmouse = e.X
        result.ymouse = e.Y
        ToolStripStatusLabel1.Text = "X:" & x.ToString("0") & " Y:" & y.ToString("0.00")
        Dim text01 As String = ""
        Dim indx600 As Integer = 66
        Dim indx1200 As Integer = 635
        ' The readout is built only while the left button is held and the pointer is over a cursor
        ' (Hand or SizeWE).
        If Control.MouseButtons = Windows.Forms.MouseButtons.Left And (WaveformGraph1.Cursor.Handle = Cursors.Hand.Handle Or WaveformGraph1.Cursor.Handle = Cursors.SizeWE.Handle) Then
            Try
                Dim x02 As Double
                Dim y02 As Double
                ' Plot 1 is the forward speed, read here at the pointer to find the nearer cursor.
                WaveformGraph1.Plots(1).GetDataPoint(x, x02, y02)
                '-----确定最近的光标位置-----
                Dim n01 As Double = WaveformGraph1.Cursors(0).XPosition
                Dim n02 As Double = WaveformGraph1.Cursors(1).XPosition
                ' The readout snaps to whichever cursor is nearer the speed sample under the
                ' pointer. On an exact tie the second cursor wins. Both positions keep their
                ' fractional X values.
                If Math.Abs(n01 - x02) < Math.Abs(n02 - x02) Then
                    x02 = n01
                    WaveformGraph1.Cursors(0).Tag = n01
                Else
                    x02 = n02
                    WaveformGraph1.Cursors(1).Tag = n02
                End If
                ToolStripStatusLabel1.Text &= "   光标：" & x02.ToString("0.000")
                ' dx is the distance between the two cursors; cursors at 2.5 and 4.0 give
                ' dx:1.500.
                text01 &= "X:" & x02.ToString("0.000") & vbCrLf
                text01 &= "dx:" & Math.Abs(n02 - n01).ToString("0.000") & vbCrLf
                ' Each lookup writes the X it found back into x02, so each later plot is read at
                ' the X returned by the lookup before it.
                WaveformGraph1.Plots(1).GetDataPoint(x02, x02, y02)
                text01 &= "车速:" & y02.ToString("0.000") & vbCrLf
                WaveformGraph1.Plots(0).GetDataPoint(x02, x02, y02)
                text01 &= "横摆角速度:" & y02.ToString("0.000") & vbCrLf
                WaveformGraph1.Plots(2).GetDataPoint(x02, x02, y02)
                text01 &= "车身侧倾角:" & y02.ToString("0.000") & vbCrLf
                WaveformGraph1.Plots(3).GetDataPoint(x02, x02, y02)
                text01 &= "侧向加速度:" & y02.ToString("0.000") & vbCrLf
                Labelgb99.Text = text01
                ' When the pointer is right of the X-axis midpoint, the label moves to left pixel
                ' 66; otherwise it moves to 635.
                If x > WaveformGraph1.XAxes(0).Range.Minimum + (WaveformGraph1.XAxes(0).Range.Maximum - WaveformGraph1.XAxes(0).Range.Minimum) / 2 Then
                    Labelgb99.Left = indx600
                Else
                    Labelgb99.Left = indx1200
                End If
            Catch ex As Exception

            End Try

        End If

    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        ' Clears the cursors first so that indices 0 and 1 always refer to the two cursors added
        ' here.
        WaveformGraph1.Cursors.Clear()

        WaveformGraph1.Cursors.Add(New XYCursor)      '添加两光标
        WaveformGraph1.Cursors(0).SnapMode = CursorSnapMode.ToPlot     '设置自动吸附功能
        WaveformGraph1.InteractionModeDefault = GraphDefaultInteractionMode.None
        WaveformGraph1.Cursors(0).Color = Color.FromArgb(255, 0, 255)               '设置光标颜色
        WaveformGraph1.Cursors(0).HorizontalCrosshairMode = CursorCrosshairMode.Full


        ' Puts the first cursor at one third of the visible X range and the second at two thirds;
        ' for a range of 0 to 90 that gives 30 and 60.
        WaveformGraph1.Cursors(0).XPosition = WaveformGraph1.XAxes(0).Range.Minimum + (WaveformGraph1.XAxes(0).Range.Maximum - WaveformGraph1.XAxes(0).Range.Minimum) / 3


        WaveformGraph1.Cursors.Add(New XYCursor)      '添加两光标

        WaveformGraph1.Cursors(1).SnapMode = CursorSnapMode.ToPlot     '设置自动吸附功能
        WaveformGraph1.InteractionModeDefault = GraphDefaultInteractionMode.None
        WaveformGraph1.Cursors(1).Color = Color.FromArgb(255, 0, 255)               '设置光标颜色
        WaveformGraph1.Cursors(1).HorizontalCrosshairMode = CursorCrosshairMode.Full

        WaveformGraph1.Cursors(1).XPosition = WaveformGraph1.XAxes(0).Range.Minimum + (WaveformGraph1.XAxes(0).Range.Maximum - WaveformGraph1.XAxes(0).Range.Minimum) * 2 / 3
    End Sub
    ''' <summary>
    ''' Each LED button registers its LED and button in its own dataAnalysis slot (Button2 → 1
    ''' through Button7 → 5). With the LED off it calls findata for that slot and runs a menu
    ''' handler. With the LED on it asks GetData to fill A and plots A's rows from 0, spaced by
    ''' fenxi_dt.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' A starts as an empty 0×0 array; GetData supplies the data to plot.
        Dim A As Double(,) = New Double(-1, -1) {}
        dataAnalysis.fenxi_led(1) = Led1
        dataAnalysis.fenxi_button(1) = Button2
        If Led1.Value = False Then
            dataAnalysis.findata(6, 1)
            ToolStripMenuItem7_Click(sender, e)
        Else
            dataAnalysis.GetData(1, A)
            dataAnalysis.fenxi_graph.PlotYMultiple(A, DataOrientation.AlongRows, 0, dataAnalysis.fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

    ''' <summary>
    ''' Same pattern as Button2, for slot 2.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim A As Double(,) = New Double(-1, -1) {}
        dataAnalysis.fenxi_led(2) = Led2
        dataAnalysis.fenxi_button(2) = Button3
        If Led2.Value = False Then
            dataAnalysis.findata(6, 2)
            ToolStripMenuItem7_Click(sender, e)
        Else
            dataAnalysis.GetData(2, A)
            dataAnalysis.fenxi_graph.PlotYMultiple(A, DataOrientation.AlongRows, 0, dataAnalysis.fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

    ''' <summary>
    ''' Same pattern as Button2, for slot 3.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim A As Double(,) = New Double(-1, -1) {}
        dataAnalysis.fenxi_led(3) = Led3
        dataAnalysis.fenxi_button(3) = Button4
        If Led3.Value = False Then
            dataAnalysis.findata(6, 3)
            ToolStripMenuItem7_Click(sender, e)
        Else
            dataAnalysis.GetData(3, A)
            dataAnalysis.fenxi_graph.PlotYMultiple(A, DataOrientation.AlongRows, 0, dataAnalysis.fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

    ''' <summary>
    ''' Slot 4 follows the same pattern, but with the LED off it runs ToolStripMenuItem16 instead of
    ''' ToolStripMenuItem7.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim A As Double(,) = New Double(-1, -1) {}
        dataAnalysis.fenxi_led(4) = Led4
        dataAnalysis.fenxi_button(4) = Button5
        If Led4.Value = False Then
            dataAnalysis.findata(6, 4)
            ToolStripMenuItem16_Click(sender, e)
        Else
            dataAnalysis.GetData(4, A)
            dataAnalysis.fenxi_graph.PlotYMultiple(A, DataOrientation.AlongRows, 0, dataAnalysis.fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

    ''' <summary>
    ''' Slot 5 follows the slot 4 path, also running ToolStripMenuItem16 when the LED is off.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Dim A As Double(,) = New Double(-1, -1) {}
        dataAnalysis.fenxi_led(5) = Led5
        dataAnalysis.fenxi_button(5) = Button7
        If Led5.Value = False Then
            dataAnalysis.findata(6, 5)
            ToolStripMenuItem16_Click(sender, e)
        Else
            dataAnalysis.GetData(5, A)
            dataAnalysis.fenxi_graph.PlotYMultiple(A, DataOrientation.AlongRows, 0, dataAnalysis.fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

End Class
