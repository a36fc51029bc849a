' A vehicle-test analysis form built around a waveform graph and an XY graph. Moving the mouse
' over the waveform graph shows the pointer position in the status bar, and while a graph cursor
' is dragged it shows six plot readings at the nearer cursor. Ten buttons, each paired with an
' LED, register that pair and the sample interval with dataAnalysis. Each then either collects
' data or re-plots stored data, and hides the XY graph. Menu items draw the values typed in ten
' text boxes against fixed lateral accelerations, zoom or pan through tormerel_graph0, and a timer
' shows the clock.
Partial Public Class Frm2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TextBox4 to TextBox8 hold values for lateral accelerations -1 down to -3, and TextBox9 to
    ''' TextBox13 hold values for +1 up to +3, in steps of 0.5.
    ''' </summary>
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    ''' <summary>
    ''' An LED's Value decides what its button does: off starts data collection through findata, on
    ''' re-plots the stored data.
    ''' </summary>
    Private WithEvents Led2 As NationalInstruments.UI.WindowsForms.Led
    Private WithEvents Led10 As NationalInstruments.UI.WindowsForms.Led
    Private WithEvents Led3 As NationalInstruments.UI.WindowsForms.Led
    Private WithEvents Led9 As NationalInstruments.UI.WindowsForms.Led
    Private WithEvents Led4 As NationalInstruments.UI.WindowsForms.Led

    ''' <summary>
    ''' Converts the pointer to axis units and, during a cursor drag, fills Labelgb99 with readings
    ''' taken at whichever of the two cursors is nearer the pointer.
    ''' </summary>
    Private Sub WaveformGraph1_PlotAreaMouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles WaveformGraph1.PlotAreaMouseMove
        Dim leftouter, rightouter As Double '主窗口的左边和右边
        Dim miny, maxy As Double '主窗口的上边和下边
        leftouter = WaveformGraph1.XAxes(0).Range.Minimum
        rightouter = WaveformGraph1.XAxes(0).Range.Maximum
        Dim point As System.Drawing.PointF
        point = WaveformGraph1.PointToVirtual(e.Location)
        ' PointToVirtual returns a fraction of the plot area, so the value is scaled into the axis
        ' range; with a range of 0 to 100 and point.X = 0.25, xmouse is 25.
        Dim xmouse As Double = leftouter + point.X * (rightouter - leftouter)
        miny = WaveformGraph1.YAxes(0).Range.Minimum
        maxy = WaveformGraph1.YAxes(0).Range.Maximum
        point = WaveformGraph1.PointToVirtual(e.Location)
        Dim ymouse As Double = miny + point.Y * (maxy - miny)

        ToolStripStatusLabel1.Text = "X:" & xmouse.ToString("0") & " Y:" & ymouse.ToString("0.00")
        ' Stores the raw pixel position, not the axis values shown in the status bar.
        result.xmouse = e.X
        result.ymouse = e.Y
        Dim Labstr As String = ""
        Dim labx1 As Integer = 86 '标签左边x坐标
        Dim labx2 As Integer = 605 '标签右边x坐标
        ' This runs only while the left button is held and the graph shows the hand or west-east
        ' sizing cursor, which is the state during a cursor drag.
        If Control.MouseButtons = MouseButtons.Left And (WaveformGraph1.Cursor.Handle = Cursors.Hand.Handle Or WaveformGraph1.Cursor.Handle = Cursors.SizeWE.Handle) Then
            Try
                Dim x1, y1, xs As Double
                Dim x2, x3 As Integer
                ' x1 is filled with the x of the plot point looked up through xmouse, so the
                ' nearer-cursor test compares against real data.
                WaveformGraph1.Plots(0).GetDataPoint(xmouse, x1, y1)
                ' x2 and x3 are Integers, so the cursor positions are rounded before the distance
                ' test and the dx readout.
                x2 = WaveformGraph1.Cursors(0).XPosition
                x3 = WaveformGraph1.Cursors(1).XPosition
                ' This picks the nearer cursor and records its position in its Tag; with x1 = 5
                ' and cursors at 3 and 10, cursor 0 wins because 2 < 5.
                If Math.Abs(x2 - x1) < Math.Abs(x3 - x1) Then
                    x1 = x2
                    WaveformGraph1.Cursors(0).Tag = x2
                Else
                    x1 = x3
                    WaveformGraph1.Cursors(1).Tag = x3
                End If
                WaveformGraph1.Plots(0).GetDataPoint(x1, xs, y1)
                Labstr = Labstr & "X:" & x1.ToString("0.000") & vbCrLf
                ' dx is the gap between the two cursors whichever one is being dragged; cursors at
                ' 3 and 10 give 7.000.
                Labstr = Labstr & "dx:" & Math.Abs(x3 - x2).ToString("0.000") & vbCrLf
                ' The readings are vehicle speed, then steering angle, yaw rate, body roll angle,
                ' lateral acceleration and centre-of-gravity roll angle, taken from plots 0 to 5.
                Labstr = Labstr & "车速:" & y1.ToString("0.000") & vbCrLf

                ' x1 is both the lookup value and an output here, so each later plot is looked up
                ' with the x returned by the previous call.
                WaveformGraph1.Plots(1).GetDataPoint(x1, x1, y1)
                Labstr = Labstr & "转角:" & y1.ToString("0.000") & vbCrLf
                WaveformGraph1.Plots(2).GetDataPoint(x1, x1, y1)
                Labstr = Labstr & "横摆角速度:" & y1.ToString("0.000") & vbCrLf
                WaveformGraph1.Plots(3).GetDataPoint(x1, x1, y1)
                Labstr = Labstr & "车身侧倾角:" & y1.ToString("0.000") & vbCrLf
                WaveformGraph1.Plots(4).GetDataPoint(x1, x1, y1)
                Labstr = Labstr & "侧向加速度:" & y1.ToString("0.000") & vbCrLf
                WaveformGraph1.Plots(5).GetDataPoint(x1, x1, y1)
                Labstr = Labstr & "重心侧倾角:" & y1.ToString("0.000") & vbCrLf
                Me.Labelgb99.Text = Labstr
                ' The label goes on the side away from the pointer; with an axis of 0 to 100 and
                ' the mouse at 70, past the midpoint 50, it moves to the left position 86.
                If xmouse > WaveformGraph1.XAxes(0).Range.Minimum + (WaveformGraph1.XAxes(0).Range.Maximum - WaveformGraph1.XAxes(0).Range.Minimum) / 2 Then
                    Me.Labelgb99.Left = labx1
                Else
                    Me.Labelgb99.Left = labx2
                End If
            Catch ex As Exception

            End Try
        End If

    End Sub
    Private Sub DrawCalData(ByVal index As Integer)
    End Sub

    ''' <summary>
    ''' Button3 is paired with Led2 and slot 2. Each button below follows the same pattern, with
    ''' slot number one less than the button number. The LED and button are stored into the
    ''' dataAnalysis arrays before findata or GetData runs, along with the sample interval from
    ''' Numericdt.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' An array with no elements; after GetData it holds the rows that PlotYMultiple draws from
        ' time 0 at interval fenxi_dt.
        Dim ys(-1, -1) As Double
        dataAnalysis.fenxi_led(2) = Led2
        dataAnalysis.fenxi_button(2) = Button3
        dataAnalysis.fenxi_dt = Numericdt.Value
        ' LED off: findata is called with first argument 2 and this button's slot number.
        If (Led2.Value = False) Then
            dataAnalysis.findata(2, 2)
            XYGraph1.Visible = False
        Else
            dataAnalysis.GetData(2, ys)
            dataAnalysis.fenxi_graph.PlotYMultiple(ys, 0, 0, dataAnalysis.fenxi_dt)
            XYGraph1.Visible = False
        End If
        ' The graph no longer shows the original data plots once any button has run.
        isOrigDataPlots = False
    End Sub
    ''' <summary>
    ''' Button4 uses Led3 and slot 3.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Dim ys(-1, -1) As Double
        dataAnalysis.fenxi_led(3) = Led3
        dataAnalysis.fenxi_button(3) = Button4
        dataAnalysis.fenxi_dt = Numericdt.Value
        If (Led3.Value = False) Then
            dataAnalysis.findata(2, 3)
            XYGraph1.Visible = False
        Else
            dataAnalysis.GetData(3, ys)
            dataAnalysis.fenxi_graph.PlotYMultiple(ys, 0, 0, dataAnalysis.fenxi_dt)
            XYGraph1.Visible = False
        End If
        isOrigDataPlots = False
    End Sub

    ''' <summary>
    ''' Button5 uses Led4 and slot 4.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        Dim ys(-1, -1) As Double
        dataAnalysis.fenxi_led(4) = Led4
        dataAnalysis.fenxi_button(4) = Button5
        dataAnalysis.fenxi_dt = Numericdt.Value
        If (Led4.Value = False) Then
            dataAnalysis.findata(2, 4)
            XYGraph1.Visible = False
        Else
            dataAnalysis.GetData(4, ys)
            dataAnalysis.fenxi_graph.PlotYMultiple(ys, 0, 0, dataAnalysis.fenxi_dt)
            XYGraph1.Visible = False
        End If
        isOrigDataPlots = False
    End Sub

    ''' <summary>
    ''' Button6 uses Led5 and slot 5.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        Dim ys(-1, -1) As Double
        dataAnalysis.fenxi_led(5) = Led5
        dataAnalysis.fenxi_button(5) = Button6
        dataAnalysis.fenxi_dt = Numericdt.Value
        If (Led5.Value = False) Then
            dataAnalysis.findata(2, 5)
            XYGraph1.Visible = False
        Else
            dataAnalysis.GetData(5, ys)
            dataAnalysis.fenxi_graph.PlotYMultiple(ys, 0, 0, dataAnalysis.fenxi_dt)
            XYGraph1.Visible = False
        End If
        isOrigDataPlots = False
    End Sub

    ''' <summary>
    ''' Button7 uses Led6 and slot 6.
    ''' </summary>
    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        Dim ys(-1, -1) As Double
        dataAnalysis.fenxi_led(6) = Led6
        dataAnalysis.fenxi_button(6) = Button7
        dataAnalysis.fenxi_dt = Numericdt.Value
        If (Led6.Value = False) Then
            dataAnalysis.findata(2, 6)
            XYGraph1.Visible = False
        Else
            dataAnalysis.GetData(6, ys)
            dataAnalysis.fenxi_graph.PlotYMultiple(ys, 0, 0, dataAnalysis.fenxi_dt)
            XYGraph1.Visible = False
        End If
        isOrigDataPlots = False
    End Sub

    ''' <summary>
    ''' Button8 uses Led7 and slot 7.
    ''' </summary>
    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        Dim ys(-1, -1) As Double
        dataAnalysis.fenxi_led(7) = Led7
        dataAnalysis.fenxi_button(7) = Button8
        dataAnalysis.fenxi_dt = Numericdt.Value
        If (Led7.Value = False) Then
            dataAnalysis.findata(2, 7)
            XYGraph1.Visible = False
        Else
            dataAnalysis.GetData(7, ys)
            dataAnalysis.fenxi_graph.PlotYMultiple(ys, 0, 0, dataAnalysis.fenxi_dt)
            XYGraph1.Visible = False
        End If
        isOrigDataPlots = False
    End Sub
    ''' <summary>
    ''' Button9 uses Led8 and slot 8.
    ''' </summary>
    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles Button9.Click
        Dim ys(-1, -1) As Double
        dataAnalysis.fenxi_led(8) = Led8
        dataAnalysis.fenxi_button(8) = Button9
        dataAnalysis.fenxi_dt = Numericdt.Value
        If (Led8.Value = False) Then
            dataAnalysis.findata(2, 8)
            XYGraph1.Visible = False
        Else
            dataAnalysis.GetData(8, ys)
            dataAnalysis.fenxi_graph.PlotYMultiple(ys, 0, 0, dataAnalysis.fenxi_dt)
            XYGraph1.Visible = False
        End If
        isOrigDataPlots = False
    End Sub
    ''' <summary>
    ''' Button10 uses Led9 and slot 9.
    ''' </summary>
    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click
        Dim ys(-1, -1) As Double
        dataAnalysis.fenxi_led(9) = Led9
        dataAnalysis.fenxi_button(9) = Button10
        dataAnalysis.fenxi_dt = Numericdt.Value
        If (Led9.Value = False) Then
            dataAnalysis.findata(2, 9)
            XYGraph1.Visible = False
        Else
            dataAnalysis.GetData(9, ys)
            dataAnalysis.fenxi_graph.PlotYMultiple(ys, 0, 0, dataAnalysis.fenxi_dt)
            XYGraph1.Visible = False
        End If
        isOrigDataPlots = False
    End Sub
    ''' <summary>
    ''' Button11 uses Led10 and slot 10.
    ''' </summary>
    Private Sub Button11_Click(sender As System.Object, e As System.EventArgs) Handles Button11.Click
        Dim ys(-1, -1) As Double
        dataAnalysis.fenxi_led(10) = Led10
        dataAnalysis.fenxi_button(10) = Button11
        dataAnalysis.fenxi_dt = Numericdt.Value
        If (Led10.Value = False) Then
            dataAnalysis.findata(2, 10)
            XYGraph1.Visible = False
        Else
            dataAnalysis.GetData(10, ys)
            dataAnalysis.fenxi_graph.PlotYMultiple(ys, 0, 0, dataAnalysis.fenxi_dt)
            XYGraph1.Visible = False
        End If
        isOrigDataPlots = False
    End Sub
    Private Sub Caldata(ByVal index As Integer)
    End Sub

    ''' <summary>
    ''' Plots the ten typed values point by point against the fixed lateral accelerations on the XY
    ''' graph.
    ''' </summary>
    Private Sub 平均橫摆角速度与车速关系图ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 平均橫摆角速度与车速关系图ToolStripMenuItem.Click
        Dim js(9) As Double
        Dim rs() As Double = New Double(9) {-3, -2.5, -2, -1.5, -1, 1, 1.5, 2, 2.5, 3}
        ' The boxes are read so each value lines up with rs: TextBox8 pairs with -3, TextBox4 with
        ' -1, TextBox9 with 1 and TextBox13 with 3. Val turns non-numeric text into 0, which is
        ' plotted as a point.
        js(0) = Val(TextBox8.Text)
        js(1) = Val(TextBox7.Text)
        js(2) = Val(TextBox6.Text)
        js(3) = Val(TextBox5.Text)
        js(4) = Val(TextBox4.Text)
        js(5) = Val(TextBox9.Text)
        js(6) = Val(TextBox10.Text)
        js(7) = Val(TextBox11.Text)
        js(8) = Val(TextBox12.Text)
        js(9) = Val(TextBox13.Text)
        ' Old data is cleared and the graph shown, because every button handler hides it.
        XYGraph1.ClearData()
        XYGraph1.Visible = True
        XYGraph1.PlotXY(rs, js)
        XYGraph1.YAxes(0).Caption = "橫摆角速度响应时间,s"
        XYGraph1.XAxes(0).Caption = "稳态侧向加速度,m/s^2"
    End Sub

    ''' <summary>
    ''' Fits a straight line through the nonzero typed values and draws it across the acceleration
    ''' range -3 to 3.
    ''' </summary>
    Private Sub 平均转向盘转角与车速关系图ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 平均转向盘转角与车速关系图ToolStripMenuItem.Click
        Dim rs(9), js(9), kvalue, bvalue, valuetx, jsvalue As Double
        Dim i As Long = 0
        Dim txb1 As TextBox = New TextBox
        For n = 0 To 10 - 1
            ' Addition binds tighter than &, so n = 0 looks up the control named TextBox4 and n =
            ' 9 looks up TextBox13.
            txb1 = CType(TableLayoutPanel2.Controls("TextBox" & 4 + n), TextBox)
            valuetx = Val(txb1.Text)
            If (n < 5) Then
                ' For n from 0 to 4 this gives -1, -1.5, -2, -2.5, -3, and for n from 5 to 9 it
                ' gives 1, 1.5, 2, 2.5, 3. It matches the pairing used by the previous handler,
                ' and the acceleration is never 0.
                jsvalue = -(0.5 + 0.5 * (n + 1))
            Else
                jsvalue = 0.5 * (n + 2) - 2.5
            End If
            ' The acceleration is never 0, so only boxes whose value is 0 (empty or non-numeric
            ' text included) are skipped. Kept pairs are packed to the front.
            If Not (valuetx * jsvalue = 0) Then
                rs(i) = valuetx
                js(i) = jsvalue
                i = i + 1
            End If
        Next
        ' At least five usable pairs are needed; with six, the arrays are trimmed to indexes 0 to
        ' 5 so LineKB sees no unused zero entries.
        If (i >= 5) Then
            ReDim Preserve rs(i - 1)
            ReDim Preserve js(i - 1)
            dataAnalysis.LineKB(rs, js, kvalue, bvalue)
            XYGraph1.Visible = True
            XYGraph1.YAxes(0).Caption = "橫摆角速度响应时间tr,s"
            XYGraph1.XAxes(0).Caption = "稳态侧向加速度 左<----->右 m/s^2"
            ' The line is drawn as y = kvalue * x + bvalue between its two end points at x = -3
            ' and x = 3.
            XYGraph1.PlotXY(-3, -3 * kvalue + bvalue)
            XYGraph1.PlotXYAppend(3, 3 * kvalue + bvalue)
        Else
            MsgBox("导入的数据不够进行关系图分析!")
        End If
    End Sub

    Private Sub 平均ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 平均ToolStripMenuItem.Click
    End Sub

    Private Sub 平均侧向加速度与车速关系图ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 平均侧向加速度与车速关系图ToolStripMenuItem.Click
    End Sub

    Private Sub 满幅显示ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 满幅显示ToolStripMenuItem.Click
        ' Index 0 selects the graph that tormerel_graph0 manages, and the same index is used by all
        ' the zoom, pan and cursor items.
        tormerel_graph0.AutoScale("XY", 0)
    End Sub

    Private Sub XToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles XToolStripMenuItem2.Click
        ' Zoom on the X axis only.
        tormerel_graph0.ZoomXY("x", 0)
    End Sub

    Private Sub Y放大ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Y放大ToolStripMenuItem.Click
        ' Zoom on the Y axis only.
        tormerel_graph0.ZoomXY("y", 0)
    End Sub

    Private Sub XToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles XToolStripMenuItem1.Click
        ' Pan along the X axis.
        tormerel_graph0.PanXY("X", 0)
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' Adds two cursors drawn in RGB 255, 0, 255.
        tormerel_graph0.AddCursors(2, Color.FromArgb(255, 0, 255), 0)
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Status item 2 shows the current date and time in the default string form, refreshed on
        ' each tick.
        Me.StatusStrip1.Items(2).Text = Now
    End Sub

    Private Sub Y方向平移ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Y方向平移ToolStripMenuItem.Click
        ' Pan along the Y axis.
        tormerel_graph0.PanXY("y", 0)
    End Sub

    Private Sub XYToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles XYToolStripMenuItem.Click
        ' Zoom on both axes together.
        tormerel_graph0.ZoomXY("xy", 0)
    End Sub
End Class
