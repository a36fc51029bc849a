' Turns one test point's recorded channels into result tables on several forms. Each calculateN
' routine loads the test's data matrix with GetData and copies its rows into channel arrays. It
' then derives figures either from paired fits (CalNiHe and its variants, whose two results C and
' K are also saved into my5XS) or from extremes and zero crossings. It writes each figure as text
' into its form's DataGridView1, with the test index as the column and each quantity as a row.
' Except in calculate11, a routine then checks its form's LEDs and, if all are lit, fills summary
' columns from values already in the grid. Option Compare Text makes string comparisons in this
' file case-insensitive.
Option Compare Text

Imports NationalInstruments.Analysis.Math
Imports NationalInstruments.Analysis.Math.ArrayOperation
Imports NationalInstruments.Analysis.Math.Statistics
Partial Module dataAnalysis


    ''' <summary>
    ''' 计算冲击脉冲波形
    ''' </summary>
    ''' <param name="test_index">测试点序号</param>
    Public Sub calculate8(ByVal test_index As Integer)
        ' dat starts empty and is filled by GetData; each row is one channel, and CopyRow takes
        ' rows 0 to 4 as the five channels below.
        Dim dat(-1, -1) As Double
        dataAnalysis.GetData(test_index, dat)
        Dim a0 As Double
        Dim a1 As Double

        Dim C As New NiHe
        Dim K As New NiHe
        Dim x() As Double = CopyRow(dat, 0)
        Dim y() As Double = CopyRow(dat, 1)
        Dim a2() As Double = CopyRow(dat, 2)
        Dim c1() As Double = CopyRow(dat, 3)
        Dim c2() As Double = CopyRow(dat, 4)
        ' Average of channel 0, held as a Single and shown with no decimals.
        Dim meanX As Single = Sum1D(x) / x.GetLength(0)
        Dim a, b As Integer
        Dim listc() As Double
        Dim temp1, temp2, temp3, temp4, temp5, temp6, temp7 As Double
        Dim c7, c8 As Integer

        Frm8.TextBox1.Text = meanX.ToString("0")
        '冲撞角速度JX
        CalNiHe(y, a2, C, K, 0.9, False)
        ' Mean of the two fits' a1 coefficients; for example C.a1 = 2.4 and K.a1 = -2.0 give 0.2,
        ' shown in row 0 as "0.20".
        a0 = (C.a1 + K.a1) / 2
        my5XS(test_index, 0, 0) = C
        my5XS(test_index, 0, 1) = K
        temp1 = Math.Abs(C.a0) + Math.Abs(K.a0)
        ' A zero a1 makes this ratio Infinity or NaN in Double arithmetic, which is printed as
        ' text rather than raising an error.
        temp2 = Math.Abs(C.a0 / C.a1) + Math.Abs(K.a0 / K.a1)
        Frm8.DataGridView1.Item(test_index, 0).Value = Math.Abs(a0).ToString("0.00")
        Frm8.DataGridView1.Item(test_index, 2).Value = temp1.ToString("0.00")
        Frm8.DataGridView1.Item(test_index, 3).Value = temp2.ToString("0.00")
        '冲撞角速度JU
        CalNiHe(y, a2, C, K, 0.2, True)
        a1 = (C.a1 + K.a1) / 2
        Frm8.DataGridView1.Item(test_index, 1).Value = Math.Abs(a1).ToString("0.00")
        'N向加速度造成的前后向角速度
        CalNiHe(y, c2, C, K, 0.8, False)
        my5XS(test_index, 1, 0) = C
        my5XS(test_index, 1, 1) = K
        a0 = (C.a1 + K.a1) / 2
        ' a becomes the earlier of the indices of y's minimum and maximum, and c7 does the same
        ' for c2.
        b = GetIndexOfMin(y)
        a = GetIndexOfMax(y)
        If a > b Then
            a = b
        End If
        c8 = GetIndexOfMin(c2)
        c7 = GetIndexOfMax(c2)
        If c7 > c8 Then
            c7 = c8
        End If
        Frm8.DataGridView1.Item(test_index, 4).Value = a0.ToString("0.00")
        ' The gap in samples between the first extremes of c2 and y, times the step from
        ' Numericdt. The step is rounded to two decimals through its string form. For example, a =
        ' 120, c7 = 150 and a step of 0.01 give 0.3. A negative value means c2 peaks first. This
        ' cell gets a Double, not formatted text.
        Frm8.DataGridView1.Item(test_index, 5).Value = (c7 - a) * CDbl(Frm8.Numericdt.Value.ToString("0.00"))
        'M向加速度造成的横向角速度
        CalNiHe(a2, c2, C, K, 0.7, False)
        my5XS(test_index, 2, 0) = C
        my5XS(test_index, 2, 1) = K
        ' Row 6 keeps only the summed |a0/a1| ratios of the a2 against c2 fit.
        a0 = Math.Abs(C.a0 / C.a1) + Math.Abs(K.a0 / K.a1)
        Frm8.DataGridView1.Item(test_index, 6).Value = a0.ToString("0.00")
        '角加速度
        CalNiHe1(y, c1, C, K, 0.8, False)
        a0 = (C.a1 + K.a1) / 2
        a0 = Math.Abs(a0)
        Frm8.DataGridView1.Item(test_index, 7).Value = a0.ToString("0.00")
        '增量延时
        CalNiHeYRange1(y, c1, C, K, -1, 1, False)
        temp1 = CalMinK(C, -0.1, 0.1)
        a1 = CalMinK(K, -0.1, 0.1)
        If a1 > temp1 Then
            a1 = temp1
        End If
        Frm8.DataGridView1.Item(test_index, 8).Value = a1.ToString("0.00")
        '角加速度对X轴的平均值
        CalNiHeYRange1(y, c1, C, K, 0.5, 1.5, True)
        temp2 = (C.a1 + K.a1) / 2
        temp2 = Math.Abs(temp2)
        Frm8.DataGridView1.Item(test_index, 9).Value = temp2.ToString("0.00")
        '角加速度造成的N向加速度
        CalNiHe(y, c1, C, K, 0.7, False)
        my5XS(test_index, 3, 0) = C
        my5XS(test_index, 3, 1) = K
        temp3 = Math.Abs(C.a0) + Math.Abs(K.a0)
        temp4 = Math.Abs(C.a0 / C.a1) + Math.Abs(K.a0 / K.a1)
        Frm8.DataGridView1.Item(test_index, 10).Value = temp3.ToString("0.00")
        Frm8.DataGridView1.Item(test_index, 11).Value = temp4.ToString("0.00")
        '角加速度对M轴的平均值
        CalNiHe(c1, y, C, K, 0.7, False)
        temp4 = Get8Mianji(C, -1, 1)
        temp5 = Get8Mianji(K, -1, 1)
        temp5 = (temp4 + temp5) / 2
        temp5 = Math.Abs(temp5)
        Frm8.DataGridView1.Item(test_index, 12).Value = temp5.ToString("0.00")
        '合加速度===========
        '两图的合成
        CalNiHe(c1, a2, C, K, 0.7, False)
        my5XS(test_index, 4, 0) = C
        my5XS(test_index, 4, 1) = K
        temp1 = (Math.Abs(C.a0) + Math.Abs(K.a0)) / 2
        temp2 = Math.Abs(C.a0 + C.a1 + C.a2 + C.a3)
        temp2 += Math.Abs(K.a0 + K.a1 + K.a2 + K.a3)
        temp2 /= 2
        temp3 = Math.Abs(C.a0 / C.a1) + Math.Abs(K.a0 / K.a1)
        temp3 /= 2
        '基线
        CalNiHe(c1, a2, C, K, 0.1, False)
        temp4 = Math.Abs((C.a1 + K.a1) / 2)
        '最大振幅
        temp5 = Get8e(c1, a2)
        '衰减率
        CalNiHe(c1, a2, C, K, 0.7, False)
        temp6 = Math.Abs(C.a0) + Math.Abs(K.a0)
        temp7 = Math.Abs(C.a0 / C.a1) + Math.Abs(K.a0 / K.a1)
        Frm8.DataGridView1.Item(test_index, 13).Value = temp1.ToString("0.00")
        Frm8.DataGridView1.Item(test_index, 14).Value = temp2.ToString("0.00")
        Frm8.DataGridView1.Item(test_index, 15).Value = temp3.ToString("0.00")
        Frm8.DataGridView1.Item(test_index, 16).Value = temp4.ToString("0.00")
        Frm8.DataGridView1.Item(test_index, 17).Value = temp5.ToString("0.00")
        Frm8.DataGridView1.Item(test_index, 18).Value = temp6.ToString("0.00")
        Frm8.DataGridView1.Item(test_index, 19).Value = temp7.ToString("0.00")

        ' VB's And evaluates all four LEDs. For each grid row it reads columns 1 to 4 with Val,
        ' which takes the leading number and gives 0 for blank or non-numeric text. It then writes
        ' their min, max and mean to columns 5, 6 and 7. For example, 1.20, 1.50, 1.10 and 1.40
        ' give 1.10, 1.50 and 1.30.
        If Frm8.Led1.Value And Frm8.Led2.Value And Frm8.Led3.Value And Frm8.Led4.Value Then
            Dim R As Integer = Frm8.DataGridView1.Rows.Count
            Dim sum As Double = 0
            For i As Integer = 0 To R - 1
                Dim lb(3) As Double
                lb(0) = Val(Frm8.DataGridView1.Item(1, i).Value)
                lb(1) = Val(Frm8.DataGridView1.Item(2, i).Value)
                lb(2) = Val(Frm8.DataGridView1.Item(3, i).Value)
                lb(3) = Val(Frm8.DataGridView1.Item(4, i).Value)
                listc = lb
                Dim max As Double = GetMax(listc)
                Dim min As Double = GetMin(listc)
                Dim m As Double = Mean(listc)
                Frm8.DataGridView1.Item(5, i).Value = min.ToString("0.00")
                Frm8.DataGridView1.Item(6, i).Value = max.ToString("0.00")
                Frm8.DataGridView1.Item(7, i).Value = m.ToString("0.00")
            Next
        End If

    End Sub

    ''' <summary>
    ''' Runs five CalNiHe1 fits at 0.5. Each fills three consecutive rows: the summed |a0|, the
    ''' summed |a0/a1|, and the signed mean of a1, so rows 0 to 14 come in groups of three.
    ''' </summary>
    Public Sub calculate16(ByVal test_index As Integer)
        Dim dat(-1, -1) As Double
        dataAnalysis.GetData(test_index, dat)
        Dim C As New NiHe
        Dim K As New NiHe
        Dim x() As Double = CopyRow(dat, 0)
        Dim y() As Double = CopyRow(dat, 1)
        Dim a2() As Double = CopyRow(dat, 2)
        Dim c1() As Double = CopyRow(dat, 3)
        Dim c2() As Double = CopyRow(dat, 4)
        Dim meanX As Single = Sum1D(x) / x.GetLength(0)
        Dim listc() As Double
        Dim temp1, temp2, temp3 As Double

        Frm16.TextBox1.Text = meanX.ToString("0")
        '冲撞角速度JX
        CalNiHe1(y, a2, C, K, 0.5, False)
        my5XS(test_index, 0, 0) = C
        my5XS(test_index, 0, 1) = K
        temp1 = Math.Abs(C.a0) + Math.Abs(K.a0)
        temp2 = Math.Abs(C.a0 / C.a1) + Math.Abs(K.a0 / K.a1)
        temp3 = (C.a1 + K.a1) / 2
        Frm16.DataGridView1.Item(test_index, 0).Value = Math.Abs(temp1).ToString("0.00")
        Frm16.DataGridView1.Item(test_index, 1).Value = temp2.ToString("0.00")
        Frm16.DataGridView1.Item(test_index, 2).Value = temp3.ToString("0.00")
        '冲撞角速度JU
        CalNiHe1(y, c2, C, K, 0.5, False)
        my5XS(test_index, 1, 0) = C
        my5XS(test_index, 1, 1) = K
        temp1 = Math.Abs(C.a0) + Math.Abs(K.a0)
        temp2 = Math.Abs(C.a0 / C.a1) + Math.Abs(K.a0 / K.a1)
        temp3 = (C.a1 + K.a1) / 2
        Frm16.DataGridView1.Item(test_index, 3).Value = Math.Abs(temp1).ToString("0.00")
        Frm16.DataGridView1.Item(test_index, 4).Value = temp2.ToString("0.00")
        Frm16.DataGridView1.Item(test_index, 5).Value = temp3.ToString("0.00")
        '角速度JV
        CalNiHe1(y, c1, C, K, 0.5, False)
        ' The JV fit goes to slot 3 and the I1 fit below to slot 2, so within my5XS the slot
        ' number, not the call order, identifies each fit.
        my5XS(test_index, 3, 0) = C
        my5XS(test_index, 3, 1) = K
        temp1 = Math.Abs(C.a0) + Math.Abs(K.a0)
        temp2 = Math.Abs(C.a0 / C.a1) + Math.Abs(K.a0 / K.a1)
        temp3 = (C.a1 + K.a1) / 2
        Frm16.DataGridView1.Item(test_index, 6).Value = Math.Abs(temp1).ToString("0.00")
        Frm16.DataGridView1.Item(test_index, 7).Value = temp2.ToString("0.00")
        Frm16.DataGridView1.Item(test_index, 8).Value = temp3.ToString("0.00")
        'M向角加速度 I1
        CalNiHe1(a2, c2, C, K, 0.5, False)
        my5XS(test_index, 2, 0) = C
        my5XS(test_index, 2, 1) = K
        temp1 = Math.Abs(C.a0) + Math.Abs(K.a0)
        temp2 = Math.Abs(C.a0 / C.a1) + Math.Abs(K.a0 / K.a1)
        temp3 = (C.a1 + K.a1) / 2
        Frm16.DataGridView1.Item(test_index, 9).Value = Math.Abs(temp1).ToString("0.00")
        Frm16.DataGridView1.Item(test_index, 10).Value = temp2.ToString("0.00")
        Frm16.DataGridView1.Item(test_index, 11).Value = temp3.ToString("0.00")
        'N向角加速度
        CalNiHe1(c1, a2, C, K, 0.5, False)
        my5XS(test_index, 4, 0) = C
        my5XS(test_index, 4, 1) = K
        temp1 = Math.Abs(C.a0) + Math.Abs(K.a0)
        temp2 = Math.Abs(C.a0 / C.a1) + Math.Abs(K.a0 / K.a1)
        temp3 = (C.a1 + K.a1) / 2
        Frm16.DataGridView1.Item(test_index, 12).Value = Math.Abs(temp1).ToString("0.00")
        Frm16.DataGridView1.Item(test_index, 13).Value = temp2.ToString("0.00")
        Frm16.DataGridView1.Item(test_index, 14).Value = temp3.ToString("0.00")

        ' When all three LEDs are lit, each row's columns 1 to 3, read through Val, are averaged
        ' into column 4.
        If Frm16.Led1.Value And Frm16.Led2.Value And Frm16.Led3.Value Then
            Dim R As Integer = Frm16.DataGridView1.Rows.Count
            Dim sum As Double = 0
            For i As Integer = 0 To R - 1
                Dim lb(2) As Double
                lb(0) = Val(Frm16.DataGridView1.Item(1, i).Value)
                lb(1) = Val(Frm16.DataGridView1.Item(2, i).Value)
                lb(2) = Val(Frm16.DataGridView1.Item(3, i).Value)
                listc = lb
                Dim m As Double = Mean(listc)
                Frm16.DataGridView1.Item(4, i).Value = m.ToString("0.00")
            Next
        End If
    End Sub
    ''' <summary>
    ''' 计算主动响应
    ''' </summary>
    ''' <param name="test_index">测试点序号</param>
    Public Sub calculate9(ByVal test_index As Integer)
        Dim dat(-1, -1) As Double
        dataAnalysis.GetData(test_index, dat)
        ' C is the sample count, and x(0) below needs at least one sample.
        Dim C As Integer = dat.GetLength(1)
        Dim x() As Double = CopyRow(dat, 0)
        Dim y() As Double = CopyRow(dat, 1)
        Dim z, z1, zxf, T, zf, a6 As Double

        z = GetMax(x)
        z1 = Math.Abs(GetMin(x))

        ' z is the largest x and z1 the magnitude of the smallest. zxf is their difference and T
        ' is the peak-to-peak span over 360. For example, a max of 100 and a min of -80 give zxf
        ' 20 and T 0.5.
        zxf = Math.Abs(z - z1)
        T = (z + z1) / 360

        Dim pcz, axf, zd, zff As Double
        axf = 0
        zff = 0
        zd = 0
        zf = x(0)
        ' A sign change between neighbours marks a zero crossing of x, where y is sampled at the
        ' later point. A sample of exactly zero makes both products zero, so that crossing is not
        ' counted. zff and zd start at 0, so they stay at or above and at or below zero, and with
        ' no crossings pcz is 0.
        For i = 1 To C - 1
            a6 = x(i)
            If zf * a6 < 0 Then
                If y(i) > zff Then
                    zff = y(i)
                End If
                If y(i) < zd Then
                    zd = y(i)
                End If
            End If
            zf = a6
        Next
        pcz = (zff + Math.Abs(zd)) / 2
        ' pcz averages the magnitudes of the two extremes, and axf scales it by 200 over the
        ' AutoFXP setting. For example, zff = 3 and zd = -5 give pcz 4, and with AutoFXP 50, axf
        ' is 16.
        axf = pcz * 200 / CDbl(My.Settings.AutoFXP)
        Frm9.DataGridView1.Item(test_index, 0).Value = pcz.ToString("0.00")
        Frm9.DataGridView1.Item(test_index, 1).Value = axf.ToString("0.00")
        Frm9.DataGridView1.Item(test_index, 2).Value = z1.ToString("0.00")
        Frm9.DataGridView1.Item(test_index, 3).Value = z.ToString("0.00")
        Frm9.DataGridView1.Item(test_index, 4).Value = zxf.ToString("0.00")
        Frm9.DataGridView1.Item(test_index, 5).Value = T.ToString("0.0")


        ' When all three LEDs are lit, each row's columns 1 to 3 are averaged into column 4, with
        ' Val reading blanks as 0.
        If Frm9.Led1.Value And Frm9.Led2.Value And Frm9.Led3.Value Then
            Dim R As Integer = Frm9.DataGridView1.Rows.Count
            Dim b() As Double
            Dim a As Double
            Dim sum As Double = 0
            For i = 0 To R - 1
                Dim lb(2) As Double
                lb(0) = Val(Frm9.DataGridView1.Item(1, i).Value)
                lb(1) = Val(Frm9.DataGridView1.Item(2, i).Value)
                lb(2) = Val(Frm9.DataGridView1.Item(3, i).Value)
                b = lb
                a = Mean(b)
                Frm9.DataGridView1.Item(4, i).Value = a.ToString("0.00")
            Next
        End If

    End Sub

    Public Sub calculate10(ByVal test_index As Integer)
        Dim dat(-1, -1) As Double
        dataAnalysis.GetData(test_index, dat)
        Dim C As Integer = dat.GetLength(1)
        Dim x() As Double = CopyRow(dat, 0)
        Dim y() As Double = CopyRow(dat, 1)
        Dim z, z1, zxf, T, zf, a6 As Double
        Dim i As Integer

        z = GetMax(x)
        z1 = Math.Abs(GetMin(x))

        ' Same extremes and crossing scan as calculate9, but zxf keeps its sign, and only rows 0
        ' and 1 are written to Frm10.
        zxf = z - z1
        T = (z + z1) / 360

        Dim pcz, axf, zd, zff As Double
        axf = 0
        zff = 0
        zd = 0
        zf = x(0)
        For i = 1 To C - 1
            a6 = x(i)
            If zf * a6 < 0 Then
                If y(i) > zff Then
                    zff = y(i)
                End If
                If y(i) < zd Then
                    zd = y(i)
                End If
            End If
            zf = a6
        Next
        pcz = (zff + Math.Abs(zd)) / 2
        axf = pcz * 200 / CDbl(My.Settings.AutoFXP)
        Frm10.DataGridView1.Item(test_index, 0).Value = pcz.ToString("0.00")
        Frm10.DataGridView1.Item(test_index, 1).Value = axf.ToString("0.00")


        If Frm10.Led1.Value And Frm10.Led2.Value And Frm10.Led3.Value Then
            Dim R As Integer = Frm10.DataGridView1.Rows.Count
            Dim b() As Double
            Dim a As Double
            Dim sum As Double = 0
            For i = 0 To R - 1
                Dim lb(2) As Double
                lb(0) = Val(Frm10.DataGridView1.Item(1, i).Value)
                lb(1) = Val(Frm10.DataGridView1.Item(2, i).Value)
                lb(2) = Val(Frm10.DataGridView1.Item(3, i).Value)
                b = lb
                a = Mean(b)
                Frm10.DataGridView1.Item(4, i).Value = a.ToString("0.00")
            Next
        End If
    End Sub
    ''' <summary>
    ''' 计算刹车
    ''' </summary>
    ''' <param name="test_index">测试点序号</param>
    Public Sub calculate11(ByVal test_index As Integer)
        Dim dat(-1, -1) As Double
        dataAnalysis.GetData(test_index, dat)
        ' Window length for the first and tail maxima of wc.
        Const n As Integer = 100
        Dim C As Integer = dat.GetLength(1)
        Dim wc() As Double = CopyRow(dat, 0)
        Dim av() As Double = CopyRow(dat, 1)
        Dim F1 As Double
        Dim x() As Double = CopyRow(dat, 2)
        Dim ddv() As Double = CopyRow(dat, 3)
        Dim ddw1() As Double = CopyRow(dat, 4)
        Dim w() As Double = CopyRow(dat, 5)
        Dim TAW2 As Double
        Dim FS As Integer
        Dim T As Double
        Dim WTmin As Double = GetMin(wc)
        Dim TminT As Integer = GetIndexOfMin(wc)
        Dim am1(n - 1) As Double
        Dim am2(n - 1) As Double
        FS = CInt(1 / fenxi_dt)
        Array.Copy(wc, 0, am1, 0, n)
        ' The tail window starts at C - 101, so it ends at C - 2 and leaves out the last sample.
        ' For example, with 1000 samples it covers 899 to 998. Fewer than 101 samples make
        ' Array.Copy throw.
        Array.Copy(wc, C - n - 1, am2, 0, n)
        F1 = GetMax(am1)
        TAW2 = GetMax(am2)
        ' Total record length, using the module's fenxi_dt rather than the form's Numericdt used
        ' in calculate8; for example, 2000 samples at 0.005 give 10.
        T = C * fenxi_dt
        Dim wzmax As Double = GetMax(x)
        Dim avmax As Double = GetMax(av)
        Dim ddwxmax As Double = GetMax(ddv)
        Dim ddwymax As Double = GetMax(w)
        Dim ddy1max As Double = GetMax(ddw1)

        ' Rows 0 to 8 take the figures in order, with rows 5 and 8 at one decimal; unlike the
        ' other routines, no LED summary follows.
        Frm11.DataGridView1.Item(test_index, 0).Value = F1.ToString("0.00")
        Frm11.DataGridView1.Item(test_index, 1).Value = WTmin.ToString("0.00")
        Frm11.DataGridView1.Item(test_index, 2).Value = TAW2.ToString("0.00")
        Frm11.DataGridView1.Item(test_index, 3).Value = T.ToString("0.00")
        Frm11.DataGridView1.Item(test_index, 4).Value = wzmax.ToString("0.00")
        Frm11.DataGridView1.Item(test_index, 5).Value = avmax.ToString("0.0")
        Frm11.DataGridView1.Item(test_index, 6).Value = ddwxmax.ToString("0.00")
        Frm11.DataGridView1.Item(test_index, 7).Value = ddwymax.ToString("0.00")
        Frm11.DataGridView1.Item(test_index, 8).Value = ddy1max.ToString("0.0")

    End Sub

End Module
