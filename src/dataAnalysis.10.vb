' Fits polynomials to measured curves and compares channels in the frequency domain, using
' CurveFit and ComplexDouble from the NationalInstruments libraries. CalNiHe cuts the samples into
' two branches at the positions of the X minimum and X maximum, then fits each branch with DOnihe
' (cubic) or DOLine_nihe (straight line). GetData and SetData map an index to one of ten
' module-level 2D arrays. Caldata and Calspzxdata read rows from the selected array and pass them
' to CalAPH or CalSPZX. AvgAyX and AvgAyX2 average X over 0.01-wide bands of Ay, and Getlj, GetCqj
' and GetAnUiso fit cubics and read the fit or its slope at fixed abscissas.
Option Compare Text
Imports NationalInstruments.Analysis.Math
Partial Module dataAnalysis

    ''' <summary>
    ''' 获取选定的比例尼赫线 -Up 是左尼赫  -Dn是右尼赫
    ''' </summary>
    ''' <param name="Xdata">X轴数据（横坐标）</param>
    ''' <param name="Ydata">Y轴数据</param>
    ''' <param name="upNiheXS">上部尼赫线系数</param>
    ''' <param name="dnNiheXS">下部尼赫线系数</param>
    ''' <param name="Pct">百分比 从0~1</param>
    ''' <param name="Fpnt">z分段平滑</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CalNiHe(ByRef Xdata() As Double, ByRef Ydata() As Double, ByRef upNiheXS As NiHe, ByRef dnNiheXS As NiHe, ByVal Pct As Single, Optional ByVal Fpnt As Boolean = False) As Boolean
        Dim ciUp(-1) As Double
        Dim listUp As New List(Of Double)
        Dim cyUp(-1) As Double
        Dim listYUp As New List(Of Double)
        Dim pmin, pmax As Double
        Dim xMaxloc, xMinloc As Integer
        Dim ci(-1) As Double
        Dim cixls As New List(Of Double)
        Dim cy(-1) As Double
        Dim cyuls As New List(Of Double)
        Dim i As Integer


        ' Only samples strictly between pmin*Pct and pmax*Pct are used by both fits; for example
        ' pmin = -10, pmax = 20 and Pct = 0.8 keep -8 < x < 16.
        pmax = ArrayOperation.GetMax(Xdata)
        xMaxloc = ArrayOperation.GetIndexOfMax(Xdata)
        pmin = ArrayOperation.GetMin(Xdata)
        xMinloc = ArrayOperation.GetIndexOfMin(Xdata)
        cixls.Clear()
        cyuls.Clear()
        '右下尼赫跌落线
        If xMaxloc < xMinloc Then
            ' The lower branch is the contiguous index run from the earlier extreme to the later
            ' one, both ends included, whichever of the two comes first.
            For i = xMaxloc To xMinloc
                If Xdata(i) < pmax * Pct And Xdata(i) > pmin * Pct Then
                    cixls.Add(Xdata(i))
                    cyuls.Add(Ydata(i))
                End If
            Next
        Else
            For i = xMinloc To xMaxloc
                If Xdata(i) < pmax * Pct And Xdata(i) > pmin * Pct Then
                    cixls.Add(Xdata(i))
                    cyuls.Add(Ydata(i))
                End If
            Next
        End If

        ci = cixls.ToArray
        cy = cyuls.ToArray
        '采用直线拟合尼赫线
        If Not Fpnt Then
            ' The result is written back through the ByRef parameter, so the caller's dnNiheXS is
            ' replaced.
            dnNiheXS = DOnihe(ci, cy)
        Else '采用分段平滑尼赫线
            dnNiheXS = DOLine_nihe(ci, cy)
        End If
        '右上尼赫跌落线
        listUp.Clear()
        listYUp.Clear()
        ' The upper branch is every in-band sample outside that run, that is, before the earlier
        ' extreme or after the later one.
        For i = 0 To Xdata.GetUpperBound(0)
            If Xdata(i) < pmax * Pct And Xdata(i) > pmin * Pct Then
                If xMaxloc < xMinloc Then
                    If i < xMaxloc Or i > xMinloc Then
                        listUp.Add(Xdata(i))
                        listYUp.Add(Ydata(i))
                    End If
                Else
                    If i > xMaxloc Or i < xMinloc Then
                        listUp.Add(Xdata(i))
                        listYUp.Add(Ydata(i))
                    End If
                End If

            End If
        Next
        ciUp = listUp.ToArray
        cyUp = listYUp.ToArray
        If Not Fpnt Then
            upNiheXS = DOnihe(ciUp, cyUp)
        Else
            upNiheXS = DOLine_nihe(ciUp, cyUp)
        End If
        ' The only value returned is True; a failed fit shows up as all-zero coefficients from
        ' DOnihe or DOLine_nihe.
        Return True


    End Function
    Public Function DOnihe(ByRef xData() As Double, ByRef yData() As Double) As NiHe
        ' The design matrix has the columns 1, x, x², x³, so the least-squares solution gives y ≈
        ' a0 + a1·x + a2·x² + a3·x³.
        Dim xs(xData.GetUpperBound(0), 3) As Double, ys(xData.GetUpperBound(0)) As Double
        Dim resultsCoeff(3) As Double, Coeff As Double
        Dim outNiHeXS As NiHe
        For i = 0 To xData.GetUpperBound(0)
            xs(i, 0) = 1
            xs(i, 1) = xData(i)
            xs(i, 2) = xData(i) ^ 2
            xs(i, 3) = xData(i) ^ 3
            ys(i) = yData(i)
        Next
        Try
            CurveFit.GeneralLeastSquaresFit(xs, ys, BestFitAlgorithm.Svd, resultsCoeff, Coeff)
            outNiHeXS.a0 = resultsCoeff(0)
            outNiHeXS.a1 = resultsCoeff(1)
            outNiHeXS.a2 = resultsCoeff(2)
            outNiHeXS.a3 = resultsCoeff(3)

        Catch ex As Exception
            ' When the fit throws, all four coefficients become 0, and the caller gets no other
            ' failure signal.
            outNiHeXS.a0 = 0
            outNiHeXS.a1 = 0
            outNiHeXS.a2 = 0
            outNiHeXS.a3 = 0
        End Try

        Return outNiHeXS
    End Function
    Public Function DOLine_nihe(ByRef xData() As Double, ByRef yData() As Double) As NiHe
        ' Only the constant column and the x column are filled, and only two coefficients are read
        ' back, so the result is the straight line a0 + a1·x with a2 and a3 set to 0.
        Dim xs(xData.GetUpperBound(0), 3) As Double, ys(xData.GetUpperBound(0)) As Double
        Dim resultsCoeff(1) As Double, Coeff As Double
        Dim outNiHeXS As NiHe
        For i = 0 To xData.GetUpperBound(0)
            xs(i, 0) = 1
            xs(i, 1) = xData(i)
            ys(i) = yData(i)
        Next
        Try
            CurveFit.GeneralLeastSquaresFit(xs, ys, BestFitAlgorithm.Svd, resultsCoeff, Coeff)
            outNiHeXS.a0 = resultsCoeff(0)
            outNiHeXS.a1 = resultsCoeff(1)
            outNiHeXS.a2 = 0
            outNiHeXS.a3 = 0

        Catch ex As Exception
            outNiHeXS.a0 = 0
            outNiHeXS.a1 = 0
            outNiHeXS.a2 = 0
            outNiHeXS.a3 = 0
        End Try

        Return outNiHeXS
    End Function
    ''' <summary>
    ''' 根据分析选项获取（全部 除菱 纵冲 横冲等）地面、摆动台面或者车体的加速度数据
    ''' </summary>
    ''' <param name="index">1 车体 2  摆动台面（车轮）  3 地面  4 减速器输出轴  5 减速器输入轴 6 轴箱（摇枕）</param>
    ''' <param name="data"></param>
    ''' <remarks></remarks>
    Public Sub GetData(ByVal index As Integer, ByRef data(,) As Double)
        ' Arrays are reference types, so the caller receives the stored array itself; writes into
        ' data change data1…data10 directly.
        Select Case index
            Case 1
                data = data1
            Case 2
                data = data2
            Case 3
                data = data3
            Case 4
                data = data4
            Case 5
                data = data5
            Case 6
                data = data6
            Case 7
                data = data7
            Case 8
                data = data8
            Case 9
                data = data9
            Case 10
                data = data10
            ' Any index outside 1–10 falls back to data1.
            Case Else
                data = data1
        End Select

    End Sub
    Public Sub SetData(ByVal index As Integer, ByRef data(,) As Double)
        Select Case index
            Case 1
                data1 = data
            Case 2
                data2 = data
            Case 3
                data3 = data
            Case 4
                data4 = data
            Case 5
                data5 = data
            Case 6
                data6 = data
            Case 7
                data7 = data
            Case 8
                data8 = data
            Case 9
                data9 = data
            Case 10
                data10 = data
            ' An out-of-range index overwrites data1.
            Case Else
                data1 = data
        End Select
    End Sub
    ''' <summary>
    ''' 返回给定百分比的数组下标
    ''' </summary>
    ''' <param name="Per">百分比，大于0,小于1.0的数</param>
    ''' <param name="data">数据</param>
    ''' <param name="index">要处理的数据行，从1开始的</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function FindPercent(ByVal Per As Single, ByVal data(,) As Double, ByVal index As Integer) As Long
        Dim I As Long
        Dim pmax As Double
        Dim loxM As Long
        ' The reference value is the last column of row index.
        pmax = data(index, data.GetUpperBound(1))
        ' Per is divided by 100 here, so a caller passing 30 gets a threshold of 0.3.
        Per /= 100
        loxM = 0
        ' Returns the first column whose |value|/|reference| exceeds the threshold, or 0 if none
        ' does; for the row 0, 1, 5, 10 with Per = 30 the ratios are 0, 0.1, 0.5, so the result is
        ' 2.
        For I = 0 To data.GetLength(1) - 1
            If Math.Abs(Math.Abs(data(index, I)) / Math.Abs(pmax)) > Per Then
                loxM = I
                Exit For
            End If
        Next
        Return loxM
    End Function

    Private Sub Caldata(ByVal index As Integer, ByRef Amp() As Double, ByRef Ph() As Double, ByRef df As Double)
        Dim data(,) As Double = New Double(-1, -1) {}
        Dim d() As Double, r() As Double
        GetData(index, data)
        ' Row 3 becomes the numerator and row 1 the denominator in CalAPH, so the amplitude is
        ' spectrum(row 3)/spectrum(row 1).
        d = ArrayOperation.CopyRow(data, 1)
        r = ArrayOperation.CopyRow(data, 3)
        CalAPH(r, d, Amp, Ph, fenxi_dt)
        ' A df of 0.1 matches the default w0 step of 0.1 that CalAPH uses.
        df = 0.1
    End Sub
    ''' <summary>
    ''' 计算幅频图
    ''' </summary>
    ''' <param name="index">第几道</param>
    ''' <param name="paraindex">分析 2- 摆动台面  4 - 车体</param>
    ''' <param name="Amp"></param>
    ''' <param name="Ph"></param>
    ''' <param name="df"></param>
    ''' <remarks></remarks>
    Private Sub Calspzxdata(ByVal index As Integer, ByVal paraindex As Integer, ByRef Amp() As Double, ByRef Ph() As Double, ByRef Power() As Double, ByRef Col() As Double, ByRef Delay() As Double, ByRef df As Double)
        Dim data(,) As Double = New Double(-1, -1) {}
        Dim d() As Double, r() As Double
        GetData(index, data)
        d = ArrayOperation.CopyRow(data, 1)
        ' Row 1 is the x input and row paraindex the y input; the Psd in CalSPZX is computed on y
        ' only.
        r = ArrayOperation.CopyRow(data, paraindex)
        CalSPZX(d, r, Amp, Ph, Power, Col, Delay, fenxi_dt)
        df = 0.1
    End Sub
    ''' <summary>
    ''' 计算幅频图
    ''' </summary>
    ''' <param name="x">输入数据 x 作为横坐标 一般是信号X</param>
    ''' <param name="y">输入数据 y 作为纵坐标 一般是信号Y</param>
    ''' <param name="OutA">幅值输出</param>
    ''' <param name="OutPh">角度输出单位度</param>
    ''' <param name="dt">采样时间间隔单位秒</param>
    ''' <param name="w0">分析的最低频</param>
    ''' <remarks></remarks>
    Private Sub CalSPZX(ByRef x() As Double, ByRef y() As Double, ByRef OutA() As Double, ByRef OutPh() As Double, ByRef OutPower() As Double, ByRef OutCol() As Double, ByRef OutDelay() As Double, ByVal dt As Double, Optional ByVal w0 As Double = 0.1)
        Dim fr As Double
        Dim fftsize As Integer
        Dim f(), yxl() As Double
        Dim lenf, lencoxy, lenr, lentheta, k As Integer
        '采样频率
        fr = 1 / fenxi_dt

        ' The frequency resolution is fr/fftsize; with fenxi_dt = 0.01, fr = 100 Hz and the bins
        ' are 0.1 Hz apart.
        fftsize = 1000
        ReDim f(CInt(fftsize / 2))
        ReDim yxl(CInt(fftsize / 2))

        Dim lenx As Integer
        ' Every output buffer holds fftsize/2 + 1 = 501 entries (bounds 0..500), because each
        ' estimator call gets only its first element.
        Dim pxx(CInt(fftsize / 2)), r(CInt(fftsize / 2)), theth(CInt(fftsize / 2)) As Double
        lenx = x.Length

        Psd(y(0), fftsize, fr, f(0), pxx(0), lenx, lenf, lencoxy)
        Tf_estimate(x(0), y(0), fftsize, fr, f(0), r(0), theth(0), lenx, lenx, lenf, lenr, lentheta)
        Coherence(x(0), y(0), fftsize, fr, f(0), yxl(0), lenx, lenx, lenf, lencoxy)

        ' Bins 2 through 50 are kept; in the 0.1 Hz example that is 0.2 Hz to 5.0 Hz, which the
        ' delay formula below assumes.
        ReDim OutPower(48), OutA(48), OutPh(48), OutCol(48), OutDelay(48)
        Array.Copy(pxx, 2, OutPower, 0, 49)
        Array.Copy(r, 2, OutA, 0, 49)
        Array.Copy(theth, 2, OutPh, 0, 49)
        Array.Copy(yxl, 2, OutCol, 0, 49)
        k = 0
        ' Scales the phase by 180/π with offset 0, turning radians into degrees.
        OutPh = ArrayOperation.LinearEvaluation1D(OutPh, 180 / Math.PI, 0)
        For i = 0 To 48
            ' Dividing degrees by 360·f with f = 0.2 + 0.1·i gives a time delay; 36° at i = 0
            ' gives 36/72 = 0.5 s.
            OutDelay(i) = OutPh(i) / (360 * (0.2 + i * 0.1))
        Next
    End Sub
    Private Sub CalAPH(ByRef R() As Double, ByRef Theta() As Double, ByRef OutA() As Double, ByRef OutPh() As Double, ByVal dt As Double, Optional ByVal w0 As Double = 0.1)
        Dim N As Integer
        Dim c, ca, cb As NationalInstruments.ComplexDouble

        Dim zero As Boolean
        ' Evaluates 31 harmonics i = 0..30 of w0; with the default w0 of 0.1 that is 0 to 3.0 in
        ' steps of 0.1 before the 2π scaling below.
        ReDim OutA(30), OutPh(30)
        w0 = w0 * 2 * Math.PI
        N = R.GetLength(0)
        ' zero is True when the larger-magnitude extreme of R and that of Theta have opposite
        ' signs; for example, R from -2 to 5 and Theta from -4 to 1 give True, and Theta is then
        ' negated to align the polarities.
        zero = (Math.Abs(ArrayOperation.GetMax(R)) > Math.Abs(ArrayOperation.GetMin(R))) Xor (Math.Abs(ArrayOperation.GetMax(Theta)) > Math.Abs(ArrayOperation.GetMin(Theta)))

        For i = 0 To 30
            Dim t As Double
            Dim t1 As Double
            t = 0
            ' Rectangle-rule approximation of ∫R(t)·cos(ωt)dt with t = j·dt.
            For j = 0 To N - 1
                t1 = R(j)
                '计算有符号面积，积分原理
                t += t1 * dt * Math.Cos(i * w0 * dt * j)
            Next

            ca.Real = t

            t = 0
            For j = 0 To N - 1
                t1 = R(j)
                '计算有符号面积，积分原理
                t += t1 * dt * Math.Sin(i * w0 * dt * j)
            Next

            ' Negating the sine sum makes ca = Σ R·e^(−iωt)·dt, the forward Fourier integral; cb
            ' is built the same way from Theta.
            ca.Imaginary = t * -1
            Dim t2 As Double

            t = 0
            For j = 0 To N - 1
                If zero Then
                    t2 = -1 * Theta(j)
                Else
                    t2 = Theta(j)
                End If

                '计算有符号面积，积分原理
                t += t2 * dt * Math.Cos(i * w0 * dt * j)
            Next

            cb.Real = t

            t = 0
            For j = 0 To N - 1
                If zero Then
                    t2 = -1 * Theta(j)
                Else
                    t2 = Theta(j)
                End If

                '计算有符号面积，积分原理
                t += t2 * dt * Math.Sin(i * w0 * dt * j)
            Next

            cb.Imaginary = t * -1


            ' The complex ratio of the two transforms gives the relative amplitude and the phase
            ' at this harmonic; at i = 0 the sine sums vanish, so it is the ratio of the signed
            ' areas.
            c = ca.Divide(cb)

            OutA(i) = c.Magnitude
            OutPh(i) = c.Phase
        Next

    End Sub


    Private Sub AvgAyX2(ByRef Ay() As Double, ByRef X() As Double, ByRef Aout() As Double, ByRef Xout() As Double)
        Dim n As Long       '区间个数
        Dim pmax, pmin, sumOfX As Double
        Dim zsum As Integer
        Dim i, Ix0, Ix1 As Integer
        n = (X.GetLength(0))

        ' The range is set only when the last Ay is positive; otherwise Ix0 and Ix1 stay 0 and the
        ' outputs have a single element.
        If Ay(n - 1) > 0 Then
            pmax = ArrayOperation.GetMax(Ay)
            pmin = ArrayOperation.GetMin(Ay)
            Ix0 = CInt(pmin / 0.01)
            Ix1 = CInt(pmax / 0.01)
        End If
        ' One grid point per 0.01 from pmin to pmax inclusive; Ay from 0.034 to 0.12 gives Ix0 = 3
        ' and Ix1 = 12, so 10 points from 0.03 to 0.12.
        ReDim Aout(Ix1 - Ix0)
        ReDim Xout(Ix1 - Ix0)

        For i = 0 To Ix1 - Ix0
            '插值点值,区间长度00.1
            Aout(i) = (i + Ix0) * 0.01
            sumOfX = 0
            '计算一个区域内的点坐标平均值
            zsum = 0
            ' The test compares absolute values with an inclusive 0.01 tolerance, so one sample
            ' can count toward up to three neighbouring grid points, and a negative Ay matches its
            ' positive counterpart.
            For p = 0 To n - 1
                '如果X是横坐标,波峰就找到对应的纵轴值
                If (Math.Abs(Math.Abs(Ay(p)) - Math.Abs(Aout(i))) <= 0.01) Then
                    sumOfX += X(p)
                    zsum += 1
                End If
            Next
            '插值的峰值和谷值要修正一下，可能的最大值
            If zsum <> 0 Then
                ' A grid point with no match takes 0 if it is the first, otherwise the previous X
                ' average.
                Xout(i) = sumOfX / zsum
            ElseIf i = 0 Then
                '如果是第一个
                Xout(i) = 0
            Else
                '前插值
                Xout(i) = Xout(i - 1)
            End If
        Next
    End Sub
    '根据X的JHZ数据对Ay求插值，并获取平均值,范围是0至Ay的最大值
    Private Sub AvgAyX(ByRef Ay() As Double, ByRef X() As Double, ByRef Aout() As Double, ByRef Xout() As Double)
        Dim n As Long       '区间个数
        Dim pmax, sumOfX As Double
        Dim zsum As Integer
        Dim i, Ix1 As Integer
        n = (X.GetLength(0))

        ' The sign of the last Ay chooses the direction; the grid runs from 0 toward the maximum
        ' or the minimum.
        If Ay(n - 1) > 0 Then
            pmax = ArrayOperation.GetMax(Ay)
            Ix1 = CInt(pmax / 0.01)
        Else
            pmax = ArrayOperation.GetMin(Ay)
            Ix1 = CInt((pmax / -0.01))
        End If
        ' Ix1 points, without the end value itself: a maximum of 0.05 gives 0, 0.01, …, 0.04, a
        ' minimum of -0.03 gives 0, -0.01, -0.02, and Ix1 = 0 gives empty arrays.
        ReDim Aout(Ix1 - 1)
        ReDim Xout(Ix1 - 1)

        For i = 0 To Ix1 - 1
            '插值点值,区间长度00.1
            If Ay(n - 1) > 0 Then
                Aout(i) = i * 0.01
            Else
                Aout(i) = i * -0.01
            End If
            sumOfX = 0
            '计算一个区域内的点坐标平均值
            zsum = 0
            ' The matching and empty-bin rules are the same as in AvgAyX2.
            For p = 0 To n - 1
                '如果X是横坐标,波峰就找到对应的纵轴值
                If (Math.Abs(Math.Abs(Ay(p)) - Math.Abs(Aout(i))) <= 0.01) Then
                    sumOfX += X(p)
                    zsum += 1
                End If
            Next
            '插值的峰值和谷值要修正一下，可能的最大值
            If zsum <> 0 Then
                Xout(i) = sumOfX / zsum
            ElseIf i = 0 Then
                '如果是第一个
                Xout(i) = 0
            Else
                '前插值
                Xout(i) = Xout(i - 1)
            End If
        Next


    End Sub
    ''' <summary>
    ''' 计算轮径－脱轨比加速度曲线
    ''' </summary>
    ''' <param name="cxjsd"></param>
    ''' <param name="lj"></param>
    ''' <param name="glj01ti035"></param>
    ''' <param name="lj04g"></param>
    ''' <param name="maxlj"></param>
    ''' <param name="maxcxjsd"></param>
    ''' <remarks></remarks>
    Private Sub Getlj(ByVal cxjsd() As Double, ByVal lj() As Double, ByRef glj01ti035 As Double, ByRef lj04g As Double, ByRef maxlj As Double, ByRef maxcxjsd As Double)
        Dim jsds As Integer
        jsds = cxjsd.Length
        Dim x(jsds - 1, 3) As Double
        Dim resultsCoeff(3) As Double, Coeff As Double
        Dim outNiHeXS As NiHe
        Dim a, jx, jy As Double
        Dim i As Integer

        ' The arrays are passed ByVal but still shared, so the caller's cxjsd and lj are
        ' overwritten with their absolute values.
        For i = 0 To jsds - 1
            '取绝对值
            cxjsd(i) = Math.Abs(cxjsd(i))
            lj(i) = Math.Abs(lj(i))
            x(i, 0) = 1
            x(i, 1) = cxjsd(i)
            x(i, 2) = cxjsd(i) ^ 2
            x(i, 3) = cxjsd(i) ^ 3
        Next
        maxlj = ArrayOperation.GetMax(lj)

        ' maxcxjsd is the largest absolute acceleration divided by 10.
        maxcxjsd = ArrayOperation.GetMax(cxjsd) / 10

        Try
            CurveFit.GeneralLeastSquaresFit(x, lj, BestFitAlgorithm.Svd, resultsCoeff, Coeff)
            outNiHeXS.a0 = resultsCoeff(0)
            outNiHeXS.a1 = resultsCoeff(1)
            outNiHeXS.a2 = resultsCoeff(2)
            outNiHeXS.a3 = resultsCoeff(3)
        Catch ex As Exception
            outNiHeXS.a0 = 0
            outNiHeXS.a1 = 0
            outNiHeXS.a2 = 0
            outNiHeXS.a3 = 0
        End Try
        a = 1 '横冲及轮径对应的加速度绝对值
        ' The fitted cubic c0 + c1·a + c2·a² + c3·a³ is evaluated at a = 1, 3.5 and 4.
        jx = resultsCoeff(0) + resultsCoeff(1) * a + resultsCoeff(2) * a ^ 2 + resultsCoeff(3) * a ^ 3

        a = 3.5 '横冲及轮径对应的加速度绝对值
        jy = resultsCoeff(0) + resultsCoeff(1) * a + resultsCoeff(2) * a ^ 2 + resultsCoeff(3) * a ^ 3

        ' The rise of the fit from a = 1 to a = 3.5, divided by that span of 2.5 and scaled by
        ' 9.81; coefficients 0, 1, 0, 0 give (3.5 − 1)·9.81/2.5 = 9.81.
        glj01ti035 = (jy - jx) * 9.81 / 2.5
        a = 4 '横冲及轮径对应的加速度绝对值
        ' With coefficients 0, 1, 0, 0, lj04g is 4.
        lj04g = resultsCoeff(0) + resultsCoeff(1) * a + resultsCoeff(2) * a ^ 2 + resultsCoeff(3) * a ^ 3
    End Sub

    ''' <summary>
    ''' 计算轮重减载系数
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetCqj(ByVal cxjsd() As Double, ByVal cqj() As Double, ByRef gcqj As Double, ByRef gcqj02g As Double, ByRef gcqj03g As Double)

        Dim jsds As Integer
        jsds = cxjsd.Length
        Dim x(jsds - 1, 3) As Double
        Dim resultsCoeff(3) As Double, Coeff As Double
        Dim outNiHeXS As NiHe
        Dim jy, a As Double
        Dim i As Integer

        ' As in Getlj, the caller's cxjsd and cqj arrays are replaced by their absolute values.
        For i = 0 To jsds - 1
            '取绝对值
            cxjsd(i) = Math.Abs(cxjsd(i))
            cqj(i) = Math.Abs(cqj(i))
            x(i, 0) = 1
            x(i, 1) = cxjsd(i)
            x(i, 2) = cxjsd(i) ^ 2
            x(i, 3) = cxjsd(i) ^ 3
        Next


        Try
            CurveFit.GeneralLeastSquaresFit(x, cqj, BestFitAlgorithm.Svd, resultsCoeff, Coeff)
            outNiHeXS.a0 = resultsCoeff(0)
            outNiHeXS.a1 = resultsCoeff(1)
            outNiHeXS.a2 = resultsCoeff(2)
            outNiHeXS.a3 = resultsCoeff(3)
        Catch ex As Exception
            outNiHeXS.a0 = 0
            outNiHeXS.a1 = 0
            outNiHeXS.a2 = 0
            outNiHeXS.a3 = 0
        End Try
        '最大车轮垂向加速度
        jy = ArrayOperation.GetMax(cxjsd)
        a = 2 '鞍型减载对应的加速度绝对值
        ' The value is the slope of the fitted cubic, c1 + 2·c2·a + 3·c3·a², at a = 2;
        ' coefficients 0, 0, 1, 0 give 4.
        gcqj02g = resultsCoeff(1) + 2 * resultsCoeff(2) * a + 3 * resultsCoeff(3) * a ^ 2
        ' gcqj is ten times the slope at 2, while gcqj02g keeps the unscaled slope.
        gcqj = gcqj02g * 10

        a = 3 '最大车轮垂向加速度绝对值
        ' Slope at a = 3, then ×10; coefficients 0, 0, 1, 0 give 6, stored as 60.
        gcqj03g = resultsCoeff(1) + 2 * resultsCoeff(2) * a + 3 * resultsCoeff(3) * a ^ 2
        gcqj03g = gcqj03g * 10

    End Sub
    ''' <summary>
    ''' 获取单轴罐车的自振系数和车车体舒适度
    ''' </summary>
    ''' <param name="cs">车速</param>
    ''' <param name="hbjsd">横摆加速度</param>
    ''' <param name="cxjsd">车体垂向加速度</param>
    ''' <param name="An">自振系数,拟合曲线过零点的车速值。</param>
    ''' <param name="U">最大车体垂向加速度的舒适度</param>
    ''' <param name="U02G">垂向加速度为0.2G时对应的车体舒适度</param>
    ''' <param name="U015G">垂向加速度为0.15G时对应的车体舒适度</param>
    ''' <remarks></remarks>
    Private Sub GetAnUiso(ByRef cs() As Double, ByRef hbjsd() As Double, ByRef cxjsd() As Double, ByRef An As Double, ByRef U As Double, ByRef U02G As Double, ByRef U015G As Double)
        Dim Zyts() As Double = New Double() {}, b, jy, m As Double
        Dim cxjsds() As Double, Hbjsds() As Double = New Double() {}
        Dim js, i, jsds, c As Integer
        Dim x(,) As Double
        Dim resultsCoeff() As Double, Coeff As Double
        Dim outNiHeXS As NiHe
        Dim cssds() As Double = New Double() {}
        Dim firstCsdy01() As Double
        Dim csds2() As Double = New Double() {}

        ' m scales every Zyts value below.
        m = My.Settings.AutoZhouJu '轴距

        '以车速为10km为起始值
        jsds = cs.Length

        js = 0
        For i = 0 To jsds - 1
            ' js becomes the first index whose speed is at least 10.
            If cs(i) >= 10 Then
                js = i
                Exit For
            End If
        Next

        jy = 0
        ' Averages up to 20 samples starting at the first speed at or above 10 km/h. If no speed
        ' reaches 10, js stays 0.
        For i = js To Math.Min(js + 19, jsds - 1)
            '后2秒平均占空比
            jy += Math.Abs(cs(i) / 3.6 / (hbjsd(i) * Math.PI / 180))
        Next

        ' The divisor is the count of summed samples; js = 5 and jsds = 12 sum i = 5..11 and
        ' divide by 7.
        jy /= Math.Min(js + 19, jsds - 1) - js + 1

        ' The arrays hold one entry per sample from js to the end, jsds − js in total.
        ReDim Zyts(jsds - js - 1)
        ReDim cssds(jsds - js - 1)
        ReDim Hbjsds(jsds - js - 1)
        ReDim csds2(jsds - js - 1)
        ReDim cxjsds(jsds - js - 1)
        '求出自振频率数据
        c = 0
        For i = js To jsds - 1
            ' Each ratio is |cs/3.6| over hbjsd scaled by π/180, the same quantity whose first 20
            ' values were averaged into jy.
            cssds(c) = Math.Abs(cs(i) / 3.6 / (hbjsd(i) * Math.PI / 180))
            cxjsds(c) = Math.Abs(cxjsd(i))
            csds2(c) = cs(i) ^ 2
            Hbjsds(c) = cssds(c) / jy
            ' Zyts is proportional to 1/jy − 1/cssds, so a sample whose ratio equals the average
            ' maps to 0.
            Zyts(c) = 360 * m / (2 * Math.PI) * (1 / jy - 1 / cssds(c))
            c += 1
        Next

        '构造曲线拟合矩阵
        ReDim x(c - 1, 3)
        ' The fit regresses Zyts on the absolute vertical acceleration with the columns 1, a, a²,
        ' a³.
        ReDim resultsCoeff(3)
        '三次最小二乘拟合
        For i = 0 To c - 1
            x(i, 0) = 1
            x(i, 1) = cxjsds(i)
            x(i, 2) = cxjsds(i) ^ 2
            x(i, 3) = cxjsds(i) ^ 3
        Next
        Try
            CurveFit.GeneralLeastSquaresFit(x, Zyts, BestFitAlgorithm.Svd, resultsCoeff, Coeff)
            outNiHeXS.a0 = resultsCoeff(0)
            outNiHeXS.a1 = resultsCoeff(1)
            outNiHeXS.a2 = resultsCoeff(2)
            outNiHeXS.a3 = resultsCoeff(3)
        Catch ex As Exception
            outNiHeXS.a0 = 0
            outNiHeXS.a1 = 0
            outNiHeXS.a2 = 0
            outNiHeXS.a3 = 0
        End Try
        ReDim cxjsds(1000)
        ReDim Zyts(1000)
        ReDim firstCsdy01(-1)
        '模拟数据,并获取零点
        For i = 0 To 999
            ' Samples the fitted cubic at 0, 0.01, …, 9.99.
            cxjsds(i) = i * 0.01
            Zyts(i) = resultsCoeff(0) + resultsCoeff(1) * cxjsds(i) + resultsCoeff(2) * cxjsds(i) ^ 2 + resultsCoeff(3) * cxjsds(i) ^ 3
        Next
        '获取导数
        WeiFen(cxjsds, Zyts, firstCsdy01)
        ' Element 50 is the value at abscissa 0.5; the search finds the first later point whose
        ' product with it is ≤ 0, meaning a sign change or a zero.
        jy = firstCsdy01(50)
        c = 0
        For i = 1 To firstCsdy01.GetLength(0) - 1
            If cxjsds(i) > 0.5 Then
                If jy * firstCsdy01(i) <= 0 Then
                    c = i
                    Exit For
                End If
            End If
        Next
        ' With no sign change, An defaults to 10; otherwise it is the abscissa, for example i =
        ' 173 gives 1.73.
        If c = 0 Then
            An = 10
        Else
            An = Math.Abs(cxjsds(c))
        End If

        b = 2
        ' U02G is the slope of the fitted cubic at b = 2, and U is ten times that.
        U02G = resultsCoeff(1) + 2 * resultsCoeff(2) * b + 3 * resultsCoeff(3) * b ^ 2
        U = U02G * 10

        b = 1.5
        ' The same slope at b = 1.5, already multiplied by 10.
        U015G = (resultsCoeff(1) + 2 * resultsCoeff(2) * b + 3 * resultsCoeff(3) * b ^ 2) * 10

    End Sub

End Module
