' Loads recorded four-channel test data, shows it on a waveform graph, and lets the user cut
' indexed segments from it; it then derives peak values and a rate for each segment and fits a
' line across segments on an XY graph. Import, storage and segment plotting go through the shared
' dataAnalysis module, which this form first supplies with its graph, status strip, LEDs, buttons
' and sample interval. FindData cuts the span between the two graph cursors and stores it with
' SetData, and Caldata reads it back with GetData and writes results into numbered text boxes. The
' relationship-chart handler reads those same boxes back, so the text-box numbering in both must
' stay in step. DataLoc values round-trip through settings S10 to S13 on load, import and close.
' Option Compare Text makes string comparisons here case-insensitive.
Option Compare Text

Partial Public Class Frm1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

	''' <summary>
	''' Hides rather than closes this form, so its state survives while Frm5 is shown.
	''' </summary>
	Private Sub ToolStripMenuItem12_Click(ByVal sender As Object, ByVal e As EventArgs)
		Frm5.Show()
		Me.Hide()
	End Sub
    ''' <summary>
    ''' Persists the four DataLoc entries to settings S10–S13, the values Load restores, and then
    ''' closes the form; FormClosed also calls this handler.
    ''' </summary>
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        My.Settings.S10 = dataAnalysis.DataLoc(0)
        My.Settings.S11 = dataAnalysis.DataLoc(1)
        My.Settings.S12 = dataAnalysis.DataLoc(2)
        My.Settings.S13 = dataAnalysis.DataLoc(3)
        My.Settings.Save()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel ' ends ShowDialog first: Mono leaves the menu disabled when a shown dialog is only disposed
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Hands the graph, its menu helper and the status strip to dataAnalysis before importing.
    ''' DataIn(1) returning 0 continues, 1 stops silently and 2 reports an import error; any other
    ''' value also falls through to the continue path.
    ''' </summary>
    Private Sub 所有数据ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 所有数据ToolStripMenuItem.Click
        dataAnalysis.fenxi_graph = WaveformGraph1
        XYGraph1.Visible = False
        dataAnalysis.fenxi_tormerel_graph0 = tormerel_graph0
        dataAnalysis.fenxi_StatusStrip = StatusStrip1
        Dim flag As Integer = dataAnalysis.DataIn(1)
        If flag = 0 Then
        ElseIf flag = 1 Then
            Exit Sub
        ElseIf flag = 2 Then
            MsgBox("文件导入错误！")
            Exit Sub
        End If
        ' Reached only when the import was not rejected: stops plotTimer and takes the interval
        ' found by the import into Dt and the dt box, which the segment buttons later copy into
        ' fenxi_dt.
        plotTimer.Enabled = False
        Dt = dataAnalysis.fenxi_dt
        Numericdt.Value = Dt

        My.Settings.S10 = dataAnalysis.DataLoc(0)
        My.Settings.S11 = dataAnalysis.DataLoc(1)
        My.Settings.S12 = dataAnalysis.DataLoc(2)
        My.Settings.S13 = dataAnalysis.DataLoc(3)
        My.Settings.Save()
        ' Marks the graph as showing the whole imported record; every segment button clears this
        ' flag.
        isOrigDataPlots = True

    End Sub
    ''' <summary>
    ''' Bound to three numeric edits but only tests Numericdt. It turns red at zero, the value at
    ''' which Caldata's time span aik becomes zero and rateK becomes infinite.
    ''' </summary>
    Private Sub Numericdt_AfterChangeValue(sender As Object, e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles Numericdt.AfterChangeValue, NumericEdit1.AfterChangeValue, NumericEdit2.AfterChangeValue
        If Numericdt.Value = 0 Then
            Numericdt.BackColor = Color.Red
        Else
            Numericdt.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Saves DataLoc to settings on close by reusing the save button's handler.
    ''' </summary>
    Private Sub Frm1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Button15_Click(sender, e)
    End Sub

    Private Sub Form1sxsy_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Created before anything else in Load, because the import and FindData's AutoScale call
        ' work through tormerel_graph0.
        tormerel_graph0 = New TORMEREL_Graph_Menu(WaveformGraph1)
        StatusStrip1.Items.Item(0).Text = "请导入要进行处理的数据，或开始采集！"
        ToolStripMenuItem4_Click(sender, e)

        If (My.Settings.AutoName <> "") Then
            Me.Text &= "   当前车辆名称：" & My.Settings.AutoName

        End If
        WaveformGraph1.SendToBack()

        ' Screens wider than 1024 pixels get a centred normal window; narrower ones get a
        ' maximized one.
        If Screen.PrimaryScreen.Bounds.Width > 1024 Then
            Me.WindowState = FormWindowState.Normal
            Me.StartPosition = FormStartPosition.CenterScreen
        Else
            Me.WindowState = FormWindowState.Maximized

        End If

        ' Errors while restoring are swallowed, leaving any DataLoc entries not yet assigned as
        ' they were.
        Try
            dataAnalysis.DataLoc(0) = My.Settings.S10
            dataAnalysis.DataLoc(1) = My.Settings.S11
            dataAnalysis.DataLoc(2) = My.Settings.S12
            dataAnalysis.DataLoc(3) = My.Settings.S13
        Catch ex As Exception

        End Try
        ' Names the four channels in the row order used throughout: row 0 steering-wheel angle, 1
        ' yaw rate, 2 body roll angle, 3 lateral acceleration.
        WaveformGraph1.Plots(0).Tag = "转向盘转角"
        WaveformGraph1.Plots(1).Tag = "横摆角速度"
        WaveformGraph1.Plots(2).Tag = "车身侧倾角"
        WaveformGraph1.Plots(3).Tag = "侧向加速度"

        ComboBox1.SelectedIndex = 2
        ' Val yields 0 for an empty or non-numeric AutoWeight, which lands in the first band. For
        ' example "4" gives 30 and 50, and "20" gives 50 and 50. NumericEdit1 feeds rateK in
        ' Caldata, and NumericEdit2 is where the fitted line is evaluated for jzR.
        Dim carSection As Double = Val(My.Settings.AutoWeight)
        If carSection <= 2.5 Then
            NumericEdit1.Value = 30
            NumericEdit2.Value = 65
        ElseIf carSection <= 6 Then
            NumericEdit1.Value = 30
            NumericEdit2.Value = 50
        ElseIf carSection <= 15 Then
            NumericEdit1.Value = 50
            NumericEdit2.Value = 60
        ElseIf carSection > 15 Then
            NumericEdit1.Value = 50
            NumericEdit2.Value = 50
        End If
        Labelgb99.BackColor = Color.FromArgb(255, 64, 64, 64)

    End Sub



    ''' <summary>
    ''' The readout label is visible exactly while the graph's pointer is the hand or
    ''' horizontal-resize cursor, the same test MouseMove makes before filling it.
    ''' </summary>
    Private Sub WaveformGraph1_CursorChanged(sender As Object, e As EventArgs) Handles WaveformGraph1.CursorChanged

        If WaveformGraph1.Cursor.Handle = Cursors.Hand.Handle Or WaveformGraph1.Cursor.Handle = Cursors.SizeWE.Handle Then
            Labelgb99.Visible = True
        Else
            Labelgb99.Visible = False

        End If

    End Sub

    Private Sub WaveformGraph1_PlotAreaMouseDown(sender As Object, e As MouseEventArgs) Handles WaveformGraph1.PlotAreaMouseDown
        If e.Button = MouseButtons.Right Then
            ' Opens the menu at the last plot-area position that MouseMove stored in result.xmouse
            ' and result.ymouse.
            ContextMenuStrip1.Show(WaveformGraph1, result.xmouse, result.ymouse)


        End If

    End Sub

    Private Sub WaveformGraph1_PlotAreaMouseMove(sender As Object, e As MouseEventArgs) Handles WaveformGraph1.PlotAreaMouseMove

        Dim xmin As Double = WaveformGraph1.XAxes(0).Range.Minimum
        Dim xmax As Double = WaveformGraph1.XAxes(0).Range.Maximum
        ' PointToVirtual gives a 0–1 fraction across the plot area, which is scaled onto the axis
        ' range; for example a range of 0–10 with p.X = 0.25 gives m = 2.5.
        Dim p As PointF = WaveformGraph1.PointToVirtual(e.Location)
        Dim m As Double = xmin + p.X * (xmax - xmin)
        Dim y, ymin, y2 As Double
        ymin = WaveformGraph1.YAxes(0).Range.Minimum
        y2 = WaveformGraph1.YAxes(0).Range.Maximum
        p = WaveformGraph1.PointToVirtual(e.Location)
        y = ymin + p.Y * (y2 - ymin)
        ToolStripStatusLabel1.Text = "X:" & m.ToString("0.000") & " Y:" & y.ToString("0.000")
        ' Stored for the right-click menu position.
        result.xmouse = e.X
        result.ymouse = e.Y

        Dim s1 As String = ""


        Dim dx As Integer = 66
        Dim dx2 As Integer = 585
        ' Fills the readout only while the left button drags over a cursor pointer.
        If Control.MouseButtons = MouseButtons.Left And (WaveformGraph1.Cursor.Handle = Cursors.Hand.Handle Or WaveformGraph1.Cursor.Handle = Cursors.SizeWE.Handle) Then
            Dim x As Double
            Dim x11, x2 As Integer

            ' Any failure, such as an index outside a plot's data, is swallowed and the label
            ' keeps its previous text.
            Try

                ' m is passed as a point index here; only the returned x is used, to decide which
                ' cursor is nearer.
                WaveformGraph1.Plots(0).GetDataPoint(m, x, y)
                ' Cursor positions are held in Integers, so they are rounded and dx below is a
                ' whole number.
                x11 = WaveformGraph1.Cursors(0).XPosition
                x2 = WaveformGraph1.Cursors(1).XPosition
                ' The nearer cursor's position is the one read out, and it is recorded in that
                ' cursor's Tag.
                If Math.Abs(x11 - x) < Math.Abs(x2 - x) Then
                    x = x11
                    WaveformGraph1.Cursors(0).Tag = x11

                Else
                    x = x2
                    WaveformGraph1.Cursors(1).Tag = x2
                End If
                s1 &= "X:" & x.ToString("0.000") & vbCrLf
                s1 &= "dx:" & Math.Abs(x2 - x11).ToString("0.000") & vbCrLf
                ' From here on, x serves as the point index into each plot.
                WaveformGraph1.Plots(0).GetDataPoint(x, x, y)
                s1 &= "转角:" & y.ToString("0.000") & vbCrLf
                WaveformGraph1.Plots(1).GetDataPoint(x, x, y)
                s1 &= "横摆角速度:" & y.ToString("0.000") & vbCrLf
                WaveformGraph1.Plots(2).GetDataPoint(x, x, y)
                s1 &= "车身侧倾角:" & y.ToString("0.000") & vbCrLf
                WaveformGraph1.Plots(3).GetDataPoint(x, x, y)
                s1 &= "侧向加速度:" & y.ToString("0.000") & vbCrLf


                Labelgb99.Text = s1

                ' Puts the label on the half of the plot away from the pointer: past the x-range
                ' midpoint it moves to the left (66), otherwise to the right (585).
                If m > WaveformGraph1.XAxes(0).Range.Minimum + (WaveformGraph1.XAxes(0).Range.Maximum - WaveformGraph1.XAxes(0).Range.Minimum) / 2 Then
                    Labelgb99.Left = dx
                Else
                    Labelgb99.Left = dx2

                End If
            Catch ex As Exception

            End Try
        End If

    End Sub

    Private Sub DrawCalData(index As Integer)


    End Sub
    ''' <summary>
    ''' For each channel row 0–3 of the stored segment, splits the columns into six equal parts and
    ''' records each part's largest absolute value and the column where it occurs. Trailing columns
    ''' beyond a multiple of six are ignored: 130 columns give j = 21, so only columns 0–125 are
    ''' used.
    ''' </summary>
    Private Sub Caldata(index As Integer)

        Dim cc(,) As Double = {}
        Dim i As Integer
        Dim a1, aik, rateK As Double
        Dim p As Long
        Dim j As Long
        Dim m As TextBox

        Dim ping(3, 5) As Double

        Dim pingp(3, 5) As Double


        dataAnalysis.GetData(index, cc)

        j = cc.GetLength(1) \ 6
        For i = 0 To 3
            For p = 0 To j * 6 - 1
                a1 = Math.Abs(cc(i, p))

                ' The first column of a part seeds its running peak; later columns replace it only
                ' when strictly larger, so a tie keeps the earliest column.
                If p Mod j = 0 Then

                    ping(i, p \ j) = a1
                    pingp(i, p \ j) = p

                Else
                    If a1 > ping(i, p \ j) Then
                        ping(i, p \ j) = a1
                        pingp(i, p \ j) = p
                    End If
                End If
            Next
        Next
        ' aik is the inclusive time from row 0's first-part peak to its last-part peak. Example:
        ' peaks at columns 10 and 510 with dt 0.01 give 5.01; with NumericEdit1 = 30, rateK =
        ' 3.6·30·5/5.01 ≈ 107.78.
        aik = Numericdt.Value * (pingp(0, 5) - pingp(0, 0) + 1)
        rateK = 3.6 * NumericEdit1.Value * 5 / aik

        ' f averages only the peaks of the four middle parts; the first and last parts are left
        ' out.
        Dim f(3) As Double
        For p = 0 To 3
            f(p) = (ping(p, 1) + ping(p, 2) + ping(p, 3) + ping(p, 4)) / 4
        Next
        ' aik and rateK go to TextBox(38+2·index) and TextBox(39+2·index), for example TextBox40
        ' and TextBox41 for index 1, so indices 1–10 occupy TextBox40–59.
        m = CType(TableLayoutPanel1.Controls.Item("TextBox" & 38 + 2 * index), TextBox)
        m.Text = aik.ToString("0.00")

        m = CType(TableLayoutPanel1.Controls.Item("TextBox" & 39 + 2 * index), TextBox)
        m.Text = rateK.ToString("0.00")

        For i = 0 To 3
            ' Each row takes five boxes starting at p+5, and the +20 jump for p ≥ 35 steps over
            ' TextBox40–59. Example: index 2, row 3 gives p = 35 → 55, boxes 60–64; index 3, row 0
            ' gives 40 → 60, boxes 65–69.
            p = 5 * i + (index - 1) * 20
            If p >= 35 Then
                p += 20
            End If
            m = CType(TableLayoutPanel1.Controls.Item("Textbox" & p + 5), TextBox)
            m.Text = ping(i, 1).ToString("0.00")
            m = CType(TableLayoutPanel1.Controls.Item("Textbox" & p + 6), TextBox)
            m.Text = ping(i, 2).ToString("0.00")
            m = CType(TableLayoutPanel1.Controls.Item("Textbox" & p + 7), TextBox)
            m.Text = ping(i, 3).ToString("0.00")
            m = CType(TableLayoutPanel1.Controls.Item("Textbox" & p + 8), TextBox)
            m.Text = ping(i, 4).ToString("0.00")
            m = CType(TableLayoutPanel1.Controls.Item("Textbox" & p + 9), TextBox)
            m.Text = f(i).ToString("0.00")
        Next
    End Sub
    ''' <summary>
    ''' Copies the samples between the two graph cursors, inclusive, from all four plots into a
    ''' four-row array. It stores that array in dataAnalysis under index, lights the matching LED
    ''' and redraws only the selection.
    ''' </summary>
    Private Sub FindData(index As Integer)

        Dim c(,) As Double = {}
        Dim p1 As Long
        Dim curLed As NationalInstruments.UI.WindowsForms.Led
        ' Looks the LED up by name, so GroupBox1 must hold a control named "Led" followed by the
        ' index.
        curLed = GroupBox1.Controls.Item("Led" & index)
        dataAnalysis.GetData(index, c)

        ' Requires exactly two cursors and at least ten points in plot 0.
        If WaveformGraph1.Cursors.Count <> 2 Then
            MsgBox("请打开两个光标并选择有效数据！")
            Exit Sub
        End If
        If WaveformGraph1.Plots(0).GetYData.GetLength(0) < 10 Then
            MsgBox("请先导入足够的数据，并用光标选择有效数据！")
            Exit Sub
        End If


        Dim px As Double
        Dim pn1, pn2, pn As Long

        ' Cursor positions are rounded into Longs and swapped so that pn2 is the lower end.
        ' Example: cursors at 120.4 and 45 give pn2 = 45, pn1 = 120 and pn = 76 samples.
        pn2 = WaveformGraph1.Cursors(0).XPosition
        pn1 = WaveformGraph1.Cursors(1).XPosition

        If pn2 > pn1 Then
            p1 = pn2
            pn2 = pn1
            pn1 = p1
        End If


        If pn1 - pn2 < 10 Then

            MsgBox("选择的有效数据量太小，请重新设置！")

            Exit Sub
        End If

        pn = pn1 - pn2 + 1

        ' Replaces whatever GetData returned with an array sized to the selection.
        ReDim c(3, pn - 1)
        For p1 = 0 To pn - 1

            ' Only the y values are kept; px receives each x value and is overwritten on every
            ' call.
            WaveformGraph1.Plots(0).GetDataPoint((pn2 + p1), px, c(0, p1))
            WaveformGraph1.Plots(1).GetDataPoint((pn2 + p1), px, c(1, p1))
            WaveformGraph1.Plots(2).GetDataPoint((pn2 + p1), px, c(2, p1))
            WaveformGraph1.Plots(3).GetDataPoint((pn2 + p1), px, c(3, p1))

        Next
        curLed.Value = True
        ' Caldata and the segment buttons read this stored array back through GetData for the same
        ' index.
        dataAnalysis.SetData(index, c)
        WaveformGraph1.PlotYMultiple(c)
        ' Hides the cursors and rescales the axes to fit the cut segment.
        Me.WaveformGraph1.Cursors(0).Visible = False
        Me.WaveformGraph1.Cursors(1).Visible = False
        Me.tormerel_graph0.AutoScale("xy", 0)
    End Sub

    Private Sub compute(index As Integer)

    End Sub


    ''' <summary>
    ''' Registers this segment's LED and button with dataAnalysis and copies the current dt before
    ''' acting. With the LED lit, stored segment 1 is replotted row by row from x = 0 with spacing
    ''' dt; otherwise the call passes to dataAnalysis.findata(1, 1). Either way the graph is marked
    ''' as no longer showing the full record.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        Dim cc(,) As Double = {}
        XYGraph1.Visible = False
        dataAnalysis.fenxi_led(1) = Led1
        dataAnalysis.fenxi_button(1) = Button2
        dataAnalysis.fenxi_dt = Numericdt.Value
        If Led1.Value = True Then
            dataAnalysis.GetData(1, cc)
            dataAnalysis.fenxi_graph.PlotYMultiple(cc, NationalInstruments.UI.DataOrientation.DataInRows, 0, dataAnalysis.fenxi_dt)
        Else
            dataAnalysis.findata(1, 1)
        End If
        isOrigDataPlots = False
    End Sub

    ''' <summary>
    ''' Same as Button2 for segment 2, with the LED test written the other way round; Buttons 4–11
    ''' repeat it for segments 3–10.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click
        Dim cc(,) As Double = {}
        XYGraph1.Visible = False
        dataAnalysis.fenxi_led(2) = Led2
        dataAnalysis.fenxi_button(2) = Button3
        dataAnalysis.fenxi_dt = Numericdt.Value
        If Led2.Value = False Then
            dataAnalysis.findata(1, 2)
        Else
            dataAnalysis.GetData(2, cc)
            dataAnalysis.fenxi_graph.PlotYMultiple(cc, NationalInstruments.UI.DataOrientation.DataInRows, 0, dataAnalysis.fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

    Private Sub Button4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button4.Click
        Dim cc(,) As Double = {}
        XYGraph1.Visible = False
        dataAnalysis.fenxi_led(3) = Led3
        dataAnalysis.fenxi_button(3) = Button4
        dataAnalysis.fenxi_dt = Numericdt.Value
        If Led3.Value = False Then
            dataAnalysis.findata(1, 3)
        Else
            dataAnalysis.GetData(3, cc)
            dataAnalysis.fenxi_graph.PlotYMultiple(cc, NationalInstruments.UI.DataOrientation.DataInRows, 0, dataAnalysis.fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

    Private Sub Button5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button5.Click
        Dim cc(,) As Double = {}
        XYGraph1.Visible = False
        dataAnalysis.fenxi_led(4) = Led4
        dataAnalysis.fenxi_button(4) = Button5
        dataAnalysis.fenxi_dt = Numericdt.Value
        If Led4.Value = False Then
            dataAnalysis.findata(1, 4)
        Else
            dataAnalysis.GetData(4, cc)
            dataAnalysis.fenxi_graph.PlotYMultiple(cc, NationalInstruments.UI.DataOrientation.DataInRows, 0, dataAnalysis.fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

    Private Sub Button6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button6.Click
        Dim cc(,) As Double = {}
        XYGraph1.Visible = False
        dataAnalysis.fenxi_led(5) = Led5
        dataAnalysis.fenxi_button(5) = Button6
        dataAnalysis.fenxi_dt = Numericdt.Value
        If Led5.Value = False Then
            dataAnalysis.findata(1, 5)
        Else
            dataAnalysis.GetData(5, cc)
            dataAnalysis.fenxi_graph.PlotYMultiple(cc, NationalInstruments.UI.DataOrientation.DataInRows, 0, dataAnalysis.fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

    Private Sub Button7_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button7.Click
        Dim cc(,) As Double = {}
        XYGraph1.Visible = False
        dataAnalysis.fenxi_led(6) = Led6
        dataAnalysis.fenxi_button(6) = Button7
        dataAnalysis.fenxi_dt = Numericdt.Value
        If Led6.Value = False Then
            dataAnalysis.findata(1, 6)
        Else
            dataAnalysis.GetData(6, cc)
            dataAnalysis.fenxi_graph.PlotYMultiple(cc, NationalInstruments.UI.DataOrientation.DataInRows, 0, dataAnalysis.fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

    Private Sub Button8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button8.Click
        Dim cc(,) As Double = {}
        XYGraph1.Visible = False
        dataAnalysis.fenxi_led(7) = Led7
        dataAnalysis.fenxi_button(7) = Button8
        dataAnalysis.fenxi_dt = Numericdt.Value
        If Led7.Value = False Then
            dataAnalysis.findata(1, 7)
        Else
            dataAnalysis.GetData(7, cc)
            dataAnalysis.fenxi_graph.PlotYMultiple(cc, NationalInstruments.UI.DataOrientation.DataInRows, 0, dataAnalysis.fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

    Private Sub Button9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button9.Click
        Dim cc(,) As Double = {}
        XYGraph1.Visible = False
        dataAnalysis.fenxi_led(8) = Led8
        dataAnalysis.fenxi_button(8) = Button9
        dataAnalysis.fenxi_dt = Numericdt.Value
        If Led8.Value = False Then
            dataAnalysis.findata(1, 8)
        Else
            dataAnalysis.GetData(8, cc)
            dataAnalysis.fenxi_graph.PlotYMultiple(cc, NationalInstruments.UI.DataOrientation.DataInRows, 0, dataAnalysis.fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

    Private Sub Button10_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button10.Click
        Dim cc(,) As Double = {}
        XYGraph1.Visible = False
        dataAnalysis.fenxi_led(9) = Led9
        dataAnalysis.fenxi_button(9) = Button10
        dataAnalysis.fenxi_dt = Numericdt.Value
        If Led9.Value = False Then
            dataAnalysis.findata(1, 9)
        Else
            dataAnalysis.GetData(9, cc)
            dataAnalysis.fenxi_graph.PlotYMultiple(cc, NationalInstruments.UI.DataOrientation.DataInRows, 0, dataAnalysis.fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

    ''' <summary>
    ''' Segment 10 is the last; its rateK lands in TextBox59, the last x value the relationship
    ''' chart reads.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button11.Click
        Dim cc(,) As Double = {}
        XYGraph1.Visible = False
        dataAnalysis.fenxi_led(10) = Led10
        dataAnalysis.fenxi_button(10) = Button11
        dataAnalysis.fenxi_dt = Numericdt.Value
        If Led10.Value = False Then
            dataAnalysis.findata(1, 10)
        Else
            dataAnalysis.GetData(10, cc)
            dataAnalysis.fenxi_graph.PlotYMultiple(cc, NationalInstruments.UI.DataOrientation.DataInRows, 0, dataAnalysis.fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub
    ''' <summary>
    ''' When WB is True, the plot area is turned white only for the snapshot and set to black
    ''' afterwards; the clipboard is cleared before each image is placed.
    ''' </summary>
    Private Sub Copyxygraph(WB As Boolean)

        If WB = False Then
            Clipboard.Clear()
            Clipboard.SetImage(Me.XYGraph1.ToImage)

        Else
            XYGraph1.PlotAreaColor = Color.White
            Clipboard.Clear()
            Clipboard.SetImage(Me.XYGraph1.ToImage)
            XYGraph1.PlotAreaColor = Color.Black
        End If
    End Sub
    ''' <summary>
    ''' Plots a straight line through per-segment results. Each x is the rateK of segment i+1
    ''' (TextBox41+2i), and each y is row 1's four-part mean for that segment (TextBox14, then 34,
    ''' then 34+20i). Pairs where either value is zero or blank are skipped, and at least five pairs
    ''' are needed.
    ''' </summary>
    Private Sub 平均橫摆角速度与车速关系图ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 平均橫摆角速度与车速关系图ToolStripMenuItem.Click
        Dim k As TextBox
        Dim i As Integer
        Dim M4, M5 As Double
        Dim x, y As Double
        Dim X1(9) As Double
        Dim x2(9) As Double
        Dim n As Long


        n = 0

        k = New TextBox
        For i = 0 To 9
            k = TableLayoutPanel1.Controls.Item("TextBox" & 41 + 2 * i)
            x = Val(k.Text)

            k = TableLayoutPanel1.Controls.Item("TextBox" & IIf((i > 1), 34 + 20 * i, 14 + 20 * i))
            y = Val(k.Text)
            If x * y <> 0 Then
                X1(n) = x
                x2(n) = y
                n += 1
            End If
        Next
        If n < 5 Then

            MsgBox("导入的数据不够进行关系图分析!")

        Else
            ' Trims both arrays to the n kept pairs before passing them to LineKB.
            ReDim Preserve X1(n - 1)
            ReDim Preserve x2(n - 1)
            dataAnalysis.LineKB(X1, x2, M4, M5)
            XYGraph1.Visible = True
            XYGraph1.YAxes(0).Caption = "平均橫摆角速度 r,(°)/s"
            ' Treats M4 as the slope and M5 as the intercept: the line is drawn from x = 0 to x =
            ' 80, and the view is then limited to 30–80.
            XYGraph1.PlotXY(0, M5)
            XYGraph1.PlotXYAppend(80, 80 * M4 + M5)
            XYGraph1.XAxes(0).Range = New NationalInstruments.UI.Range(30, 80)
            ' jzR is the line's value at NumericEdit2; for example M4 = 0.2, M5 = 1 and
            ' NumericEdit2 = 50 give 11.
            jzR = NumericEdit2.Value * M4 + M5
        End If


    End Sub

End Class
