' Stand-in for National Instruments Measurement Studio (NationalInstruments.Analysis.Math, .Dsp.Filters,
' .Monitoring): written from the program's calls; holds only the members the program uses. The numbers
' are computed for real; least squares is handed to MathNet.Numerics.
Option Strict Off
Option Explicit On

Imports System.Numerics
Imports MathNet.Numerics
Imports MathNet.Numerics.LinearAlgebra

Namespace NationalInstruments.Analysis.Math

    Public Enum BestFitAlgorithm
        None = 0
        FastQr = 1
        Svd = 2
    End Enum

    Public Enum FitMethod
        LeastSquare = 0
    End Enum

    Public NotInheritable Class ArrayOperation
        Private Sub New()
        End Sub

        Public Shared Function CopyRow(array As Double(,), row As Integer) As Double()
            Dim r(array.GetLength(1) - 1) As Double
            For j As Integer = 0 To r.Length - 1
                r(j) = array(row, j)
            Next
            Return r
        End Function

        Public Shared Function CopyColumn(array As Double(,), column As Integer) As Double()
            Dim r(array.GetLength(0) - 1) As Double
            For i As Integer = 0 To r.Length - 1
                r(i) = array(i, column)
            Next
            Return r
        End Function

        ''' <summary>first followed by second, in a new array.</summary>
        Public Shared Function Concatenate(first As Double(), second As Double()) As Double()
            Dim r(first.Length + second.Length - 1) As Double
            first.CopyTo(r, 0)
            second.CopyTo(r, first.Length)
            Return r
        End Function

        Public Shared Function GetMax(array As Double()) As Double
            Dim i As Integer = GetIndexOfMax(array)
            Return If(i < 0, Double.NaN, array(i))
        End Function

        Public Shared Function GetMin(array As Double()) As Double
            Dim i As Integer = GetIndexOfMin(array)
            Return If(i < 0, Double.NaN, array(i))
        End Function

        ''' <summary>Index of the first largest element (-1 when empty).</summary>
        Public Shared Function GetIndexOfMax(array As Double()) As Integer
            Dim best As Integer = -1
            For i As Integer = 0 To array.Length - 1
                If best < 0 OrElse array(i) > array(best) Then best = i
            Next
            Return best
        End Function

        ''' <summary>Index of the first smallest element (-1 when empty).</summary>
        Public Shared Function GetIndexOfMin(array As Double()) As Integer
            Dim best As Integer = -1
            For i As Integer = 0 To array.Length - 1
                If best < 0 OrElse array(i) < array(best) Then best = i
            Next
            Return best
        End Function

        ''' <summary>New array of slope·x + intercept; the input is left unchanged.</summary>
        Public Shared Function LinearEvaluation1D(array As Double(), slope As Double, intercept As Double) As Double()
            Dim r(array.Length - 1) As Double
            For i As Integer = 0 To r.Length - 1
                r(i) = slope * array(i) + intercept
            Next
            Return r
        End Function

        ''' <summary>New array of slope·x + intercept; the input is left unchanged.</summary>
        Public Shared Function LinearEvaluation2D(array As Double(,), slope As Double, intercept As Double) As Double(,)
            Dim r(array.GetLength(0) - 1, array.GetLength(1) - 1) As Double
            For i As Integer = 0 To array.GetLength(0) - 1
                For j As Integer = 0 To array.GetLength(1) - 1
                    r(i, j) = slope * array(i, j) + intercept
                Next
            Next
            Return r
        End Function

        ''' <summary>
        ''' Normalises to -1..1: (x - offset) / scale with scale = (maximum - minimum) / 2 and offset =
        ''' minimum + scale; a flat array gives scale 1 and all zeros.
        ''' </summary>
        Public Shared Function Scale1D(array As Double(), ByRef offset As Double, ByRef scale As Double) As Double()
            Dim mx, mn As Double
            MaxMin1D(array, mx, mn)
            scale = (mx - mn) / 2
            offset = mn + scale
            If scale = 0 Then scale = 1
            Dim r(array.Length - 1) As Double
            For i As Integer = 0 To r.Length - 1
                r(i) = (array(i) - offset) / scale
            Next
            Return r
        End Function

        Public Shared Sub MaxMin1D(array As Double(), ByRef max As Double, ByRef min As Double)
            Dim maxIndex, minIndex As Integer
            MaxMin1D(array, max, maxIndex, min, minIndex)
        End Sub

        ''' <summary>Largest and smallest element with the index of the first occurrence of each.</summary>
        Public Shared Sub MaxMin1D(array As Double(), ByRef max As Double, ByRef maxIndex As Integer, ByRef min As Double, ByRef minIndex As Integer)
            maxIndex = GetIndexOfMax(array)
            minIndex = GetIndexOfMin(array)
            max = If(maxIndex < 0, Double.NaN, array(maxIndex))
            min = If(minIndex < 0, Double.NaN, array(minIndex))
        End Sub

        Public Shared Function Sum1D(array As Double()) As Double
            Dim s As Double = 0
            For Each v As Double In array
                s += v
            Next
            Return s
        End Function
    End Class

    Public NotInheritable Class Statistics
        Private Sub New()
        End Sub

        Public Shared Function Mean(array As Double()) As Double
            Return ArrayOperation.Sum1D(array) / array.Length
        End Function
    End Class

    Public NotInheritable Class CurveFit
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Least squares y ≈ H·coefficients. H has one row per sample and one column per basis
        ''' function. Returns the fitted values; residue is the mean squared error. FastQr solves by QR,
        ''' the other algorithms by SVD, leaving out singular values that are zero to working precision,
        ''' so dependent or empty columns get coefficient 0 (the smallest solution).
        ''' </summary>
        Public Shared Function GeneralLeastSquaresFit(observationMatrix As Double(,), y As Double(), algorithm As BestFitAlgorithm,
                                                      ByRef coefficients As Double(), ByRef residue As Double) As Double()
            If observationMatrix.GetLength(0) <> y.Length Then Throw New ArgumentException("The observation matrix needs one row per y value.")
            Dim h As Matrix(Of Double) = Matrix(Of Double).Build.DenseOfArray(observationMatrix)
            Dim b As Vector(Of Double) = Vector(Of Double).Build.DenseOfArray(y)
            Dim c As Vector(Of Double)
            If algorithm = BestFitAlgorithm.FastQr AndAlso h.RowCount >= h.ColumnCount Then
                c = h.QR().Solve(b)
            Else
                Dim svd As Factorization.Svd(Of Double) = h.Svd(True)
                Dim utb As Vector(Of Double) = svd.U.TransposeThisAndMultiply(b)
                Dim w As Vector(Of Double) = Vector(Of Double).Build.Dense(h.ColumnCount)
                Dim tolerance As Double = System.Math.Max(h.RowCount, h.ColumnCount) * If(svd.S.Count > 0, svd.S(0), 0) * 0.0000000000000002220446
                For i As Integer = 0 To svd.S.Count - 1
                    If svd.S(i) > tolerance Then w(i) = utb(i) / svd.S(i)
                Next
                c = svd.VT.TransposeThisAndMultiply(w)
            End If
            coefficients = c.ToArray()
            Dim fit As Double() = (h * c).ToArray()
            residue = MeanSquaredError(y, fit)
            Return fit
        End Function

        ''' <summary>Straight line y ≈ slope·x + intercept; returns the fitted values.</summary>
        Public Shared Function LinearFit(x As Double(), y As Double(), method As FitMethod,
                                         ByRef slope As Double, ByRef intercept As Double, ByRef residue As Double) As Double()
            If x.Length <> y.Length Then Throw New ArgumentException("x and y must have the same length.")
            Dim p = Fit.Line(x, y)
            intercept = p.Item1
            slope = p.Item2
            Dim r(x.Length - 1) As Double
            For i As Integer = 0 To r.Length - 1
                r(i) = slope * x(i) + intercept
            Next
            residue = MeanSquaredError(y, r)
            Return r
        End Function

        ''' <summary>As LinearFit, but y is overwritten with the fitted values.</summary>
        Public Shared Sub LinearFitInPlace(x As Double(), y As Double(), method As FitMethod,
                                           ByRef slope As Double, ByRef intercept As Double, ByRef residue As Double)
            Dim r As Double() = LinearFit(x, y, method, slope, intercept, residue)
            r.CopyTo(y, 0)
        End Sub

        Private Shared Function MeanSquaredError(y As Double(), fit As Double()) As Double
            If y.Length = 0 Then Return 0
            Dim s As Double = 0
            For i As Integer = 0 To y.Length - 1
                s += (y(i) - fit(i)) ^ 2
            Next
            Return s / y.Length
        End Function
    End Class

End Namespace

Namespace NationalInstruments.Analysis.Dsp.Filters

    ''' <summary>
    ''' Digital low-pass made from an analog all-pole prototype (poles for a cut-off of 1 rad/s) by the
    ''' bilinear transform with pre-warping, run as cascaded second-order sections with unit gain at
    ''' DC. Every FilterData call starts from rest, so one filter can run several channels in turn.
    ''' </summary>
    Friend Class LowpassSections
        Private ReadOnly _b As New List(Of Double())
        Private ReadOnly _a As New List(Of Double())

        Friend Sub New(prototypePoles As Complex(), samplingFrequency As Double, cutoffFrequency As Double)
            If Not (samplingFrequency > 0) Then Throw New ArgumentOutOfRangeException("samplingFrequency")
            If Not (cutoffFrequency > 0 AndAlso cutoffFrequency < samplingFrequency / 2) Then Throw New ArgumentOutOfRangeException("cutoffFrequency")
            Dim fs2 As Double = 2 * samplingFrequency
            Dim wc As Double = fs2 * System.Math.Tan(System.Math.PI * cutoffFrequency / samplingFrequency)
            For Each p0 As Complex In prototypePoles
                Dim p As Complex = p0 * wc
                Dim z As Complex = (fs2 + p) / (fs2 - p)
                If System.Math.Abs(p0.Imaginary) <= 0.000000001 Then
                    Dim a1 As Double = -z.Real
                    Dim g As Double = (1 + a1) / 2
                    _b.Add(New Double() {g, g, 0})
                    _a.Add(New Double() {a1, 0})
                ElseIf p0.Imaginary > 0 Then
                    Dim a1 As Double = -2 * z.Real, a2 As Double = z.Magnitude ^ 2
                    Dim g As Double = (1 + a1 + a2) / 4
                    _b.Add(New Double() {g, 2 * g, g})
                    _a.Add(New Double() {a1, a2})
                End If
            Next
        End Sub

        Friend Function Run(x As Double()) As Double()
            If x Is Nothing Then Throw New ArgumentNullException("x")
            Dim y As Double() = CType(x.Clone(), Double())
            For k As Integer = 0 To _b.Count - 1
                Dim b As Double() = _b(k), a As Double() = _a(k)
                Dim s1 As Double = 0, s2 As Double = 0
                For i As Integer = 0 To y.Length - 1
                    Dim v As Double = y(i)
                    Dim o As Double = b(0) * v + s1
                    s1 = b(1) * v - a(0) * o + s2
                    s2 = b(2) * v - a(1) * o
                    y(i) = o
                Next
            Next
            Return y
        End Function

        Friend Shared Sub CheckOrder(order As Integer)
            If order < 1 Then Throw New ArgumentOutOfRangeException("order")
        End Sub
    End Class

    Public Class ButterworthLowpassFilter
        Private ReadOnly _sections As LowpassSections

        Public Sub New(order As Integer, samplingFrequency As Double, cutoffFrequency As Double)
            LowpassSections.CheckOrder(order)
            Dim poles(order - 1) As Complex
            For k As Integer = 0 To order - 1
                poles(k) = Complex.FromPolarCoordinates(1, System.Math.PI * (2 * k + order + 1) / (2 * order))
            Next
            _sections = New LowpassSections(poles, samplingFrequency, cutoffFrequency)
        End Sub

        ''' <summary>The filtered signal, as a new array.</summary>
        Public Function FilterData(x As Double()) As Double()
            Return _sections.Run(x)
        End Function
    End Class

    Public Class BesselLowpassFilter
        Private ReadOnly _sections As LowpassSections

        ''' <summary>Bessel response whose gain is -3 dB at cutoffFrequency.</summary>
        Public Sub New(order As Integer, samplingFrequency As Double, cutoffFrequency As Double)
            LowpassSections.CheckOrder(order)
            ' Reverse Bessel polynomial: a(k) = (2n-k)! / (2^(n-k) k! (n-k)!), lowest power first.
            Dim a(order) As Double
            For k As Integer = 0 To order
                a(k) = SpecialFunctions.Factorial(2 * order - k) / (2 ^ (order - k) * SpecialFunctions.Factorial(k) * SpecialFunctions.Factorial(order - k))
            Next
            Dim poles As Complex() = FindRoots.Polynomial(a)
            ' Scale the poles so that |H(j·1)|² = 1/2, found by bisection on the falling magnitude.
            Dim lo As Double = 0.0001, hi As Double = 100
            For i As Integer = 1 To 200
                Dim w As Double = System.Math.Sqrt(lo * hi)
                Dim hw As Complex = 1
                For Each p As Complex In poles
                    hw *= -p / (New Complex(0, w) - p)
                Next
                If hw.Magnitude ^ 2 > 0.5 Then lo = w Else hi = w
            Next
            Dim w3 As Double = System.Math.Sqrt(lo * hi)
            For i As Integer = 0 To poles.Length - 1
                poles(i) /= w3
            Next
            _sections = New LowpassSections(poles, samplingFrequency, cutoffFrequency)
        End Sub

        ''' <summary>The filtered signal, as a new array.</summary>
        Public Function FilterData(x As Double()) As Double()
            Return _sections.Run(x)
        End Function
    End Class

End Namespace

Namespace NationalInstruments.Analysis.Monitoring

    Public Enum PeakPolarity
        Peaks = 0
        Valleys = 1
    End Enum

    ''' <summary>
    ''' Finds peaks (or valleys) by fitting a parabola to each run of width points: where the fitted
    ''' slope changes sign from + to - (- to + for valleys) there is a peak (valley); it is kept when
    ''' its fitted value is at least (at most, for valleys) the threshold. Each call looks at the block
    ''' it is given on its own.
    ''' </summary>
    Public Class PeakDetector
        Private _threshold As Double
        Private _width As Integer
        Private _polarity As PeakPolarity

        Public Sub New(threshold As Double, width As Integer, polarity As PeakPolarity)
            Reset(threshold, width, polarity)
        End Sub

        Public Sub Reset(threshold As Double, width As Integer, polarity As PeakPolarity)
            _threshold = threshold
            _width = System.Math.Max(3, width)
            _polarity = polarity
        End Sub

        ''' <summary>
        ''' Detects in data. Outputs, one entry per peak: the fitted amplitude, the location as a
        ''' fractional index, and the second derivative (per sample²) there.
        ''' </summary>
        Public Sub Detect(data As Double(), lastBlock As Boolean, ByRef amplitudes As Double(), ByRef locations As Double(), ByRef secondDerivatives As Double())
            Dim amp As New List(Of Double), loc As New List(Of Double), d2 As New List(Of Double)
            Dim w As Integer = _width, n As Integer = If(data Is Nothing, 0, data.Length)
            Dim c As Double = (w - 1) / 2.0
            Dim s2, s4 As Double
            For j As Integer = 0 To w - 1
                s2 += (j - c) ^ 2
                s4 += (j - c) ^ 4
            Next
            Dim det As Double = w * s4 - s2 * s2
            Dim prevSlope As Double = 0
            For s As Integer = 0 To n - w
                ' Parabola a + b·t + q·t² over t = j - c, fitted to data(s .. s+w-1).
                Dim sy As Double = 0, sty As Double = 0, st2y As Double = 0
                For j As Integer = 0 To w - 1
                    Dim t As Double = j - c, v As Double = data(s + j)
                    sy += v : sty += t * v : st2y += t * t * v
                Next
                Dim b As Double = sty / s2
                Dim a As Double = (s4 * sy - s2 * st2y) / det
                Dim q As Double = (w * st2y - s2 * sy) / det
                If s > 0 Then
                    Dim isPeak As Boolean = prevSlope > 0 AndAlso b <= 0 AndAlso q < 0
                    Dim isValley As Boolean = prevSlope < 0 AndAlso b >= 0 AndAlso q > 0
                    If (_polarity = PeakPolarity.Peaks AndAlso isPeak) OrElse (_polarity = PeakPolarity.Valleys AndAlso isValley) Then
                        ' The slope is zero between the centres of windows s-1 and s.
                        Dim t0 As Double = prevSlope / (prevSlope - b) - 1
                        Dim value As Double = a + b * t0 + q * t0 * t0
                        If (_polarity = PeakPolarity.Peaks AndAlso value >= _threshold) OrElse (_polarity = PeakPolarity.Valleys AndAlso value <= _threshold) Then
                            amp.Add(value)
                            loc.Add(s + c + t0)
                            d2.Add(2 * q)
                        End If
                    End If
                End If
                prevSlope = b
            Next
            amplitudes = amp.ToArray()
            locations = loc.ToArray()
            secondDerivatives = d2.ToArray()
        End Sub
    End Class

End Namespace
