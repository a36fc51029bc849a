' Loads six captured channels through the shared DataAnalysis module, plots them on
' WaveformGraph1, and shows the recognised boundary data as six time curves in Chart1. Importing
' through the 所有数据 menu must come first, because it fills DataAnalysis.fenxi_dt and the fenxi_data
' buffers that the replot menu and ShowResult read. Led1 is a gate: ShowResult and the report
' button do nothing until it is on. The label click handlers only toggle plot visibility. Button15
' saves two locations to settings and closes the dialog.
Imports NationalInstruments.Analysis.Math
Partial Public Class Frm11
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sample spacing copied from DataAnalysis.fenxi_dt after each successful import and mirrored
    ''' in Numericdt; ShowResult reads fenxi_dt directly instead.
    ''' </summary>
    Dim Dt As Double '横坐标间隔


#Region "结果显示"

    ''' <summary>
    ''' Draws the six channels of data set 1 against time. Every chart area's X axis runs from 0 to
    ''' the last sample time rounded up, with a tick every 1 unit.
    ''' </summary>
    Private Sub ShowResult()
        If Led1.Value = False Then
            MsgBox("请先识别数据")
            Exit Sub
        End If
        Dim Ua As Double()
        Dim U1 As Double()
        Dim U2 As Double()
        Dim U3 As Double()
        Dim I As Double()
        Dim Ia As Double()

        '下面是将边界数据读取，生成每个通道的数据波形
        Dim tempData(,) As Double = New Double(-1, -1) {}
        ' GetData fills tempData by reference; rows 0 to 5 are then split into separate channels,
        ' so all six share one length.
        DataAnalysis.GetData(1, tempData)
        Ua = ArrayOperation.CopyRow(tempData, 0)
        U1 = ArrayOperation.CopyRow(tempData, 1)
        U2 = ArrayOperation.CopyRow(tempData, 2)
        U3 = ArrayOperation.CopyRow(tempData, 3)
        I = ArrayOperation.CopyRow(tempData, 4)
        Ia = ArrayOperation.CopyRow(tempData, 5)
        ' The time axis has one entry per column, so sample j sits at j*fenxi_dt; with 1001
        ' samples and dt 0.005 the last time is 5.0.
        Dim horizontalAxisSig(Ua.Length - 1) As Double
        For j As Integer = 0 To horizontalAxisSig.Length - 1
            horizontalAxisSig(j) = j * DataAnalysis.fenxi_dt
        Next
        '===========================

        '清除原有图形
        Chart1.Series(0).Points.Clear()
        Chart1.Series(1).Points.Clear()
        Chart1.Series(2).Points.Clear()
        Chart1.Series(3).Points.Clear()
        Chart1.Series(4).Points.Clear()
        Chart1.Series(5).Points.Clear()
        '-------------------------------

        ''下面是画有效值曲线--------------
        Chart1.Series(0).Points.DataBindXY(horizontalAxisSig, New System.Collections.IEnumerable() {Ua})
        Chart1.Series(1).Points.DataBindXY(horizontalAxisSig, New System.Collections.IEnumerable() {U1})
        Chart1.Series(2).Points.DataBindXY(horizontalAxisSig, New System.Collections.IEnumerable() {Ia})
        Chart1.Series(3).Points.DataBindXY(horizontalAxisSig, New System.Collections.IEnumerable() {U2})
        Chart1.Series(4).Points.DataBindXY(horizontalAxisSig, New System.Collections.IEnumerable() {U3})
        Chart1.Series(5).Points.DataBindXY(horizontalAxisSig, New System.Collections.IEnumerable() {I})
        '----------------------------

        Chart1.ChartAreas(0).AxisX.Minimum = 0
        Chart1.ChartAreas(1).AxisX.Minimum = 0
        Chart1.ChartAreas(2).AxisX.Minimum = 0
        Chart1.ChartAreas(3).AxisX.Minimum = 0
        Chart1.ChartAreas(4).AxisX.Minimum = 0
        Chart1.ChartAreas(5).AxisX.Minimum = 0

        ' Ceiling keeps the end of the curve on screen: 1000 samples at 0.005 end at 4.995, giving
        ' a maximum of 5.
        Chart1.ChartAreas(0).AxisX.Maximum = Math.Ceiling(horizontalAxisSig(horizontalAxisSig.Length - 1))
        Chart1.ChartAreas(1).AxisX.Maximum = Math.Ceiling(horizontalAxisSig(horizontalAxisSig.Length - 1))
        Chart1.ChartAreas(2).AxisX.Maximum = Math.Ceiling(horizontalAxisSig(horizontalAxisSig.Length - 1))
        Chart1.ChartAreas(3).AxisX.Maximum = Math.Ceiling(horizontalAxisSig(horizontalAxisSig.Length - 1))
        Chart1.ChartAreas(4).AxisX.Maximum = Math.Ceiling(horizontalAxisSig(horizontalAxisSig.Length - 1))
        Chart1.ChartAreas(5).AxisX.Maximum = Math.Ceiling(horizontalAxisSig(horizontalAxisSig.Length - 1))

        Chart1.ChartAreas(0).AxisX.Interval = 1
        Chart1.ChartAreas(1).AxisX.Interval = 1
        Chart1.ChartAreas(2).AxisX.Interval = 1
        Chart1.ChartAreas(3).AxisX.Interval = 1
        Chart1.ChartAreas(4).AxisX.Interval = 1
        Chart1.ChartAreas(5).AxisX.Interval = 1

        ' Switches to the second tab so the freshly drawn chart is visible.
        TabControl1.SelectedIndex = 1  '选择显示关键数据位置

    End Sub

#End Region


#Region "有效数据展示"
    ''' <summary>
    ''' Passes this form's graphs and status strip to DataAnalysis before DataIn runs, so the import
    ''' can update them from its own thread. DataIn returns 0 for success, 1 for cancel and 2 for
    ''' error. There is no Case Else, so any other code continues as a success.
    ''' </summary>
    Private Sub 所有数据ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 所有数据ToolStripMenuItem.Click
        DataAnalysis.fenxi_graph = WaveformGraph1  '以便调用线程

        DataAnalysis.fenxi_tormerel_graph0 = tormerel_graph0 '以便调用线程
        DataAnalysis.fenxi_StatusStrip = StatusStrip1  '以便调用线程
        Dim I As Integer

        I = DataAnalysis.DataIn(11)
        Select Case I

            Case 0 '导入成功
            Case 1 '用户取消
                Exit Sub
            Case 2
                MsgBox("文件导入错误！")
                Exit Sub
        End Select

        Dt = DataAnalysis.fenxi_dt

        Numericdt.Value = Dt

        ' Stores the six locations reported by DataAnalysis in settings S110 to S115, and Save
        ' writes them to the user settings store.
        My.Settings.S110 = DataAnalysis.DataLoc(0)
        My.Settings.S111 = DataAnalysis.DataLoc(1)
        My.Settings.S112 = DataAnalysis.DataLoc(2)
        My.Settings.S113 = DataAnalysis.DataLoc(3)
        My.Settings.S114 = DataAnalysis.DataLoc(4)
        My.Settings.S115 = DataAnalysis.DataLoc(5)

        My.Settings.Save()
        isOrigDataPlots = True
    End Sub

    ''' <summary>
    ''' Replots the buffers already held by DataAnalysis without importing again. If any step
    ''' throws, its message is shown and the remaining steps, including setting isOrigDataPlots, are
    ''' skipped.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Try
            Me.WaveformGraph1.Plots(0).PlotY(DataAnalysis.fenxi_data0)
            Me.WaveformGraph1.Plots(1).PlotY(DataAnalysis.fenxi_data1)
            Me.WaveformGraph1.Plots(2).PlotY(DataAnalysis.fenxi_data2)
            Me.WaveformGraph1.Plots(3).PlotY(DataAnalysis.fenxi_data3)
            Me.WaveformGraph1.Plots(4).PlotY(DataAnalysis.fenxi_data4)
            Me.WaveformGraph1.Plots(5).PlotY(DataAnalysis.fenxi_data5)

            Me.Cursor = Cursors.Arrow

            Me.tormerel_graph0.AddCursors(2, Color.FromArgb(255, 0, 255), 0) '添加标尺及其标签

            isOrigDataPlots = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Saves only the first two locations, to S100 and S101, then closes the form.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        My.Settings.S100 = DataAnalysis.DataLoc(0) '画图板1位置
        My.Settings.S101 = DataAnalysis.DataLoc(1)

        My.Settings.Save()

        ' Setting DialogResult before Dispose also ends a ShowDialog call when the form was opened
        ' modally.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel ' ends ShowDialog first: Mono leaves the menu disabled when a shown dialog is only disposed
        Me.Dispose()

    End Sub


#End Region

    ''' <summary>
    ''' Each label toggles one plot and greys itself while the plot is hidden. Switching the Y axis
    ''' to Fixed and back to AutoScaleLoose makes it scale again over whichever plots are now
    ''' visible.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        WaveformGraph1.Plots(0).Visible = Not WaveformGraph1.Plots(0).Visible
        Label1.ForeColor = IIf(WaveformGraph1.Plots(0).Visible, Color.Black, Color.Gray)
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.Fixed
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
    End Sub
    ''' <summary>
    ''' Same toggle for plot 1.
    ''' </summary>
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        WaveformGraph1.Plots(1).Visible = Not WaveformGraph1.Plots(1).Visible
        Label5.ForeColor = IIf(WaveformGraph1.Plots(1).Visible, Color.Black, Color.Gray)
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.Fixed
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
    End Sub
    ''' <summary>
    ''' Same toggle for plot 2.
    ''' </summary>
    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click
        WaveformGraph1.Plots(2).Visible = Not WaveformGraph1.Plots(2).Visible
        Label4.ForeColor = IIf(WaveformGraph1.Plots(2).Visible, Color.Black, Color.Gray)
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.Fixed
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
    End Sub
    ''' <summary>
    ''' Same toggle for plot 3.
    ''' </summary>
    Private Sub Label70_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label70.Click
        WaveformGraph1.Plots(3).Visible = Not WaveformGraph1.Plots(3).Visible
        Label70.ForeColor = IIf(WaveformGraph1.Plots(3).Visible, Color.Black, Color.Gray)
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.Fixed
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
    End Sub
    ''' <summary>
    ''' Same toggle for plot 4.
    ''' </summary>
    Private Sub Label13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.Click
        WaveformGraph1.Plots(4).Visible = Not WaveformGraph1.Plots(4).Visible
        Label13.ForeColor = IIf(WaveformGraph1.Plots(4).Visible, Color.Black, Color.Gray)
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.Fixed
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
    End Sub
    ''' <summary>
    ''' Same toggle for plot 5, the last of the six.
    ''' </summary>
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        WaveformGraph1.Plots(5).Visible = Not WaveformGraph1.Plots(5).Visible
        Label2.ForeColor = IIf(WaveformGraph1.Plots(5).Visible, Color.Black, Color.Gray)
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.Fixed
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
    End Sub


    ''' <summary>
    ''' The report needs Led1 on. It takes the same code 11 that DataIn receives, plus the grid and
    ''' waveform graph to read from.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If Led1.Value = False Then
            MsgBox("请先识别数据，并进行计算，然后再生成报告")
            Exit Sub
        End If
        DataAnalysis.IsoReport(11, DataGridView1, WaveformGraph1)
    End Sub

    ''' <summary>
    ''' Menu entry for the key-data curves; the Led1 check happens inside ShowResult.
    ''' </summary>
    Private Sub 关键数据随时间的变化曲线ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关键数据随时间的变化曲线ToolStripMenuItem.Click
        ShowResult()
    End Sub
End Class
