' Stand-in for National Instruments Measurement Studio (NationalInstruments.ComplexDouble): written from
' the program's calls; holds only the members the program uses.
Option Strict Off
Option Explicit On

Namespace NationalInstruments

    ''' <summary>A complex number: Real + j·Imaginary.</summary>
    Public Structure ComplexDouble
        Private _re As Double
        Private _im As Double

        Public Property Real As Double
            Get
                Return _re
            End Get
            Set(value As Double)
                _re = value
            End Set
        End Property

        Public Property Imaginary As Double
            Get
                Return _im
            End Get
            Set(value As Double)
                _im = value
            End Set
        End Property

        Public ReadOnly Property Magnitude As Double
            Get
                Return System.Math.Sqrt(_re * _re + _im * _im)
            End Get
        End Property

        ''' <summary>Angle in radians, -π..π.</summary>
        Public ReadOnly Property Phase As Double
            Get
                Return System.Math.Atan2(_im, _re)
            End Get
        End Property

        ''' <summary>Me / divisor.</summary>
        Public Function Divide(divisor As ComplexDouble) As ComplexDouble
            Dim d As Double = divisor._re * divisor._re + divisor._im * divisor._im
            Dim r As ComplexDouble
            r._re = (_re * divisor._re + _im * divisor._im) / d
            r._im = (_im * divisor._re - _re * divisor._im) / d
            Return r
        End Function

        ''' <summary>Pairs real(i) with imaginary(i); the shorter array sets the length.</summary>
        Public Shared Function ComposeArray(real As Double(), imaginary As Double()) As ComplexDouble()
            Dim n As Integer = System.Math.Min(real.Length, imaginary.Length)
            Dim r(n - 1) As ComplexDouble
            For i As Integer = 0 To n - 1
                r(i)._re = real(i)
                r(i)._im = imaginary(i)
            Next
            Return r
        End Function
    End Structure

End Namespace
