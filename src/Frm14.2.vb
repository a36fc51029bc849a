' Loads test data through dataAnalysis and lets the user view it on WaveformGraph1 and on a
' normalized chart in a second tab. The load handler hands its graph, cursor graph and status
' strip to dataAnalysis, then copies dataAnalysis.fenxi_dt into Numericdt. Button1 later reads
' that value back into fenxi_dt. The same five dataAnalysis.DataLoc entries are written to
' settings S140–S144 on load and on close. isOrigDataPlots records whether the graph holds the
' directly loaded channels or the output of Button1.
Imports System.Windows.Forms.DataVisualization
Partial Public Class Frm14
    Inherits System.Windows.Forms.Form

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Starts as an empty 0-by-0 array; what gets plotted is whatever GetData leaves in it.
        Dim zongshunshi(-1, -1) As Double

        dataAnalysis.fenxi_led(1) = Led1
        dataAnalysis.fenxi_button(1) = Button1
        dataAnalysis.fenxi_dt = Numericdt.Value
        ' When Led1 is off, findata(14, 1) runs instead. When it is on, each row of zongshunshi is
        ' drawn as its own plot, with x starting at 0 and stepping by fenxi_dt.
        If Not Led1.Value Then
            dataAnalysis.findata(14, 1)
        Else
            dataAnalysis.GetData(1, zongshunshi)
            dataAnalysis.fenxi_graph.PlotYMultiple(zongshunshi, NationalInstruments.UI.DataOrientation.AlongRows, 0, dataAnalysis.fenxi_dt)
        End If
        ' Cleared on both branches, so the graph no longer counts as showing the original
        ' channels.
        isOrigDataPlots = False
    End Sub

    Private Sub ShowResult(ByVal index As Integer)
        Dim zongshunshi(-1, -1) As Double
        dataAnalysis.GetData(1, zongshunshi)
        Dim CourseData() As Double = NationalInstruments.Analysis.Math.ArrayOperation.CopyRow(zongshunshi, index)
        ' The check requires at least 11 samples in the row. For example, 8 samples give an upper
        ' bound of 7 and produce the message.
        If CourseData.GetUpperBound(0) < 10 Then
            MsgBox("没有识别数据或识别的数据不够，请检查！")
            Exit Sub
        End If

    End Sub

    Private Sub 所有数据ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 所有数据ToolStripMenuItem.Click, 打开OToolStripButton.Click
        dataAnalysis.fenxi_graph = WaveformGraph1
        dataAnalysis.fenxi_tormerel_graph0 = tormerel_graph0
        dataAnalysis.fenxi_StatusStrip = StatusStrip1
        ' Codes 1 and 2 stop before any setting is touched. Because there is no Case Else, any
        ' other code continues as if it were 0.
        Select Case dataAnalysis.DataIn(14)
            Case 0 'OK
            Case 1 '文件选择框取消
                Exit Sub
            Case 2 '文件导入有错
                MsgBox("文件导入错误！")
                Exit Sub
        End Select
        Dt = dataAnalysis.fenxi_dt
        ' Copying fenxi_dt here means Button1 writes the same step back unless the user edits
        ' Numericdt.
        Numericdt.Value = Dt
        ' Save persists S140–S144 for later sessions. Button15 writes the same five values.
        My.Settings.S140 = dataAnalysis.DataLoc(0)
        My.Settings.S141 = dataAnalysis.DataLoc(1)
        My.Settings.S142 = dataAnalysis.DataLoc(2)
        My.Settings.S143 = dataAnalysis.DataLoc(3)
        My.Settings.S144 = dataAnalysis.DataLoc(4)
        My.Settings.Save()
        isOrigDataPlots = True
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        ' Any plotting failure is shown and leaves isOrigDataPlots unchanged.
        Try
            ' If a later PlotY throws, the plots before it keep their new data.
            Me.WaveformGraph1.Plots(0).PlotY(dataAnalysis.fenxi_data0)
            Me.WaveformGraph1.Plots(1).PlotY(dataAnalysis.fenxi_data1)
            Me.WaveformGraph1.Plots(2).PlotY(dataAnalysis.fenxi_data2)
            Me.WaveformGraph1.Plots(3).PlotY(dataAnalysis.fenxi_data3)
            Me.WaveformGraph1.Plots(4).PlotY(dataAnalysis.fenxi_data4)
            Me.Cursor = Cursors.Arrow
            tormerel_graph0.AddCursors(2, Color.FromArgb(255, 0, 255), 0)
            isOrigDataPlots = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "绘图失败")
        End Try
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        ' Settings are saved before the form closes, so DataLoc changes made after loading are
        ' kept.
        My.Settings.S140 = dataAnalysis.DataLoc(0)
        My.Settings.S141 = dataAnalysis.DataLoc(1)
        My.Settings.S142 = dataAnalysis.DataLoc(2)
        My.Settings.S143 = dataAnalysis.DataLoc(3)
        My.Settings.S144 = dataAnalysis.DataLoc(4)
        My.Settings.Save()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel ' ends ShowDialog first: Mono leaves the menu disabled when a shown dialog is only disposed
        ' Runs only after DialogResult is set, in line with the note above.
        Me.Dispose()
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        Me.WaveformGraph1.Plots(0).Visible = Not Me.WaveformGraph1.Plots(0).Visible
        Label1.ForeColor = IIf(Me.WaveformGraph1.Plots(0).Visible, Color.Black, Color.Gray)
        ' Switching to Fixed and back to AutoScaleLoose reapplies loose autoscaling after the set
        ' of visible plots changes.
        Me.WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click
        ' Label5 toggles plot 1 and rescales the Y axis in the same way.
        Me.WaveformGraph1.Plots(1).Visible = Not Me.WaveformGraph1.Plots(1).Visible
        Label5.ForeColor = IIf(Me.WaveformGraph1.Plots(1).Visible, Color.Black, Color.Gray)
        Me.WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
    End Sub

    Private Sub Label70_Click(sender As Object, e As EventArgs) Handles Label70.Click
        ' Label70 toggles plot 2 and rescales the Y axis in the same way.
        Me.WaveformGraph1.Plots(2).Visible = Not Me.WaveformGraph1.Plots(2).Visible
        Label70.ForeColor = IIf(Me.WaveformGraph1.Plots(2).Visible, Color.Black, Color.Gray)
        Me.WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
    End Sub

    Private Sub Label13_Click(sender As Object, e As EventArgs) Handles Label13.Click
        ' Label13 toggles plot 3 and rescales the Y axis in the same way.
        Me.WaveformGraph1.Plots(3).Visible = Not Me.WaveformGraph1.Plots(3).Visible
        Label13.ForeColor = IIf(Me.WaveformGraph1.Plots(3).Visible, Color.Black, Color.Gray)
        Me.WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
        ' Label2 toggles plot 4 and rescales the Y axis in the same way.
        Me.WaveformGraph1.Plots(4).Visible = Not Me.WaveformGraph1.Plots(4).Visible
        Label2.ForeColor = IIf(Me.WaveformGraph1.Plots(4).Visible, Color.Black, Color.Gray)
        Me.WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
    End Sub

    Private Sub 归一化响应ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 归一化响应ToolStripMenuItem.Click
        If Not Led1.Value Then
            MsgBox("请先识别数据")
            Return
        End If
        Dim zongshunshi(-1, -1) As Double
        dataAnalysis.GetData(1, zongshunshi)
        ' Row 0 is used only for its length; the x values are rebuilt below from fenxi_dt.
        Dim Time() As Double = NationalInstruments.Analysis.Math.ArrayOperation.CopyRow(zongshunshi, 0)
        Dim Data0() As Double = NationalInstruments.Analysis.Math.ArrayOperation.CopyRow(zongshunshi, 1)
        Dim Data1() As Double = NationalInstruments.Analysis.Math.ArrayOperation.CopyRow(zongshunshi, 2)
        Dim Data3() As Double = NationalInstruments.Analysis.Math.ArrayOperation.CopyRow(zongshunshi, 3)
        Dim Data4() As Double = NationalInstruments.Analysis.Math.ArrayOperation.CopyRow(zongshunshi, 4)
        ' LinearEvaluation1D with a = -1 and b = 0 computes -x, so row 4 is negated, for example
        ' [2, 5] becomes [-2, -5]. This happens only when the last value of row 1 is positive.
        If (Data0(Data0.Length - 1) > 0) Then
            Data4 = NationalInstruments.Analysis.Math.ArrayOperation.LinearEvaluation1D(Data4, -1, 0)
        End If
        Dim Miner As Double
        Dim Scaler As Double
        ' Each channel is scaled by its own call. Miner and Scaler are shared by all four calls,
        ' and only the returned arrays are plotted.
        Data1 = NationalInstruments.Analysis.Math.ArrayOperation.Scale1D(Data1, Miner, Scaler)
        Data0 = NationalInstruments.Analysis.Math.ArrayOperation.Scale1D(Data0, Miner, Scaler)
        Data3 = NationalInstruments.Analysis.Math.ArrayOperation.Scale1D(Data3, Miner, Scaler)
        Data4 = NationalInstruments.Analysis.Math.ArrayOperation.Scale1D(Data4, Miner, Scaler)
        Dim i As Integer = 0
        Dim timeResponse(Time.Length - 1) As Double
        For i = 0 To Time.Length - 1
            ' For example, with fenxi_dt = 0.001, sample 500 is placed at 0.5.
            timeResponse(i) = i * dataAnalysis.fenxi_dt
        Next
        Chart1.Series(0).Points.DataBindXY(timeResponse, New Collections.IEnumerable() {Data0})
        ' Series 1 shows row 3 and series 2 shows row 2, so the series order differs from the row
        ' order.
        Chart1.Series(1).Points.DataBindXY(timeResponse, New Collections.IEnumerable() {Data3})
        Chart1.Series(2).Points.DataBindXY(timeResponse, New Collections.IEnumerable() {Data1})
        Chart1.Series(3).Points.DataBindXY(timeResponse, New Collections.IEnumerable() {Data4})
        ' The x range is fixed at 0 to 4 with ticks every 0.5, so samples past 4 are off the
        ' visible axis.
        Chart1.ChartAreas(0).AxisX.Maximum = 4
        Chart1.ChartAreas(0).AxisX.Minimum = 0
        Chart1.ChartAreas(0).AxisX.Interval = 0.5
        ' Switches to the second tab so the normalized chart is shown.
        TabControl1.SelectedIndex = 1
    End Sub
End Class
