' Draws curves of a quantity against lateral acceleration ay on xyGraph1, taking them from stored
' runs that are chosen with LEDs. RayLR, FayLR and E1_E2LR each loop over the LEDs for one side,
' load each lit run's four data rows into shared side fields, and pass them to Ray, Fay or E1_E2.
' Those routines bin the samples by |ay|, average a second quantity in each bin (AvgAyX at a 0.01
' step, Fay at a 0.1 step), fit a cubic unless fitting is switched off in the menu, and plot the
' result. Each run goes to plot (index-1) Mod 3, so LEDs 1 and 4 share plot 0. The remaining
' handlers forward graph menu commands to tormerel_graph0 with index 0.
Option Compare Text

Imports NationalInstruments.Analysis.Dsp
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms
Imports NationalInstruments.Analysis.Math
Imports NationalInstruments.Analysis.SignalGeneration
Imports NationalInstruments.Analysis.Conversion


Partial Public Class Frm6
    Inherits System.Windows.Forms.Form

    '设置数据初始状态为原始图形


    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Starts empty so that GetData can fill it with a two-dimensional array of rows.
        Dim m(-1, -1) As Double

        ' Registers slot 6's LED and button in the shared fenxi arrays before either branch runs.
        fenxi_led(6) = Me.Led6
        fenxi_button(6) = Me.Button8

        ' A lit LED means run 6 is already loaded, so its rows are read back and drawn one plot
        ' per row on fenxi_graph using the shared fenxi_dt spacing.
        If Led6.Value = True Then
            GetData(6, m)
            fenxi_graph.PlotYMultiple(m, DataOrientation.DataInRows, 0, fenxi_dt)
        Else
            ' An unlit LED loads run 6 through findata and then reuses the menu handler's path to
            ' show it.
            findata(6, 6)
            ToolStripMenuItem16_Click(sender, e)
        End If
        ' Set on both branches, so after this button the graph is never treated as showing the
        ' original plots.
        isOrigDataPlots = False '不是原始图形
    End Sub

    ''' <summary>
    ''' "L" walks LEDs 1–3 and "R" walks LEDs 4–6. Any other value clears the graph, draws nothing
    ''' and still sets the captions.
    ''' </summary>
    Private Sub RayLR(ByVal LR As String)

        xyGraph1.ClearData()
        Dim data(-1, -1) As Double
        Select Case LR
            Case "L"
                For i = 1 To 3
                    ' The LED is found by its control name inside GroupBox1, so the names Led1 to
                    ' Led6 must stay as they are.
                    Dim m As Led = CType(GroupBox1.Controls("Led" & i), Led)
                    If m.Value = True Then
                        GetData(i, data)
                        ' Rows 0 to 3 of a run are taken in the order Yrate, Xrate, Yangle, Yany.
                        ' Ray receives Xrate as V, Yrate as r and Yany as an.
                        Yrate_L = ArrayOperation.CopyRow(data, 0)
                        Xrate_L = ArrayOperation.CopyRow(data, 1)
                        Yangle_L = ArrayOperation.CopyRow(data, 2)
                        Yany_L = ArrayOperation.CopyRow(data, 3)
                        Ray(i, Xrate_L, Yrate_L, Yany_L)
                    End If
                Next
            Case "R"
                For i = 4 To 6
                    Dim m As Led = CType(GroupBox1.Controls("Led" & i), Led)
                    If m.Value = True Then
                        GetData(i, data)
                        Yrate_R = ArrayOperation.CopyRow(data, 0)
                        Xrate_R = ArrayOperation.CopyRow(data, 1)
                        Yangle_R = ArrayOperation.CopyRow(data, 2)
                        Yany_R = ArrayOperation.CopyRow(data, 3)
                        Ray(i, Xrate_R, Yrate_R, Yany_R)
                    End If
                Next
        End Select
        xyGraph1.XAxes(0).Caption = "ay,m/s^2"
        xyGraph1.YAxes(0).Caption = "R/R0 第1次"
        xyGraph1.YAxes(1).Caption = "R/R0 第2次"
        xyGraph1.YAxes(2).Caption = "R/R0 第3次"
    End Sub
    ''' <summary>
    ''' Builds the R/R0 curve for one run. It converts speed and rate to a radius, averages that
    ''' radius by |ay| through AvgAyX, fits a cubic on bins from ay = 1.00 upward, normalises the
    ''' curve by its intercept and plots it up to the largest measured ay.
    ''' </summary>
    Private Sub Ray(ByVal index As Integer, ByRef V() As Double, ByRef r() As Double, ByRef an() As Double)
        Dim i As Long
        Dim j As Long
        Dim k As Long
        Dim h As Double
        Dim AyADJ() As Double = {} '校正后的ay值
        Dim AvgAyOut() As Double = {}
        Dim Acm() As Double
        Dim AyCut(-1) As Double
        Dim Rey0 As Double
        Dim AcmCut(-1) As Double

        Dim num As Long
        ' All three arrays are indexed with the same i, so they must have the same length as V.
        num = V.GetLength(0)
        Dim AyMax As Double
        Dim N As Integer
        Dim dx As Double = NumericUpDown1.Value '电机半径
        ReDim Acm(num - 1)
        ReDim AyADJ(num - 1)
        ' Items 0 and 1 both map to 15. An index outside 0–6 leaves Rey0 at 0.
        Select Case ComboBox2.SelectedIndex()
            Case 0
                Rey0 = 15.0
            Case 1
                Rey0 = 15.0
            Case 2
                Rey0 = 20.0
            Case 3
                Rey0 = 30.0
            Case 4
                Rey0 = 40.0
            Case 5
                Rey0 = 50.0
            Case 6
                Rey0 = 60.0
        End Select

        ' The sign of the last ay sample decides whether the run is a positive or a negative turn,
        ' and AyMax is its magnitude in either case.
        If an(an.GetUpperBound(0)) > 0 Then
            AyMax = ArrayOperation.GetMax(an)
        Else
            AyMax = Math.Abs(ArrayOperation.GetMin(an) * -1)
        End If
        '计算Acm
        If (ComboBox2.SelectedIndex()) = 0 Then '模拟路
            '找出ckz起始点判断序列号N，
            N = 0
            ' N becomes the first sample whose speed reaches Lab6_Vfrom. If no sample reaches it,
            ' N stays 0 and every sample is kept.
            For i = 0 To num - 1
                If (V(i)) >= Lab6_Vfrom Then
                    N = i
                    Exit For
                End If
            Next i
            ' Samples before N are dropped, so k1 restarts at 0 while i keeps counting from N.
            ReDim Acm(num - N - 1)
            ReDim AyADJ(num - N - 1)
            Dim R_Rey() As Double = {}
            ReDim R_Rey(num - N - 1)
            Dim k1 As Long
            For i = N To num - 1
                ' Speed divided by 3.6 and rate converted from degrees to radians give V/ω. For
                ' example, 36 and 10 give 10 / 0.1745 ≈ 57.3.
                Acm(k1) = Math.Abs(V(i) / 3.6 / (r(i) * Math.PI / 180))
                AyADJ(k1) = Math.Abs(an(i)) 'ay绝对值
                ' With dx = 2, Rey0 = 15 and Acm = 20, this gives 114.59 × (0.0667 − 0.05) ≈ 1.91.
                R_Rey(k1) = 360.0 * dx / (2.0 * Math.PI) * ((1.0 / Rey0) - (1.0 / Acm(k1)))
                k1 += 1
            Next i
            AvgAyX(AyADJ, R_Rey, AvgAyOut, AyCut)
        Else
            For i = 0 To num - 1
                ' Below 0.5 the rate is treated as unusable, and the radius is set to Rey0 so that
                ' its ratio becomes 1.
                If V(i) < 0.5 Then '在Acm=0,r（i)不为零
                    Acm(i) = Rey0
                    AyADJ(i) = Math.Abs(an(i)) 'ay绝对值
                Else
                    Acm(i) = Math.Abs((V(i)) / 3.6 / (r(i) * Math.PI / 180))
                    ' A zero rate carries the previous radius forward. The first sample falls back
                    ' to Rey0.
                    If r(i) = 0 And i = 0 Then Acm(i) = Rey0
                    If r(i) = 0 And i > 0 Then Acm(i) = Acm(i - 1)
                    AyADJ(i) = Math.Abs(an(i))  'ay绝对值
                End If
                ' Dividing by Rey0 turns every radius into the R/R0 ratio that the Y axes show.
                Acm(i) = Acm(i) / Rey0
            Next i
            AvgAyX(AyADJ, Acm, AvgAyOut, AyCut)
        End If

        ' The fit uses only bins from index 100 onward (ay ≥ 1.00), so AvgAyOut needs more than
        ' 100 bins.
        Dim polyFit2_x(AvgAyOut.GetUpperBound(0) - 100, 3) As Double
        Dim y(AvgAyOut.GetUpperBound(0) - 100) As Double
        Dim p(2) As Double
        Dim rSquared As Double
        '对数据进行n阶多项式拟合

        For i = 0 To AvgAyOut.GetUpperBound(0) - 100
            ' The column of ones gives the fitted polynomial a constant term p(0) next to the
            ' linear, square and cube terms.
            polyFit2_x(i, 0) = 1
            polyFit2_x(i, 1) = AvgAyOut(i + 100)
            polyFit2_x(i, 2) = AvgAyOut(i + 100) ^ 2
            polyFit2_x(i, 3) = AvgAyOut(i + 100) ^ 3

            y(i) = AyCut(i + 100)
        Next

        ' Least-squares fit of the binned ratio against ay, with rSquared returned but not shown.
        CurveFit.GeneralLeastSquaresFit(polyFit2_x, y, BestFitAlgorithm.None, p, rSquared)


        Dim Ax(999) As Double
        Dim Ayy(999) As Double
        Dim ii As Long = 1000
        ' Evaluates the fit on a 0.01 grid from 0 to 9.99, matching the bin spacing of AvgAyX.
        For i = 0 To 999
            Ax(i) = i * 0.01
            Ayy(i) = p(0) + p(1) * Ax(i) + p(2) * Ax(i) ^ 2 + p(3) * Ax(i) ^ 3
            ' Dividing by the intercept makes the curve start at 1 when ay is 0. A zero intercept
            ' leaves it unscaled.
            If p(0) <> 0 Then Ayy(i) = Ayy(i) / p(0)

            ' The loop stops at the first point that is not positive, and later grid points stay
            ' 0.
            If Ayy(i) <= 0 Then
                ii = i + 1
                Exit For
            End If
        Next
        ' With fitting switched off in the menu, the raw bin centres and their averaged ratios are
        ' plotted instead.
        If Me.不启用曲线拟合ToolStripMenuItem.Checked = True Then
            Ax = AvgAyOut
            Ayy = AyCut
            i = Ax.GetLength(0)
        End If

        ' Caps the plotted points at the measured range. For example, AyMax = 4.5 plots the first
        ' 450 points.
        If Ax.GetLength(0) < AyMax / 0.01 Then
            k = Ax.GetLength(0)
        Else
            k = AyMax / 0.01
        End If
        xyGraph1.Plots(((index - 1) Mod 3)).PlotXY(Ax, Ayy, 0, k)


    End Sub
    ''' <summary>
    ''' Same side selection as RayLR. Here Yangle is passed as F, and the Y captions show an angle.
    ''' </summary>
    Private Sub FayLR(ByVal LR As String)

        xyGraph1.ClearData()
        Dim data(-1, -1) As Double
        Select Case LR
            Case "L"
                For i = 1 To 3
                    Dim m As Led = CType(GroupBox1.Controls("Led" & i), Led)
                    If m.Value = True Then
                        GetData(i, data)
                        Yrate_L = ArrayOperation.CopyRow(data, 0)
                        Xrate_L = ArrayOperation.CopyRow(data, 1)
                        Yangle_L = ArrayOperation.CopyRow(data, 2)
                        Yany_L = ArrayOperation.CopyRow(data, 3)
                        Fay(i, Yangle_L, Xrate_L, Yrate_L, Yany_L)
                    End If
                Next
            Case "R"
                For i = 4 To 6
                    Dim m As Led = CType(GroupBox1.Controls("Led" & i), Led)
                    If m.Value = True Then
                        GetData(i, data)
                        Yrate_R = ArrayOperation.CopyRow(data, 0)
                        Xrate_R = ArrayOperation.CopyRow(data, 1)
                        Yangle_R = ArrayOperation.CopyRow(data, 2)
                        Yany_R = ArrayOperation.CopyRow(data, 3)
                        Fay(i, Yangle_R, Xrate_R, Yrate_R, Yany_R)
                    End If
                Next
        End Select
        xyGraph1.XAxes(0).Caption = "ay,m/s^2"
        xyGraph1.YAxes(0).Caption = "φ,° 第1次"
        xyGraph1.YAxes(1).Caption = "φ,° 第2次"
        xyGraph1.YAxes(2).Caption = "φ,° 第3次"
    End Sub
    ''' <summary>
    ''' Bins samples by |Ay| at a 0.01 step and returns the bin centres in Aout and the mean of X
    ''' for each bin in Xout. A sample counts toward bin j when its |Ay| lies within 0.005 of
    ''' j·0.01.
    ''' </summary>
    Private Sub AvgAyX(ByRef Ay() As Double, ByRef X() As Double, ByRef Aout() As Double, ByRef Xout() As Double)
        '增量法1  将数据按Ay轴0.01递增  输出数据按X轴平均cm，再0.01递增Ay轴
        Dim k As Long = X.GetLength(0)
        Dim AyMax As Double
        Dim M As Integer
        Dim j As Integer
        Dim i As Integer
        Dim sum As Double
        Dim iavgsum As Integer
        ' As in Ray, the last sample's sign picks the direction. For example, a maximum of 2.347
        ' gives M = 235 bins, with centres 0 to 2.34.
        If Ay(k - 1) > 0 Then
            AyMax = ArrayOperation.GetMax(Ay)
            M = Math.Round(AyMax / 0.01) '除以0.01，计算有多少个格   五舍六入原则
        Else
            AyMax = ArrayOperation.GetMin(Ay)
            M = Math.Round(AyMax / -0.01)
        End If
        ' ReDim replaces the caller's arrays, which is why Aout and Xout are passed ByRef.
        ReDim Aout(M - 1)
        ReDim Xout(M - 1)
        For j = 0 To M - 1
            If Ay(k - 1) > 0 Then
                Aout(j) = j * 0.01
            Else
                Aout(j) = j * -0.01
            End If
            sum = 0
            iavgsum = 0
            For i = 0 To k - 1
                ' Every bin scans all k samples, so the cost grows as M × k.
                If (Math.Abs(Math.Abs(Ay(i)) - Math.Abs(Aout(j))) <= 0.005) Then
                    sum = sum + X(i)
                    iavgsum = iavgsum + 1
                End If
            Next i
            ' An empty bin repeats the previous bin's mean. An empty first bin becomes 0.
            If iavgsum <> 0 Then
                Xout(j) = sum / iavgsum
            Else
                If (j = 0) Then
                    Xout(j) = 0
                Else
                    Xout(j) = Xout(j - 1)
                End If
            End If
        Next j
    End Sub
    ''' <summary>
    ''' Bins the angle F by |an| at a 0.1 step and averages F in each bin. Both outputs are made
    ''' positive before plotting. V and r are accepted but not read.
    ''' </summary>
    Private Sub Fay(ByVal index As Integer, ByRef F() As Double, ByRef V() As Double, ByRef r() As Double, ByVal an() As Double)

        Dim k1 As Integer = F.GetLength(0) '输出序列号
        Dim Ayout(k1 - 1) As Double
        Dim AyMax As Double
        Dim M As Integer
        If an(k1 - 1) > 0 Then
            AyMax = ArrayOperation.GetMax(an)
            M = Math.Round(AyMax / 0.1)
        Else
            AyMax = ArrayOperation.GetMin(an)
            M = Math.Round(AyMax / -0.1)
        End If
        ' These arrays are sized from M, which uses the same last-sample sign rule as AvgAyX.
        Dim AyAvg(M - 1) As Double '横坐标输出值
        Dim FOUT(M - 1) As Double '纵坐标输出值
        Dim j As Integer
        For j = 0 To M - 1
            If an(k1 - 1) > 0 Then
                AyAvg(j) = j * 0.1
            Else
                AyAvg(j) = j * -0.1
            End If
            Dim sum As Double = 0
            Dim isum As Integer = 0
            For i = 0 To k1 - 1
                ' The tolerance equals the step, so a sample within 0.1 of two bin centres is
                ' counted in both, and neighbouring bins overlap.
                If Math.Abs(Math.Abs(an(i)) - Math.Abs(AyAvg(j))) <= 0.1 Then
                    sum = sum + F(i)
                    isum = isum + 1
                End If
            Next
            If isum <> 0 Then
                FOUT(j) = sum / isum
            Else
                If j = 0 Then
                    FOUT(j) = 0
                Else
                    FOUT(j) = FOUT(j - 1)
                End If
            End If
            ' Taking absolute values puts negative turns on the same positive axes as positive
            ' ones.
            FOUT(j) = Math.Abs(FOUT(j))
            AyAvg(j) = Math.Abs(AyAvg(j))
        Next
        ' No point count is given, so every bin is drawn.
        xyGraph1.Plots(((index - 1) Mod 3)).PlotXY(AyAvg, FOUT)

    End Sub
    ''' <summary>
    ''' Same side selection as RayLR, but each selected run is passed to E1_E2.
    ''' </summary>
    Private Sub E1_E2LR(ByVal LR As String)

        xyGraph1.ClearData()
        Dim data(-1, -1) As Double
        Select Case LR
            Case "L"
                For i = 1 To 3
                    Dim m As Led = CType(GroupBox1.Controls("Led" & i), Led)
                    If m.Value = True Then
                        GetData(i, data)
                        Yrate_L = ArrayOperation.CopyRow(data, 0)
                        Xrate_L = ArrayOperation.CopyRow(data, 1)
                        Yangle_L = ArrayOperation.CopyRow(data, 2)
                        Yany_L = ArrayOperation.CopyRow(data, 3)
                        E1_E2(i, Xrate_L, Yrate_L, Yany_L)
                    End If
                Next
            Case "R"
                For i = 4 To 6
                    Dim m As Led = CType(GroupBox1.Controls("Led" & i), Led)
                    If m.Value = True Then
                        GetData(i, data)
                        Yrate_R = ArrayOperation.CopyRow(data, 0)
                        Xrate_R = ArrayOperation.CopyRow(data, 1)
                        Yangle_R = ArrayOperation.CopyRow(data, 2)
                        Yany_R = ArrayOperation.CopyRow(data, 3)
                        E1_E2(i, Xrate_R, Yrate_R, Yany_R)
                    End If
                Next
        End Select
        xyGraph1.XAxes(0).Caption = "ay,m/s^2"
        xyGraph1.YAxes(0).Caption = "σ1-σ2,° 第1次"
        xyGraph1.YAxes(1).Caption = "σ1-σ2,° 第2次"
        xyGraph1.YAxes(2).Caption = "σ1-σ2,° 第3次"
    End Sub
    ''' <summary>
    ''' Builds a curve like Ray, but the fit has no constant term, fitting starts at the first bin
    ''' with |ay| ≥ 0.1, and in mode 0 Rey0 is measured from the data rather than taken from the
    ''' list.
    ''' </summary>
    Private Sub E1_E2(ByVal index As Integer, ByRef V() As Double, ByRef r() As Double, ByRef an() As Double)
        Dim i As Long
        Dim j As Long
        Dim k As Long
        Dim h As Double
        Dim AyADJ() As Double = {} '校正后的ay值
        Dim R_Rey() As Double = {}
        Dim AvgAyOut() As Double = {}
        Dim AyCut(-1) As Double
        Dim AyMax As Double
        Dim ThetaMax As Double
        Dim N As Integer
        Dim Rey0 As Double
        Dim Acm(-1) As Double
        Dim AvgAyX_Out(-1) As Double
        Dim AvgAyX_Y(-1) As Double
        Dim R2 As Double
        Dim NOut As Integer
        Dim num As Long
        Dim AvgAX(-1) As Double
        Dim AvgAY(-1) As Double
        Dim dx As Double = NumericUpDown1.Value '电机半径
        num = V.GetLength(0)

        ' Items 0 and 1 both map to 15. Mode 0 later overwrites this value with a measured radius.
        Select Case ComboBox2.SelectedIndex()
            Case 0
                Rey0 = 15.0
            Case 1
                Rey0 = 15.0
            Case 2
                Rey0 = 20.0
            Case 3
                Rey0 = 30.0
            Case 4
                Rey0 = 40.0
            Case 5
                Rey0 = 50.0
            Case 6
                Rey0 = 60.0
        End Select

        If an(an.GetUpperBound(0)) > 0 Then
            AyMax = ArrayOperation.GetMax(an)
        Else
            AyMax = Math.Abs(ArrayOperation.GetMin(an) * -1)
        End If
        '计算Acm
        If (ComboBox2.SelectedIndex()) = 0 Then '模拟路
            '找出ckz起始点判断序列号N，
            N = 0
            For i = 0 To num - 1
                If V(i) >= Lab6_Vfrom Then
                    N = i
                    Exit For
                End If
            Next
            '求ckz处V的20点的平均值作为Rey0
            Rey0 = 0
            ' Rey0 becomes the mean radius of up to 20 samples from N onward.
            For i = N To Math.Min(N + 19, num - 1)
                Rey0 = Rey0 + Math.Abs((V(i) / 3.6 / (r(i) * Math.PI / 180)))
            Next
            ' The divisor is the number of samples summed: 20, or fewer when fewer than 20 samples
            ' follow N.
            Rey0 = Rey0 / (Math.Min(N + 19, num - 1) - N + 1)

            '由于Acm 变成了只是在(V>=ckz起始点)部分计算，丢弃了前面的点，所以数组大小和下标也改变了
            ReDim Acm(num - N - 1)
            ReDim AyADJ(num - N - 1)
            ReDim R_Rey(num - N - 1)

            Dim k1 As Integer
            ' The same radius as in Ray, but the reference is the averaged Rey0, so the first
            ' samples after N give values near 0.
            For i = N To num - 1
                Acm(k1) = Math.Abs((V(i) / 3.6 / (r(i) * Math.PI / 180)))
                AyADJ(k1) = Math.Abs(an(i)) 'ay绝对值
                R_Rey(k1) = 360.0 * dx / (2.0 * Math.PI) * ((1.0 / Rey0) - (1.0 / Acm(k1)))
                k1 += 1
            Next
            AvgAyX(AyADJ, R_Rey, AvgAyOut, AyCut)
        Else
            '令V小于0.5时，Acm置为Rey0
            ReDim Acm(num - 1)
            ReDim AyADJ(num - 1)
            For i = 0 To num - 1
                If V(i) < 0.5 Then '在Acm=0,r(i)为零（V很小或者等于0时所在的点）
                    Acm(i) = Rey0
                    AyADJ(i) = Math.Abs(an(i)) 'ay绝对值
                Else
                    Acm(i) = Math.Abs((V(i) / 3.6 / (r(i) * Math.PI / 180)))
                    If r(i) = 0 And i = 0 Then Acm(i) = Rey0
                    If r(i) = 0 And i > 0 Then Acm(i) = Acm(i - 1)
                    AyADJ(i) = Math.Abs(an(i)) 'ay绝对值
                End If
                Acm(i) = Acm(i) / Rey0
            Next
            AvgAyX(AyADJ, Acm, AvgAyOut, AyCut)
        End If

        '判断Ay<0.1向上递增的数组开始点
        N = 0
        ' N is reused here and now points into the binned output rather than the raw samples. If
        ' no bin reaches 0.1, N stays 0.
        For i = 0 To AvgAyOut.GetUpperBound(0)
            If Math.Abs(AvgAyOut(i)) >= 0.1 Then
                N = i
                Exit For
            End If
        Next
        ' The design matrix has three columns (ay, ay², ay³), so the fitted curve passes through
        ' the origin.
        Dim polyFit2_x(AvgAyOut.GetUpperBound(0) - N, 2) As Double
        Dim y(AvgAyOut.GetUpperBound(0) - N) As Double
        Dim p(2) As Double
        Dim rSquared As Double
        '对数据进行n阶多项式拟合
        For i = 0 To AvgAyOut.GetUpperBound(0) - N

            polyFit2_x(i, 0) = AvgAyOut(i + N)
            polyFit2_x(i, 1) = AvgAyOut(i + N) ^ 2
            polyFit2_x(i, 2) = AvgAyOut(i + N) ^ 3

            y(i) = AyCut(i + N)
        Next
        ' R2 takes the goodness of fit and is not used further.
        CurveFit.GeneralLeastSquaresFit(polyFit2_x, y, BestFitAlgorithm.None, p, R2)

        Dim Ax(999) As Double
        Dim Ayy(999) As Double
        Dim ii As Integer = 999
        ' ii is the first grid point beyond the measured AyMax where the fit is no longer
        ' positive. It stays 999 if there is none.
        For i = 0 To 999
            Ax(i) = i * 0.01
            Ayy(i) = p(0) * Ax(i) + p(1) * Ax(i) ^ 2 + p(2) * Ax(i) ^ 3
            ' The i > AyMax/0.01 condition ignores a sign change that happens inside the measured
            ' range.
            If Ayy(i) <= 0 And i > Math.Abs(AyMax) / 0.01 Then
                ii = i
                Exit For
            End If
        Next
        If Me.不启用曲线拟合ToolStripMenuItem.Checked = True Then
            Ax = AvgAyOut
            Ayy = AyCut
            i = Ax.GetLength(0)
        End If
        ' WeiFen fills AvgAY from Ax and Ayy, and the next lines read it.
        Call WeiFen(Ax, Ayy, AvgAY)
        ' Element 10 is the reference, so AvgAY needs at least 11 elements.
        ThetaMax = AvgAY(10)
        ' Stops at the first index whose sign differs from the reference. If none differs, i ends
        ' at the array length.
        For i = 1 To AvgAY.GetLength(0) - 1
            If (ThetaMax * (AvgAY(i))) <= 0 Then Exit For
        Next
        ' A sign change after index 200, or none at all, plots up to ii. Otherwise all points
        ' except the last 150 are plotted.
        If i > 200 Then
            xyGraph1.Plots(((index - 1) Mod 3)).PlotXY(Ax, Ayy, 0, ii)
        Else
            xyGraph1.Plots(((index - 1) Mod 3)).PlotXY(Ax, Ayy, 0, Ax.GetUpperBound(0) - 150)
        End If

    End Sub

    ''' <summary>
    ''' These handlers forward zoom, pan, grid, clear and range commands to tormerel_graph0 for
    ''' graph 0, with the axis chosen by the string argument.
    ''' </summary>
    Private Sub 满幅显示ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 满幅显示ToolStripMenuItem.Click
        tormerel_graph0.AutoScale("xy", 0)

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
        tormerel_graph0.SetRange("y", 0)

    End Sub
End Class
