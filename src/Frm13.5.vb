' Plots steering and roll test results from up to six runs onto Chart1, one handler per menu item.
' Each handler clears the chart and checks runs 1–3 (left turns) and then runs 4–6 (right turns).
' For each run whose matching Led in GroupBox1 is lit, it loads the run's data with
' dataAnalysis.GetData, reduces it to lateral-acceleration and result arrays with ParaLR or
' ParaLRGradient, and adds a line series. It then fixes the X axis to -8..8, sets the titles and
' shows the second tab of TabControl1.
Imports NationalInstruments
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms
Imports System.Windows.Forms

Partial Public Class Frm13
    Inherits System.Windows.Forms.Form

    '侧倾角随侧向加速度变化曲线
    Private Sub 侧倾角随侧向加速度变化曲线ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 侧倾角随侧向加速度变化曲线ToolStripMenuItem.Click
        ' These arrays start empty, with an upper bound of -1. They and GetData are reused by
        ' every run in this handler, so each series binds whatever the call just before it left in
        ' them.
        Dim dblAy(-1) As Double
        Dim dblThetaZ(-1) As Double
        Dim GetData(-1, -1) As Double
        Chart1.Series.Clear()
        For i = 1 To 3  '左转3次
            ' GroupBox1 must contain controls named Led1 to Led6, each castable to Led. Only runs
            ' whose Led is on are plotted, so if no Led is lit the chart stays empty.
            Dim currentLed As Led = Me.GroupBox1.Controls("Led" & i)
            If currentLed.Value Then
                dataAnalysis.GetData(i, GetData)
                ' The "L" flag is passed for runs 1–3. The numeric argument 5 is the same one the
                ' roll-angle gradient handler passes to ParaLRGradient.
                ParaLR("L", 5, GetData, dblAy, dblThetaZ)
                Chart1.Series.Add("左转第" & i & "次")
                Chart1.Series(Chart1.Series.Count - 1).ChartType = DataVisualization.Charting.SeriesChartType.Line
                ' Series.Count - 1 indexes the series added on the line before, so the type and
                ' points go to this run's curve.
                Chart1.Series(Chart1.Series.Count - 1).Points.DataBindXY(dblAy, dblThetaZ)
            End If
        Next

        For i = 4 To 6 '右转3次
            Dim currentLed As Led = Me.GroupBox1.Controls("Led" & i)
            If currentLed.Value Then
                dataAnalysis.GetData(i, GetData)
                ParaLR("R", 5, GetData, dblAy, dblThetaZ)
                ' Subtracting 3 numbers the right turns from 1 to 3 again. For example, run 5
                ' becomes "右转第2次".
                Chart1.Series.Add("右转第" & (i - 3) & "次")
                Chart1.Series(Chart1.Series.Count - 1).ChartType = DataVisualization.Charting.SeriesChartType.Line
                Chart1.Series(Chart1.Series.Count - 1).Points.DataBindXY(dblAy, dblThetaZ)
            End If
        Next

        ' The X range is fixed at -8..8 regardless of the data. Interval is not set here, so it
        ' keeps the value left by an earlier plot, which is 2 after any gradient plot.
        With Chart1.ChartAreas(0)
            .AxisX.Maximum = 8
            .AxisX.Minimum = -8
        End With
        Chart1.Titles(0).Text = "侧倾角随着侧向加速度的变化曲线"
        Chart1.ChartAreas(0).AxisX.Title = "侧向加速度(m/s^2)"
        Chart1.ChartAreas(0).AxisY.Title = "侧倾角(deg)"
        ' SelectedIndex is zero-based, so 1 brings the second tab, which shows the chart, to the
        ' front.
        TabControl1.SelectedIndex = 1
    End Sub

#Region "绘制曲线"
    ''' <summary>
    ''' Follows the same run and Led scheme as the roll-angle plot, but calls ParaLRGradient with
    ''' argument 1.
    ''' </summary>
    Private Sub 方向盘转角梯度ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 方向盘转角梯度ToolStripMenuItem.Click
        Dim GetData(-1, -1) As Double
        Dim ay(-1), swg(-1) As Double
        Chart1.Series.Clear()                          '方向盘转角梯度
        For p = 1 To 3  '左转3次
            Dim currentLed As Led = Me.GroupBox1.Controls("Led" & p)
            If currentLed.Value Then
                dataAnalysis.GetData(p, GetData)
                ' ParaLRGradient returns the lateral-acceleration array in ay and the gradient
                ' values in swg, which become the X and Y values of the series.
                ParaLRGradient("L", 1, GetData, ay, swg)
                Chart1.Series.Add("左转第" & p & "次")
                Chart1.Series(Chart1.Series.Count - 1).ChartType = DataVisualization.Charting.SeriesChartType.Line
                Chart1.Series(Chart1.Series.Count - 1).Points.DataBindXY(ay, swg)
            End If
        Next

        For p = 4 To 6 '右转3次
            Dim currentLed As Led = Me.GroupBox1.Controls("Led" & p)
            If currentLed.Value Then
                dataAnalysis.GetData(p, GetData)
                ParaLRGradient("R", 1, GetData, ay, swg)
                Chart1.Series.Add("右转第" & (p - 3) & "次")
                Chart1.Series(Chart1.Series.Count - 1).ChartType = DataVisualization.Charting.SeriesChartType.Line
                Chart1.Series(Chart1.Series.Count - 1).Points.DataBindXY(ay, swg)
            End If
        Next

        With Chart1.ChartAreas(0)
            .AxisX.Maximum = 8
            .AxisX.Minimum = -8
            ' Setting the interval to 2 gives labelled ticks at -8, -6, …, 8.
            .AxisX.Interval = 2
        End With
        Chart1.Titles(0).Text = "方向盘转角梯度随侧向加速度变化曲线"
        Chart1.ChartAreas(0).AxisX.Title = "侧向加速度(m/s^2)"
        Chart1.ChartAreas(0).AxisY.Title = "方向盘转角梯度(deg/m/s^2))"
        TabControl1.SelectedIndex = 1
    End Sub
    ''' <summary>
    ''' Uses argument 5, the same value the roll-angle plot passes to ParaLR. Here it goes through
    ''' ParaLRGradient, giving a gradient against lateral acceleration.
    ''' </summary>
    Private Sub 侧倾角梯度ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 侧倾角梯度ToolStripMenuItem.Click
        Dim GetData(-1, -1) As Double
        Dim ay(-1), phi(-1) As Double
        Chart1.Series.Clear()                          '侧倾角梯度
        For p = 1 To 3  '左转3次
            Dim currentLed As Led = Me.GroupBox1.Controls("Led" & p)
            If currentLed.Value Then
                dataAnalysis.GetData(p, GetData)
                ' GetData was just refilled for run p, so phi reflects only this run.
                ParaLRGradient("L", 5, GetData, ay, phi)
                Chart1.Series.Add("左转第" & p & "次")
                Chart1.Series(Chart1.Series.Count - 1).ChartType = DataVisualization.Charting.SeriesChartType.Line
                Chart1.Series(Chart1.Series.Count - 1).Points.DataBindXY(ay, phi)
            End If
        Next

        For p = 4 To 6 '右转3次
            Dim currentLed As Led = Me.GroupBox1.Controls("Led" & p)
            If currentLed.Value Then
                dataAnalysis.GetData(p, GetData)
                ParaLRGradient("R", 5, GetData, ay, phi)
                Chart1.Series.Add("右转第" & (p - 3) & "次")
                Chart1.Series(Chart1.Series.Count - 1).ChartType = DataVisualization.Charting.SeriesChartType.Line
                Chart1.Series(Chart1.Series.Count - 1).Points.DataBindXY(ay, phi)
            End If
        Next

        With Chart1.ChartAreas(0)
            .AxisX.Maximum = 8
            .AxisX.Minimum = -8
            .AxisX.Interval = 2
        End With
        Chart1.Titles(0).Text = "侧倾角梯度随侧向加速度变化曲线"
        Chart1.ChartAreas(0).AxisX.Title = "侧向加速度(m/s^2)"
        Chart1.ChartAreas(0).AxisY.Title = "侧倾角梯度(deg/m/s^2))"
        TabControl1.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' Same layout as the other gradient plots, with argument 2 passed to ParaLRGradient.
    ''' </summary>
    Private Sub 方向盘力矩梯度ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 方向盘力矩梯度ToolStripMenuItem.Click
        Dim GetData(-1, -1) As Double
        Dim ay(-1), swm(-1) As Double
        Chart1.Series.Clear()                          '方向盘力矩梯度
        For p = 1 To 3  '左转3次
            Dim currentLed As Led = Me.GroupBox1.Controls("Led" & p)
            If currentLed.Value Then
                dataAnalysis.GetData(p, GetData)
                ' The left-turn "L" flag pairs with runs 1–3, and the right-turn "R" flag is used
                ' below for runs 4–6.
                ParaLRGradient("L", 2, GetData, ay, swm)
                Chart1.Series.Add("左转第" & p & "次")
                Chart1.Series(Chart1.Series.Count - 1).ChartType = DataVisualization.Charting.SeriesChartType.Line
                Chart1.Series(Chart1.Series.Count - 1).Points.DataBindXY(ay, swm)
            End If
        Next

        For p = 4 To 6 '右转3次
            Dim currentLed As Led = Me.GroupBox1.Controls("Led" & p)
            If currentLed.Value Then
                dataAnalysis.GetData(p, GetData)
                ParaLRGradient("R", 2, GetData, ay, swm)
                Chart1.Series.Add("右转第" & (p - 3) & "次")
                Chart1.Series(Chart1.Series.Count - 1).ChartType = DataVisualization.Charting.SeriesChartType.Line
                Chart1.Series(Chart1.Series.Count - 1).Points.DataBindXY(ay, swm)
            End If
        Next

        ' These axis settings apply to every series drawn above, because all of them share
        ' ChartAreas(0).
        With Chart1.ChartAreas(0)
            .AxisX.Maximum = 8
            .AxisX.Minimum = -8
            .AxisX.Interval = 2
        End With
        ' Titles(0) must already exist on Chart1; this handler only replaces its text.
        Chart1.Titles(0).Text = "方向盘力矩梯度随侧向加速度变化曲线"
        Chart1.ChartAreas(0).AxisX.Title = "侧向加速度(m/s^2)"
        Chart1.ChartAreas(0).AxisY.Title = "方向盘力矩梯度(Nm/m/s^2)"
        TabControl1.SelectedIndex = 1
    End Sub
#End Region
End Class
