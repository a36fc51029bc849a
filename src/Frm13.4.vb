' Draws fitted curves of steering-wheel quantities against lateral acceleration on Chart1, toggles
' curves on WaveformGraph1, and keeps two single-select menu groups. Each chart command clears
' Chart1.Series and walks Led1–Led6 in GroupBox1: the first three are left-turn runs and the last
' three right-turn runs. For each lit LED it passes that run's data to ParaLR or E1_E2LR. Those
' take absolute values, fit a cubic through DOnihe, and mirror right-turn results onto negative X.
' Axis settings persist on Chart1 between commands, so a command that sets none inherits the last
' ones.
Option Compare Text
Imports NationalInstruments.Analysis.Math
Imports NationalInstruments.UI.WindowsForms
Imports System.Windows.Forms.DataVisualization.Charting
Imports TORMEREL.dataAnalysis
Partial Public Class Frm13
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The labels act as legend toggles: Label4 controls plot 2, Label70 plot 3, Label13 plot 4 and
    ''' Label2 plot 5, and each label turns gray while its plot is hidden.
    ''' </summary>
    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click
        WaveformGraph1.Plots(2).Visible = Not WaveformGraph1.Plots(2).Visible
        ' IIf returns Object, so the chosen Color comes back boxed and is converted on assignment
        ' to ForeColor.
        Label4.ForeColor = IIf(WaveformGraph1.Plots(2).Visible, Color.Black, Color.Gray)
        '下面的代码是将y轴设置为自动，因为在隐藏曲线时，Y轴依然是曲线被隐藏前的Y轴数据的范围，所以要重新计算Y轴数据范围
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.Fixed
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleExact
    End Sub
    Private Sub Label70_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label70.Click
        WaveformGraph1.Plots(3).Visible = Not WaveformGraph1.Plots(3).Visible
        Label70.ForeColor = IIf(WaveformGraph1.Plots(3).Visible, Color.Black, Color.Gray)
        '下面的代码是将y轴设置为自动，因为在隐藏曲线时，Y轴依然是曲线被隐藏前的Y轴数据的范围，所以要重新计算Y轴数据范围
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.Fixed
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleExact
    End Sub
    Private Sub Label13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.Click

        WaveformGraph1.Plots(4).Visible = Not WaveformGraph1.Plots(4).Visible
        Label13.ForeColor = IIf(WaveformGraph1.Plots(4).Visible, Color.Black, Color.Gray)
        '下面的代码是将y轴设置为自动，因为在隐藏曲线时，Y轴依然是曲线被隐藏前的Y轴数据的范围，所以要重新计算Y轴数据范围
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.Fixed
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleExact
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        WaveformGraph1.Plots(5).Visible = Not WaveformGraph1.Plots(5).Visible
        Label2.ForeColor = IIf(WaveformGraph1.Plots(5).Visible, Color.Black, Color.Gray)
        '下面的代码是将y轴设置为自动，因为在隐藏曲线时，Y轴依然是曲线被隐藏前的Y轴数据的范围，所以要重新计算Y轴数据范围
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.Fixed
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleExact
    End Sub

    ''' <summary>
    ''' Clearing every item under ToolStripMenuItem14 and then checking the clicked one makes these
    ''' two fitting options behave as a radio group.
    ''' </summary>
    Private Sub 启用最小二乘法无常数项三次多项式拟合ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 启用最小二乘法无常数项三次多项式拟合ToolStripMenuItem.Click
        Dim tmpMenuItem As New ToolStripMenuItem
        For Each tmpMenuItem In ToolStripMenuItem14.DropDownItems
            tmpMenuItem.Checked = False
        Next
        sender.checked = True
    End Sub
    Private Sub 不启用曲线拟合ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 不启用曲线拟合ToolStripMenuItem.Click
        Dim tmpMenuItem As New ToolStripMenuItem
        For Each tmpMenuItem In ToolStripMenuItem14.DropDownItems
            tmpMenuItem.Checked = False
        Next
        sender.checked = True
    End Sub
    '设定最大侧向加速度
    Private Sub AfromChekedClear()
        ' Clears all five lateral-acceleration choices so each click handler below can check only
        ' its own item.
        Ms2ToolStripMenuItem1.Checked = False
        Ms2ToolStripMenuItem.Checked = False
        Ms2ToolStripMenuItem2.Checked = False
        Ms2ToolStripMenuItem3.Checked = False
        Ms2ToolStripMenuItem4.Checked = False
    End Sub
    ''' <summary>
    ''' The five items map to Lab13_Afrom as follows: Ms2ToolStripMenuItem 0.5, Item1 1, Item2 1.5,
    ''' Item3 2, Item4 2.5. The value is stored in the shared dataAnalysis module rather than on the
    ''' form.
    ''' </summary>
    Private Sub Ms2ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ms2ToolStripMenuItem2.Click
        AfromChekedClear()
        dataAnalysis.Lab13_Afrom = 1.5
        Ms2ToolStripMenuItem2.Checked = True
    End Sub

    Private Sub Ms2ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ms2ToolStripMenuItem1.Click
        AfromChekedClear()
        dataAnalysis.Lab13_Afrom = 1
        Ms2ToolStripMenuItem1.Checked = True
    End Sub

    Private Sub Ms2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ms2ToolStripMenuItem.Click
        AfromChekedClear()
        dataAnalysis.Lab13_Afrom = 0.5
        Ms2ToolStripMenuItem.Checked = True
    End Sub

    Private Sub Ms2ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ms2ToolStripMenuItem3.Click
        AfromChekedClear()
        dataAnalysis.Lab13_Afrom = 2
        Ms2ToolStripMenuItem3.Checked = True
    End Sub

    Private Sub Ms2ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ms2ToolStripMenuItem4.Click
        AfromChekedClear()
        dataAnalysis.Lab13_Afrom = 2.5
        Ms2ToolStripMenuItem4.Checked = True
    End Sub
#Region "曲线拟合以及希望画好之后的"
    ''' <summary>
    ''' Fits y = a0 + a1·x + a2·x² + a3·x³ by general least squares, then replaces niheXData and
    ''' niheYData with the curve sampled on a fixed grid. The dir argument is not read here.
    ''' </summary>
    Private Sub DOnihe(ByVal dir As String, ByRef xData As Double(), ByRef yData As Double(), ByRef niheXData As Double(), ByRef niheYData As Double())
        Dim coefficencys(3) As Double
        Dim asqut As Double
        ' Each row of the design matrix is 1, x, x², x³, so the fit includes a constant term. The
        ' coefficient order a0..a3 follows the column order.
        Dim newArray(xData.GetUpperBound(0), 3) As Double
        Dim i As Integer
        Dim NiHe As dataAnalysis.NiHe
        For i = 0 To xData.GetUpperBound(0)
            newArray(i, 0) = 1
            newArray(i, 1) = xData(i)
            newArray(i, 2) = xData(i) ^ 2
            newArray(i, 3) = xData(i) ^ 3
        Next
        Try
            ' If the fit throws, the error is passed on to the caller and no curve is plotted.
            CurveFit.GeneralLeastSquaresFit(newArray, yData, BestFitAlgorithm.FastQr, coefficencys, asqut) 'FastQR方法
            ' NiHe is a local structure, so the coefficients exist only for this call.
            NiHe.a0 = coefficencys(0)
            NiHe.a1 = coefficencys(1)
            NiHe.a2 = coefficencys(2)
            NiHe.a3 = coefficencys(3)
        Catch ex As Exception
            Throw
        End Try

        '画拟合曲线
        ReDim niheXData(0 To 80)
        ' ReDim gives the ByRef parameters new arrays, so the caller's variables end up pointing
        ' at these 81-element arrays whatever they held before.
        ReDim niheYData(0 To 80)
        ' The grid runs x = 0.1·i for i = 0..80, covering 0 to 8.0 regardless of the measured X
        ' range. For example, i = 25 gives x = 2.5.
        For i = 0 To 80
            niheXData(i) = 0.1 * i
            niheYData(i) = NiHe.a0 + NiHe.a1 * niheXData(i) + NiHe.a2 * niheXData(i) ^ 2 + NiHe.a3 * niheXData(i) ^ 3
        Next
    End Sub
    '求导
    Private Sub DOniheGradient(ByVal dir As String, ByRef xData As Double(), ByRef yData As Double(), ByRef niheXData As Double(), ByRef niheYData As Double())
        ' Performs the same cubic least-squares fit as DOnihe, but samples the fitted polynomial's
        ' derivative on the same 0–8 grid instead of its value.
        Dim coefficencys(3) As Double
        Dim asqut As Double
        Dim newArray(xData.GetUpperBound(0), 3) As Double
        Dim i As Integer
        Dim NiHe As dataAnalysis.NiHe
        For i = 0 To xData.GetUpperBound(0)
            newArray(i, 0) = 1
            newArray(i, 1) = xData(i)
            newArray(i, 2) = xData(i) ^ 2
            newArray(i, 3) = xData(i) ^ 3
        Next
        Try
            CurveFit.GeneralLeastSquaresFit(newArray, yData, BestFitAlgorithm.FastQr, coefficencys, asqut) 'FastQR方法
            NiHe.a0 = coefficencys(0)
            NiHe.a1 = coefficencys(1)
            NiHe.a2 = coefficencys(2)
            NiHe.a3 = coefficencys(3)
        Catch ex As Exception
            Throw
        End Try

        '画拟合曲线
        ReDim niheXData(0 To 80)
        ReDim niheYData(0 To 80)
        For i = 0 To 80
            niheXData(i) = 0.1 * i
            ' This line evaluates the derivative a1 + 2·a2·x + 3·a3·x². At x = 2 it gives a1 +
            ' 4·a2 + 12·a3.
            niheYData(i) = NiHe.a1 + 2 * NiHe.a2 * (niheXData(i)) ^ 1 + 3 * NiHe.a3 * (niheXData(i)) ^ 2
        Next
    End Sub
#End Region
    ''' <summary>
    ''' Plots fitted steering-wheel angle (row 1 of each run's data) against lateral acceleration
    ''' for every lit LED, then shows Chart1 by switching to tab 1.
    ''' </summary>
    Private Sub 方向盘转角随侧向加速度变化曲线ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 方向盘转角随侧向加速度变化曲线ToolStripMenuItem.Click
        Dim nowledVal As Led
        Dim nowAval As Boolean
        Dim data As Double(,) = New Double(-1, -1) {}
        Dim tmpDataX As Double() = New Double() {}
        Dim tmpDataY As Double() = New Double() {}
        Chart1.Series.Clear()
        For i = 1 To 3
            ' The LED is found by control name inside GroupBox1. Led1–Led3 select left-turn runs
            ' 1–3, and Led4–Led6 select right-turn runs 1–3.
            nowledVal = GroupBox1.Controls("Led" & i)
            nowAval = nowledVal.Value
            If nowAval Then
                ' The same data, tmpDataX and tmpDataY variables are reused for every run. Each
                ' series is bound right after ParaLR refills them.
                GetData(i, data)
                ParaLR("L", 1, data, tmpDataX, tmpDataY)
                Chart1.Series.Add("左转第" & i & "次")
                Chart1.Series(Chart1.Series.Count - 1).ChartType = DataVisualization.Charting.SeriesChartType.Line
                Chart1.Series(Chart1.Series.Count - 1).Points.DataBindXY(tmpDataX, tmpDataY)
            End If
        Next
        For i = 4 To 6
            nowledVal = GroupBox1.Controls("Led" & i)
            nowAval = nowledVal.Value
            If nowAval Then
                GetData(i, data)
                ParaLR("R", 1, data, tmpDataX, tmpDataY)
                ' In the series name, subtraction binds tighter than &, so i - 3 is computed
                ' first. For i = 4 the name becomes 右转第1次.
                Chart1.Series.Add("右转第" & i - 3 & "次")
                Chart1.Series(Chart1.Series.Count - 1).ChartType = DataVisualization.Charting.SeriesChartType.Line
                Chart1.Series(Chart1.Series.Count - 1).Points.DataBindXY(tmpDataX, tmpDataY)
            End If
        Next
        ' The fixed ±8 range matches the fit grid of 0 to 8, which is mirrored to 0 to −8 for
        ' right turns. Interval 2 gives ticks at −8, −6, …, 8.
        Chart1.ChartAreas(0).AxisX.Maximum = 8
        Chart1.ChartAreas(0).AxisX.Minimum = -8
        Chart1.ChartAreas(0).AxisX.Interval = 2
        Chart1.Titles(0).Text = "方向盘转角随侧向加速度变化曲线"
        Chart1.ChartAreas(0).AxisX.Title = "侧向加速度(m/s^2)"
        Chart1.ChartAreas(0).AxisY.Title = "方向盘转角(deg)"
        TabControl1.SelectedIndex = 1
    End Sub
    '获取参数paraindex并进行绝对值化，限定数据大小，并带入拟合函数中进行曲线拟合
    Public Sub ParaLR(ByVal dir As String, ByVal paraindex As Integer, ByRef data As Double(,), ByRef myniheXdata As Double(), ByRef myniheYdata As Double())
        ' Row 3 of data supplies X and row paraindex supplies Y. Callers here pass 1 for steering
        ' angle and 2 for steering torque.
        Dim mydataX As Double() = ArrayOperation.CopyRow(data, 3)
        Dim i As Integer
        Dim mydataY As Double() = ArrayOperation.CopyRow(data, paraindex)
        For i = 0 To mydataX.Length - 1
            ' Taking absolute values lets left- and right-turn runs be fitted as the same
            ' positive-quadrant curve.
            mydataX(i) = Math.Abs(mydataX(i))
            mydataY(i) = Math.Abs(mydataY(i))
        Next

        myniheXdata = mydataX
        myniheYdata = mydataY
        ' The assignments just above are superseded, because DOnihe ReDims myniheXdata and
        ' myniheYdata to the 81-point fitted curve. mydataX and mydataY are left untouched as the
        ' fit input.
        DOnihe(dir, mydataX, mydataY, myniheXdata, myniheYdata)

        ' For a right turn both coordinates are negated, so the curve is mirrored through the
        ' origin into the third quadrant. For example, (2.0, 30) becomes (−2.0, −30).
        If (dir = "R") Then
            For i = 0 To myniheXdata.Length - 1
                myniheXdata(i) = -1 * myniheXdata(i)
                myniheYdata(i) = -1 * myniheYdata(i)
            Next
        End If
    End Sub
    '求导的Para函数
    Public Sub ParaLRGradient(ByVal dir As String, ByVal paraindex As Integer, ByRef data As Double(,), ByRef myniheXdata As Double(), ByRef myniheYdata As Double())
        ' This is the same preparation as ParaLR, but it routes to DOniheGradient, so the output
        ' is the slope of the fitted curve rather than its value.
        Dim mydataX As Double() = ArrayOperation.CopyRow(data, 3)
        Dim i As Integer
        Dim mydataY As Double() = ArrayOperation.CopyRow(data, paraindex)
        For i = 0 To mydataX.Length - 1
            mydataX(i) = Math.Abs(mydataX(i))
            mydataY(i) = Math.Abs(mydataY(i))
        Next

        myniheXdata = mydataX
        myniheYdata = mydataY
        DOniheGradient(dir, mydataX, mydataY, myniheXdata, myniheYdata)

        ' Only X is negated here. If the mirrored curve is g(x) = −f(−x), then its slope is g'(x)
        ' = f'(−x), so the slope values stay unchanged.
        If (dir = "R") Then
            For i = 0 To myniheXdata.Length - 1
                myniheXdata(i) = -1 * myniheXdata(i)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Builds one Y value per sample from speed (row 0), yaw rate (row 4) and a length from
    ''' settings, then fits it against |row 3| with DOnihe. For right turns only X is mirrored.
    ''' </summary>
    Public Sub E1_E2LR(ByVal dir As String, ByRef data As Double(,), ByRef myniheXdata As Double(), ByRef myniheYdata As Double())
        '获得一阶侧偏角待-二阶侧偏角数据带入最小二乘法，得到拟合的曲线。
        Dim dataX As Double() = New Double() {}
        Dim dataY As Double() = New Double() {}
        Dim dataVy As Double() = New Double() {}
        Dim dataVx As Double() = New Double() {}
        Dim dataYawVel As Double() = New Double() {}
        Dim newdataX As Double() = New Double() {}
        Dim newdataY As Double() = New Double() {}
        Dim newdataVx2 As Double() = New Double() {}
        Dim E1 As Double() = New Double() {}
        Dim E2 As Double() = New Double() {}
        ' The length taken from My.Settings.AutoZhouJu scales every Y value computed below.
        Dim autoS As Double = My.Settings.AutoZhouJu
        dataVx = ArrayOperation.CopyRow(data, 0)
        dataVy = ArrayOperation.CopyRow(data, 1)
        dataX = ArrayOperation.CopyRow(data, 3)
        dataYawVel = ArrayOperation.CopyRow(data, 4)
        Dim N As Integer = dataVx.Length
        Dim begindex As Integer = 0
        Dim i As Integer
        Dim Index As Integer
        Dim autoS1converInt As Double
        ' Finds the first sample whose row 0 value is at least 10. If no sample qualifies,
        ' begindex stays 0 and the whole record is used.
        For Index = 0 To N - 1
            If dataVx(Index) >= 10 Then
                begindex = Index
                Exit For
            End If
        Next
        '自动的竖直转速等于运动阶段的平均一阶侧偏角
        autoS1converInt = 0
        ' Averages up to 20 samples starting at begindex.
        For i = begindex To Math.Min(begindex + 19, N - 1) Step 1
            ' Row 0 divided by 3.6 converts km/h to m/s, and row 4 times π/180 converts deg/s to
            ' rad/s, so each term is a speed over a yaw rate and has units of length. A zero yaw
            ' rate makes the term infinite.
            autoS1converInt = autoS1converInt + Math.Abs(dataVx(i) / 3.6 / (dataYawVel(i) * Math.PI / 180))
        Next
        ' The divisor is the count of samples actually summed. With begindex = 5 and N = 15, the
        ' loop covers samples 5 to 14 and the sum is divided by 10.
        autoS1converInt = autoS1converInt / (Math.Min(begindex + 19, N - 1) - begindex + 1)
        '计算一阶侧偏角到二阶侧偏角的转换
        ReDim newdataY(N - begindex - 1)
        ReDim E1(N - begindex - 1)
        ReDim E2(N - begindex - 1)
        ReDim newdataVx2(N - begindex - 1)
        ReDim newdataX(N - begindex - 1)
        Dim index2 As Integer
        index2 = 0
        For i = begindex To N - 1
            ' E1 is computed for every sample from begindex onward, using the same expression as
            ' the reference average.
            E1(index2) = Math.Abs(dataVx(i) / 3.6 / (dataYawVel(i) * Math.PI / 180))
            newdataX(index2) = Math.Abs(dataX(i))
            newdataVx2(index2) = dataVx(i) ^ 2
            E2(index2) = (E1(index2) / autoS1converInt)
            ' The factor 360/(2π) converts radians to degrees. With a length of 2.5, a reference
            ' of 50 and E1 = 40, the result is 57.2958 · 2.5 · (0.02 − 0.025) ≈ −0.716.
            newdataY(index2) = (360 * autoS) / (2 * Math.PI) * ((1 / autoS1converInt) - (1 / E1(index2)))
            index2 += 1
        Next
        '对于已经获得的转换后的一阶侧偏角与二阶侧偏角之差带入拟合的最小二乘法获得
        DOnihe(dir, newdataX, newdataY, myniheXdata, myniheYdata)
        ' Only X is negated, so right-turn curves keep the same Y sign as left-turn curves.
        If (dir = "R") Then
            Dim tmpindex As Integer
            For tmpindex = 0 To myniheXdata.Length - 1
                myniheXdata(tmpindex) = -1 * myniheXdata(tmpindex)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Plots the E1_E2LR result for every lit LED. It does not set axis range, titles or the
    ''' selected tab, so whatever the previous chart command left in place still applies.
    ''' </summary>
    Private Sub 国标前后侧偏角之差随侧向加速度变化曲线ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 国标前后侧偏角之差随侧向加速度变化曲线ToolStripMenuItem.Click
        Dim nowledVal As Led
        Dim nowAval As Boolean
        Dim data As Double(,) = New Double(-1, -1) {}
        Dim tmpDataX As Double() = New Double() {}
        Dim tmpDataY As Double() = New Double() {}
        Chart1.Series.Clear()
        Dim i As Integer
        For i = 1 To 3
            nowledVal = GroupBox1.Controls("Led" & i)
            nowAval = nowledVal.Value
            If nowAval Then
                GetData(i, data)
                E1_E2LR("L", data, tmpDataX, tmpDataY)
                Chart1.Series.Add("左转第" & i & "次")
                Chart1.Series(Chart1.Series.Count - 1).ChartType = DataVisualization.Charting.SeriesChartType.Line
                Chart1.Series(Chart1.Series.Count - 1).Points.DataBindXY(tmpDataX, tmpDataY)
            End If
        Next
        For i = 4 To 6
            nowledVal = GroupBox1.Controls("Led" & i)
            nowAval = nowledVal.Value
            If nowAval Then
                GetData(i, data)
                GetData(i, data)
                E1_E2LR("R", data, tmpDataX, tmpDataY)
                Chart1.Series.Add("右转第" & i - 3 & "次")
                Chart1.Series(Chart1.Series.Count - 1).ChartType = DataVisualization.Charting.SeriesChartType.Line
                Chart1.Series(Chart1.Series.Count - 1).Points.DataBindXY(tmpDataX, tmpDataY)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Plots fitted steering-wheel torque (row 2) against lateral acceleration. It sets the ±8 X
    ''' range but not the interval, so the tick spacing is whatever was last set.
    ''' </summary>
    Private Sub 方向盘力矩随侧向加速度变化曲线ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 方向盘力矩随侧向加速度变化曲线ToolStripMenuItem.Click
        Dim nowledVal As Led
        Dim nowAval As Boolean
        Dim data As Double(,) = New Double(-1, -1) {}
        Dim tmpDataX As Double() = New Double() {}
        Dim tmpDataY As Double() = New Double() {}
        Chart1.Series.Clear()
        For i = 1 To 3
            nowledVal = GroupBox1.Controls("Led" & i)
            nowAval = nowledVal.Value
            If nowAval Then
                GetData(i, data)
                ParaLR("L", 2, data, tmpDataX, tmpDataY)
                Chart1.Series.Add("左转第" & i & "次")
                Chart1.Series(Chart1.Series.Count - 1).ChartType = DataVisualization.Charting.SeriesChartType.Line
                Chart1.Series(Chart1.Series.Count - 1).Points.DataBindXY(tmpDataX, tmpDataY)
            End If
        Next
        For i = 4 To 6
            nowledVal = GroupBox1.Controls("Led" & i)
            nowAval = nowledVal.Value
            If nowAval Then
                GetData(i, data)
                ParaLR("R", 2, data, tmpDataX, tmpDataY)
                Chart1.Series.Add("右转第" & i - 3 & "次")
                Chart1.Series(Chart1.Series.Count - 1).ChartType = DataVisualization.Charting.SeriesChartType.Line
                Chart1.Series(Chart1.Series.Count - 1).Points.DataBindXY(tmpDataX, tmpDataY)
            End If
        Next
        Chart1.ChartAreas(0).AxisX.Maximum = 8
        Chart1.ChartAreas(0).AxisX.Minimum = -8
        Chart1.Titles(0).Text = "方向盘力矩随侧向加速度变化曲线"
        Chart1.ChartAreas(0).AxisX.Title = "侧向加速度(m/s^2)"
        Chart1.ChartAreas(0).AxisY.Title = "方向盘力矩(Nm)"
        TabControl1.SelectedIndex = 1
    End Sub
End Class
