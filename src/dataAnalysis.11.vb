' Turns sampled arrays into fitted values, and adds small helpers for differencing, fitting,
' paired sorting, byte conversion and dates. GetAnU reads settings from Frm6 and the Lab6_Vfrom
' and Lab6_Afrom values. It builds normalized pairs and averages them through AvgAyX or AvgAyX2.
' It then fits a cubic through the origin with the Measurement Studio least-squares routine,
' samples it on a 0.01 grid and differences it with WeiFen. It takes An from the first slope sign
' change past Lab6_Afrom and U from the curve at X = 2. GetK separately averages |F/any| over the
' samples where |any| is near 2.
Imports NationalInstruments
Imports System
Imports System.Windows.Forms


Partial Module dataAnalysis
    ''' <summary>
    ''' Frm6.NumericUpDown1 supplies meiP0, and Frm6.ComboBox2 picks the reference value U1.
    ''' </summary>
    Private Sub GetAnU(ByRef v() As Double, ByRef r() As Double, ByRef any() As Double, ByRef An As Double, ByRef U As Double)
        Dim i, j2 As Long
        Dim Ax() As Double = {}
        Dim Ay() As Double = {}
        Dim K As Double = 0.1
        Dim AA(), AX2() As Double
        Dim VV() As Double
        Dim nl As Long = v.GetLength(0)
        Dim U1, meiP0, Vmeip0 As Double
        Dim meip As Integer
        meiP0 = Frm6.NumericUpDown1.Value
        ReDim VV(nl - 1), AA(nl - 1), AX2(nl - 1)

        Select Case Frm6.ComboBox2.SelectedIndex
            Case 0
                U1 = 15
            Case 1
                U1 = 15
            Case 2
                U1 = 20
            Case 3
                U1 = 30
            Case 4
                U1 = 40
            Case 5
                U1 = 50
            Case 6
                U1 = 60
        End Select

        ' Index 0 derives U1 from the data instead of the table: it averages up to 20 ratios
        ' starting at the first speed that reaches Lab6_Vfrom.
        If Frm6.ComboBox2.SelectedIndex = 0 Then
            meip = 0
            For i = 0 To nl - 1 Step 1
                If v(i) >= Lab6_Vfrom Then
                    meip = i
                    Exit For
                End If
            Next
            U1 = 0
            ' Averages up to 20 samples from meip. meip stays 0 if no speed reaches Lab6_Vfrom.
            For i = meip To Math.Min(meip + 19, nl - 1) Step 1
                U1 = U1 + Math.Abs(v(i) / 3.6 / (r(i) * Math.PI / 180))
            Next
            ' The divisor counts only the samples actually summed; with meip = 5 and nl = 12 it is
            ' Min(24, 11) - 5 + 1 = 7.
            U1 = U1 / (Math.Min(meip + 19, nl - 1) - meip + 1)
            ReDim VV(nl - meip - 1), AA(nl - meip - 1), AX2(nl - meip - 1)
            j2 = 0
            For i = meip To nl - 1 Step 1
                VV(j2) = Math.Abs(v(i) / 3.6 / (r(i) * Math.PI / 180))
                AA(j2) = Math.Abs(any(i))
                ' Each X value is scaled from the difference of reciprocals 1/U1 - 1/VV; a sample
                ' whose ratio equals U1 maps to 0.
                AX2(j2) = 360 * meiP0 / (2 * Math.PI) * (1 / U1 - 1 / VV(j2))
                j2 = j2 + 1
            Next
            ReDim Preserve AA(j2 - 1), AX2(j2 - 1)
            Call AvgAyX2(AA, AX2, Ax, Ay)
        Else
            For i = 0 To nl - 1 Step 1
                ' Speeds below 0.5 take U1, so after the division below their ratio is exactly 1.
                If v(i) < 0.5 Then
                    VV(i) = U1
                    AA(i) = Math.Abs(any(i))
                Else
                    VV(i) = Math.Abs(v(i) / 3.6 / (r(i) * Math.PI / 180))
                    ' A zero r would divide by zero. The first sample falls back to U1 and later
                    ' samples repeat the previous ratio, which is already divided by U1. The line
                    ' below then divides it by U1 a second time.
                    If r(i) = 0 And i = 0 Then
                        VV(i) = U1
                    ElseIf r(i) = 0 And i > 0 Then
                        VV(i) = VV(i - 1)
                    End If
                    AA(i) = Math.Abs(any(i))
                End If
                VV(i) = VV(i) / U1
            Next
            Call AvgAyX(AA, VV, Ax, Ay)
        End If

        ' Leading averaged points with |Ax| < 0.1 are dropped. If none reaches 0.1, nm stays 0 and
        ' every point is kept.
        Dim nm As Integer = 0
        For i = 0 To Ax.GetUpperBound(0) Step 1
            If Math.Abs(Ax(i)) >= 0.1 Then
                nm = i
                Exit For
            End If
        Next
        ' The columns are x, x² and x³ with no constant column, so the fitted curve passes through
        ' the origin.
        Dim Xd2(Ax.GetUpperBound(0) - nm, 2), yd2(Ax.GetUpperBound(0) - nm), fg(2) As Double
        For i = 0 To Ax.GetUpperBound(0) - nm Step 1
            Xd2(i, 0) = Ax(i + nm)
            Xd2(i, 1) = Ax(i + nm) ^ 2
            Xd2(i, 2) = Ax(i + nm) ^ 3
            yd2(i) = Ay(i + nm)
        Next
        ' U receives the routine's last output here, but it is overwritten at the end of the
        ' method.
        NationalInstruments.Analysis.Math.CurveFit.GeneralLeastSquaresFit(Xd2, yd2, Analysis.Math.BestFitAlgorithm.None, fg, U)
        ' The 1000 grid points run from 0 to 9.99 in steps of 0.01, so index n is X = n/100.
        Dim X(999), Y(999) As Double
        For i = 0 To 999
            X(i) = i * 0.01
            Y(i) = fg(0) * X(i) + fg(1) * X(i) ^ 2 + fg(2) * X(i) ^ 3
        Next
        Dim Out() As Double = {}
        Call WeiFen(X, Y, Out)
        Dim a_0, a_210 As Double
        Dim meip2 As Long = 0
        a_0 = 0 : a_210 = 0
        ' Reference slope at Lab6_Afrom: for 0.5 the index is Round(50) = 50.
        a_0 = Out(Math.Round(Lab6_Afrom / 0.01))

        For i = 1 To Out.GetLength(0) - 1 Step 1
            If X(i) > Lab6_Afrom Then
                ' A product of zero or less means the slope changed sign or reached zero relative
                ' to the reference.
                If (a_0 * Out(i) <= 0) Then
                    meip2 = i
                    Exit For
                End If
            End If
        Next
        ' With no sign change, An is 10, just past the top of the grid.
        If meip2 = 0 Then
            An = 10
        Else
            An = Math.Abs(X(meip2))
        End If
        ' Y(200) is the fitted value at X = 2.00; it is halved and made positive.
        U = Y(200) / 2
        U = Math.Abs(U)

    End Sub

    ''' <summary>
    ''' Only samples with |any| between 1.9 and 2.1 count. For example, any = 1.95 with F = 3.9 adds
    ''' 2. The loop stops one short of the last sample. If nothing qualifies, the result is 10.
    ''' </summary>
    Private Function GetK(ByRef F() As Double, ByRef V() As Double, ByRef r() As Double, ByRef any() As Double) As Double
        Dim num As Long = F.GetLength(0)
        Dim i As Long
        Dim ay(num - 1) As Double    'ay of 90km/h
        Dim AA() As Double = {}    'A from any
        Dim k1, aa0, k As Double
        k1 = 0.1
        For i = 0 To num - 1
            ay(i) = Math.Abs(any(i))
        Next
        Dim jtn, Sum, AV, tp As Double
        Sum = 0 : AV = 0 : jtn = 0
        Dim cp As Integer = 0
        aa0 = 0.1
        For i = 0 To ay.GetUpperBound(0) - 1
            tp = Math.Abs(Math.Abs(ay(i)) - 2)
            If tp <= aa0 Then
                cp = cp + 1
                Sum = Sum + Math.Abs(F(i) / ay(i))
            End If
        Next
        If Not cp = 0 Then
            AV = Sum / cp
            AV = Math.Abs(AV)
        Else
            AV = 10
        End If
        Return AV
    End Function
    ''' <summary>
    ''' Forward differences: Out(j) is the slope between consecutive points with distinct X. Equal-X
    ''' neighbours are skipped to avoid a zero divisor. With fewer than 3 points, Out stays a single
    ''' 0.
    ''' </summary>
    Public Sub WeiFen(ByRef X() As Double, ByRef Y() As Double, ByRef Out() As Double)
        Dim i, j As Long
        j = 0
        ReDim Out(0)
        If X.GetLength(0) < 3 Then Exit Sub
        For i = 1 To X.GetLength(0) - 1 Step 1
            If X(i) <> X(i - 1) Then
                If j > 0 Then ReDim Preserve Out(j)
                Out(j) = (Y(i) - Y(i - 1)) / (X(i) - X(i - 1))
                j = j + 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Least-squares line y = K·x + B; the residual is discarded.
    ''' </summary>
    Public Sub LineKB(ByRef x() As Double, ByRef y() As Double, ByRef K As Double, ByRef B As Double)
        Dim x2() As Double = {}
        Dim Res As Double
        NationalInstruments.Analysis.Math.CurveFit.LinearFit(x, y, NationalInstruments.Analysis.Math.FitMethod.LeastSquare, K, B, Res)
    End Sub
    ''' <summary>
    ''' Bubble sort over indices 0 to Ln, which sorts A and swaps B in step. Order False gives
    ''' ascending order and True gives descending order. Ln must be the last valid index of both
    ''' arrays.
    ''' </summary>
    Public Sub Sort2Array(ByVal Ln As Long, ByRef A() As Double, ByRef B() As Double, Optional ByVal order As Boolean = False)
        Dim Jiao, j As Long
        Dim TmpY As Double
        Dim up As Boolean
        For i = 0 To Ln Step 1
            For j = Ln To i + 1 Step -1
                If Not order Then
                    up = (A(j) < A(j - 1))
                Else
                    up = (A(j) > A(j - 1))
                End If
                If up Then
                    TmpY = A(j)
                    A(j) = A(j - 1)
                    A(j - 1) = TmpY
                    TmpY = B(j)
                    B(j) = B(j - 1)
                    B(j - 1) = TmpY
                End If
            Next
        Next
    End Sub

    '************** 任意字符串转换成纯字节流 ******************'
    '************** 该方法仅适用于 Windows XP以上版本 ***********'
    '********** 包括字符串中的大小写英文/数字/可视字符 *********'
    Public Function StringtoByteStream(ByVal para_1 As String, ByVal para_2 As Integer) As Byte()
        ' The output has a fixed length of para_2 and the unused tail stays 0. If the codes need
        ' more bytes than that, the exception is caught and the bytes written so far are returned.
        Dim result(para_2 - 1) As Byte
        Try
            Dim asc_num As Integer = 0
            Dim bytes_num As Integer = 0
            For asc_num = 0 To para_1.Length - 1 Step 1
                If Asc(para_1(asc_num)) < 128 And Asc(para_1(asc_num)) > 0 Then
                    result(bytes_num) = Asc(para_1(asc_num))
                    bytes_num += 1
                Else
                    ' Codes outside 1 to 127, including the negative Asc values of double-byte
                    ' characters, go out as two bytes of 65536 + code. For example, -20319 gives
                    ' 45217, which splits into 176 and 161.
                    result(bytes_num) = Int((65536 + Asc(para_1(asc_num))) / 256)
                    bytes_num += 1
                    result(bytes_num) = (65536 + Asc(para_1(asc_num))) Mod 256
                    bytes_num += 1
                End If
            Next
            Return result
        Catch ex As Exception
            Return result
        End Try
    End Function

    ' 8 字节日期: Csave 用 FilePut 写入的 OLE 自动化日期 (Double)
    Public Sub bytes2date(ByVal bytes() As Byte, ByRef d As Date)
        ' The array needs at least 8 bytes from index 0.
        d = Date.FromOADate(BitConverter.ToDouble(bytes, 0))
    End Sub

    '************** 字节流转换成相应文字信息 ******************'
    '************** 该方法仅适用于 Windows XP以上版本 *********'
    '********** 包括字符串中的大小写英文/数字/可视字符 *********'
    Public Function ByteStreamtoString(ByVal para_1() As Byte) As String
        Dim result As String = ""
        Dim i As Integer
        Dim int_Marge As Long
        Try
            For i = 0 To para_1.Length - 1 Step 1
                If para_1(i) > 127 Then
                    ' A byte above 127 starts a pair that reverses the encoding: 176 and 161 give
                    ' 176·256 - 65536 + 161 = -20319. A lone high byte at the end makes the read
                    ' overrun, and the partial string is returned.
                    int_Marge = para_1(i) * 256 - 65536
                    i += 1
                    int_Marge += para_1(i)
                    result += Chr(int_Marge)
                Else
                    result += Chr(para_1(i))
                End If
            Next
            Return result
        Catch ex As Exception
            Return result
        End Try
    End Function

    '定义一个结构体，用于定义Ni He，
    Structure NiHe
        Dim a0, a1, a2, a3 As Double
    End Structure


End Module
