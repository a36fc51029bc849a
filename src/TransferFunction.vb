''' <summary>
''' 传递函数估计: 输出 y 对输入 x 的频率响应 Y(f)/X(f)，按离散傅里叶变换逐点计算。
''' Amp(k)、Ph(k) (弧度) 对应频率 k·df，df = 1/(N·dt)，k = 0 … N/2。
''' </summary>
Module TransferFunction
    ''' <summary>
    ''' A direct DFT over the shorter length n, costing about n² operations per call; H =
    ''' Y·conj(X)/|X|².
    ''' </summary>
    Public Sub Compute(ByVal x() As Double, ByVal y() As Double, ByVal dt As Double, ByRef Amp() As Double, ByRef Ph() As Double, ByRef df As Double)
        Dim n As Integer = Math.Min(x.Length, y.Length)
        ' For example n = 8 and dt = 0.01 give df = 12.5 Hz and five bins, k = 0 to 4.
        df = 1 / (n * dt)
        ReDim Amp(n \ 2), Ph(n \ 2)
        For k As Integer = 0 To n \ 2
            Dim xr, xi, yr, yi As Double
            For j As Integer = 0 To n - 1
                Dim w As Double = 2 * Math.PI * k * j / n
                xr += x(j) * Math.Cos(w) : xi -= x(j) * Math.Sin(w)
                yr += y(j) * Math.Cos(w) : yi -= y(j) * Math.Sin(w)
            Next
            ' Where X has no energy, d is 0 and the double division yields NaN or Infinity rather
            ' than an exception.
            Dim d As Double = xr * xr + xi * xi
            Dim hr As Double = (yr * xr + yi * xi) / d, hi As Double = (yi * xr - yr * xi) / d
            Amp(k) = Math.Sqrt(hr * hr + hi * hi)
            Ph(k) = Math.Atan2(hi, hr)
        Next
    End Sub
End Module
