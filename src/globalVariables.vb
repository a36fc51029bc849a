' Holds per-channel data and settings and turns raw readings into engineering values. Cchannel
' keeps a sampled series and differentiates it. ClassCH converts one reading in SetValue: it
' divides by a, applies the Current, RTD or K-thermocouple step, then applies optional M and B. It
' converts a 2D block in CalArray, which also subtracts Zero. Init must run after Rmin, Rmax and
' R0 are set because it derives Ik and Ib. Option Compare Text makes the string Select Case tests
' ignore case.
Option Compare Text

Imports System.Windows.Forms.DataVisualization.Charting
Imports NationalInstruments.UI
Imports TORMEREL.dataAnalysis

''' <summary>
''' Sampled series: Data holds values taken dt apart.
''' </summary>
Public Class Cchannel

    Public Channel_Name As String = "" '通道名
    Public ch_Color As System.Drawing.Color = System.Drawing.Color.Black '线条颜色
    Public FilePath As String = "" '文件路径
    Public dt As Double = 0 '采样间隔
    Public Data As Double() = New Double() {} '数据序列

    Public Units As String = ""
    Public Color As Integer = 0
    Public Des As String = ""
    Public bit As Byte = 1
    Public datatype As Byte = 0
    Public GraphYNum As Integer = 0 ' row
    Public GraphNum As Integer = 0 'column

    '位移数据的微分处理
    Public Sub WeiFen()
        Try


            ' Backward difference: element i becomes (Data(i) - Data(i-1)) / 3.6 / dt, so with dt
            ' = 0.1 a rise of 0.36 gives 1; element 0 copies element 1 to keep the length.
            Dim data_Interval As Long = Data.GetLength(0) '测量间隔
            Dim wfData(data_Interval - 1) As Double
            ' Fewer than two samples leave Data unchanged.
            If data_Interval < 2 Then
                Exit Sub
            End If

            For i As Long = 1 To data_Interval - 1
                wfData(i) = (Data(i) - Data(i - 1)) / 3.6 / dt
            Next
            wfData(0) = wfData(1)
            Data = wfData  '此时为速度
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Like WeiFen but divides by M and writes the caller's wfData, leaving Data as it is.
    ''' </summary>
    Public Sub WeiFen2(ByRef wfData As Double(), M As Double)
        Try
            Dim data_Interval As Long = Data.GetLength(0) '测量间隔
            Dim wfData0(data_Interval - 1) As Double
            If data_Interval < 2 Then
                Exit Sub
            End If

            For i As Long = 1 To data_Interval - 1
                wfData0(i) = (Data(i) - Data(i - 1)) / M / dt
            Next
            wfData0(0) = wfData0(1)
            wfData = wfData0  '此时为速度
        Catch ex As Exception

        End Try
    End Sub

End Class
''' <summary>
''' One channel's settings and latest converted value.
''' </summary>
Public Class ClassCH
    Public Enable As Boolean
    Public Name As String = Space(5)
    Public aliasName As String = Space(5)
    Public Func As String = "K   "
    Public M As Double = 1
    Public B As Double = 0
    Public a As Double = 1 'mm/V 位移转化系数，最后将原始数据转化为电压，再根据a计算位移实际值
    Public R0 As Double = 250
    Public Enablemxb As Boolean
    Public Vmax As Double

    Public Vmin As Double

    Public WarnModle As String = "Low-High"
    Public EnableWarn As Boolean

    Public Units As String = Space(8)
    Public lineColor As Integer
    Public Des As String = Space(20)
    'settings
    Public Ndot As Int16 = 3
    Public FmtST As String = "0.000"
    '定义不同的调零偏量，最后显示的时候减去这个数字，注意，红线图（曲线图）上不许实时数据上减去偏置
    Public Zero As Single
    'Zero_Read,Zero_Input,Zero_File三种调零模式
    Public Zero_Read As Single
    Public Zero_Input As Single
    Public Zero_File As Single
    ''' <summary>
    ''' 1 read, 2 input, 3 file; SetZero stores 0 for any other code.
    ''' </summary>
    Public ZeroType As Byte


    Public showRow As Integer
    Public showCol As Integer

    ''' <summary>
    ''' Val turns this into CalArray's module number; the constructor's empty string reads as 0.
    ''' </summary>
    Public FNmodule As String = "0"
    Public GraphNum As Integer = 1


    Public Rmin As Double
    Public Rmax As Double


    ''' <summary>
    ''' Set only by SetValue; GetValue, GetValTostr and the parameterless Iswarn read it.
    ''' </summary>
    Private Value As Double
    ''' <summary>
    ''' Identity scale and offset until Init derives them.
    ''' </summary>
    Private Ik As Double = 1, Ib As Double = 0

    '@fun:设置调零变量，
    Public Sub SetZero(ByVal Ztype As Byte, ByVal value As Double)
        ' Zero takes the value even when an unknown code resets ZeroType to 0.
        ZeroType = Ztype
        Select Case Ztype
            Case 1
                Zero_Read = value
            Case 2
                Zero_Input = value
            Case 3
                Zero_File = value
            Case Else
                ZeroType = 0
        End Select
        Zero = value
    End Sub

    Public Sub SetValue(ByVal x As Double, Optional ByVal ReadMode As Boolean = False)
        If ReadMode Then       '本地读数模式，保存文件后读取用的
            Value = x
        Else
            ' Example: a = 2, Func Current, Ik = 4, Ib = 1, x = 3 gives 1.5 * 4 + 1 = 7, or 15
            ' with Enablemxb, M = 2, B = 1; Zero is not subtracted here.
            x = x / a
            Select Case Func
                Case "Current"
                    Value = x * Ik + Ib
                Case "RTD"
                    '此处计算的时候应该Ik +Ib
                    Value = x * Ik + Ib
                Case "K"
                    Value = KthermocoupleS(x)
                Case Else     ' X
                    Value = x
            End Select
            If Enablemxb Then
                Value = Value * M + B
            End If
        End If
    End Sub
    '输入上升时间内的数组,返回修正后的温度
    Public Function Kthermocouple(ByVal inputData As Double()) As Double()
        ' Converts in place, so the caller's array changes too. The first element alone picks the
        ' range: 1.5 gives t1 = 5000 and the second polynomial, which is then applied to every
        ' element. An out-of-range first element, t1 = 0 included, leaves all elements unchanged.
        Dim n As Integer = inputData.GetLength(0)
        Dim tmp As Double, t1 As Double = (inputData(0) - 1) * 10000
        If t1 < 0 And t1 > -5891 Then
            For i As Integer = 0 To n - 1
                tmp = (inputData(i) - 1) * 10000
                inputData(i) = 0.025173462 * tmp + -0.0000011662878 * Math.Pow(tmp, 2) + -0.0000000010833638 * Math.Pow(tmp, 3) + -8.977354E-13 * Math.Pow(tmp, 4) + -3.7342377E-16 * Math.Pow(tmp, 5) + -8.6632643E-20 * Math.Pow(tmp, 6) + -1.0450598E-23 * Math.Pow(tmp, 7) + -5.1920577E-28 * Math.Pow(tmp, 8)
            Next
        ElseIf t1 > 0 And t1 < 20644 Then
            For i As Integer = 0 To n - 1
                tmp = (inputData(i) - 1) * 10000
                inputData(i) = 0.025083552 * tmp + 0.000000078601062 * Math.Pow(tmp, 2) + -0.00000000025031312 * Math.Pow(tmp, 3) + 8.3152702E-14 * Math.Pow(tmp, 4) + -1.2280342E-17 * Math.Pow(tmp, 5) + 9.8040362E-22 * Math.Pow(tmp, 6) + -4.4130302E-26 * Math.Pow(tmp, 7) + 1.0577342E-30 * Math.Pow(tmp, 8) + -1.0527552E-35 * Math.Pow(tmp, 9)
            Next
        ElseIf t1 >= 20644 And t1 < 54886 Then
            For i As Integer = 0 To n - 1
                tmp = (inputData(i) - 1) * 10000
                inputData(i) = -131.8058 + 0.04830222 * tmp + -0.000001646031 * Math.Pow(tmp, 2) + 0.00000000005464731 * Math.Pow(tmp, 3) + -9.650715E-16 * Math.Pow(tmp, 4) + 8.802193E-21 * Math.Pow(tmp, 5) + -3.11081E-26 * Math.Pow(tmp, 6)
            Next
        Else

        End If
        Return inputData

    End Function
    Public Function KthermocoupleS(ByVal inputData As Double) As Double
        ' An input outside every range, such as 1 giving t1 = 0, is returned as given.
        Dim t1 As Double = (inputData - 1) * 10000
        If t1 < 0 And t1 > -5891 Then
            inputData = 0.025173462 * t1 + -0.0000011662878 * Math.Pow(t1, 2) + -0.0000000010833638 * Math.Pow(t1, 3) + -8.977354E-13 * Math.Pow(t1, 4) + -3.7342377E-16 * Math.Pow(t1, 5) + -8.6632643E-20 * Math.Pow(t1, 6) + -1.0450598E-23 * Math.Pow(t1, 7) + -5.1920577E-28 * Math.Pow(t1, 8)
            Return inputData
        ElseIf t1 > 0 And t1 < 20644 Then
            inputData = 0.025083552 * t1 + 0.000000078601062 * Math.Pow(t1, 2) + -0.00000000025031312 * Math.Pow(t1, 3) + 8.3152702E-14 * Math.Pow(t1, 4) + -1.2280342E-17 * Math.Pow(t1, 5) + 9.8040362E-22 * Math.Pow(t1, 6) + -4.4130302E-26 * Math.Pow(t1, 7) + 1.0577342E-30 * Math.Pow(t1, 8) + -1.0527552E-35 * Math.Pow(t1, 9)
            Return inputData
        ElseIf t1 >= 20644 And t1 < 54886 Then
            inputData = -131.8058 + 0.04830222 * t1 + -0.000001646031 * Math.Pow(t1, 2) + 0.00000000005464731 * Math.Pow(t1, 3) + -9.650715E-16 * Math.Pow(t1, 4) + 8.802193E-21 * Math.Pow(t1, 5) + -3.11081E-26 * Math.Pow(t1, 6)
            Return inputData
        Else
            Return inputData
        End If
    End Function
    Public Sub Init() '根据R0值生成Ik和Ib
        ' With R0 = 250 this maps x = 1 to Rmin and x = 5 to Rmax: Rmin = 0, Rmax = 100 gives Ik =
        ' 25, Ib = -25. FmtST is refreshed from Ndot too.
        Ik = (Rmax - Rmin) * 1000 / (16 * R0)
        Ib = (5 * Rmin - Rmax) / 4
        FmtST = GetFmtstr()
    End Sub

    Public Sub CalArray(ByRef Array0 As Double(,))
        ' Chosen by FNmodule, not Func, with no K step: 2 and 5 give x * Ik / a + Ib, 3 leaves the
        ' block unscaled, and other codes divide by a when a is not 1 or Zero is set.
        Select Case Val(FNmodule)
            Case 2
                Array0 = NationalInstruments.Analysis.Math.ArrayOperation.LinearEvaluation2D(Array0, (Ik / a), Ib)
            Case 3
            Case 5
                Array0 = NationalInstruments.Analysis.Math.ArrayOperation.LinearEvaluation2D(Array0, (Ik / a), Ib)
            Case Else
                If Not a = 1 Or Zero <> 0 Then
                    Array0 = NationalInstruments.Analysis.Math.ArrayOperation.LinearEvaluation2D(Array0, 1 / a, 0)        '非电流通道只处理零点
                End If
        End Select
        If Enablemxb Then
            Array0 = NationalInstruments.Analysis.Math.ArrayOperation.LinearEvaluation2D(Array0, M, B)
        End If
        ' Zero is subtracted last, after M and B, for every module.
        Array0 = NationalInstruments.Analysis.Math.ArrayOperation.LinearEvaluation2D(Array0, 1, -Zero)
    End Sub

    Public Function GetDes20() As Byte()
        Dim ds As String = Des
        ' Pads then cuts, so exactly 20 characters go on: "abc" gains 17 spaces, and longer text
        ' is truncated.
        For index As Integer = 1 To 20 - Des.Length
            ds = ds & Space(1)
        Next
        ds = ds.Substring(0, 20)
        Dim BTD As Byte() = dataAnalysis.StringtoByteStream(ds, 20)
        Return BTD
    End Function

    Public Function GetUnit8() As Byte()
        Dim ds As String = Units
        ' Same fixed-width rule as GetDes20, with width 8.
        For index As Integer = 1 To 8 - Units.Length
            ds = ds & " "
        Next
        ds = ds.Substring(0, 8)
        Dim BTD As Byte() = dataAnalysis.StringtoByteStream(ds, 8)

        Return BTD
    End Function

    Public Function GetValTostr() As String

        ' Uses Ndot directly rather than FmtST, so a changed Ndot shows without Init; Ndot = 3
        ' gives "0.000".
        Dim fmtstr As String = Value.ToString(GetFmtstr())
        Return fmtstr
    End Function

    Public Function GetFmtstr() As String
        Dim str As String = "0."
        For index As Int16 = 1 To Ndot
            str = str & "0"
        Next
        Return str
    End Function

    Public Function GetValue() As Double
        Return Value
    End Function
    Public Function Iswarn() As Boolean

        ' With Vmin = 0 and Vmax = 10, a value of 12 warns in Low-High and Only High but not in
        ' Only Low; an unknown WarnModle returns the default False.
        If EnableWarn = False Then Return False
        Dim val As Double = Value
        Select Case WarnModle
            Case "高低", "Low-High"
                If val > Vmax Or val < Vmin Then
                    Return True
                Else
                    Return False
                End If
            Case "只高", "Only High"
                If val > Vmax Then
                    Return True
                Else
                    Return False
                End If
            Case "只低", "Only Low"
                If val < Vmin Then
                    Return True
                Else
                    Return False
                End If
        End Select
    End Function

    ''' <summary>
    ''' Tests the given value and ignores EnableWarn.
    ''' </summary>
    Public Function Iswarn(ByVal val As Double) As Boolean

        Select Case WarnModle
            Case "高低", "Low-High"
                If val > Vmax Or val < Vmin Then
                    Return True
                Else
                    Return False
                End If
            Case "只高", "Only High"
                If val > Vmax Then
                    Return True
                Else
                    Return False
                End If
            Case "只低", "Only Low"
                If val < Vmin Then
                    Return True
                Else
                    Return False
                End If
        End Select
    End Function


    Public Sub New()
        lineColor = System.Drawing.Color.Black.ToArgb()
        ' Overrides the "0" initialiser; Val reads both as 0.
        FNmodule = ""
    End Sub
End Class
