' Builds the form, releases its components container on disposal, and declares form-level arrays,
' flags and a constant.
Imports NationalInstruments
Imports NationalInstruments.Analysis.Math
Imports NationalInstruments.Analysis.Dsp.Filters
Imports System
Imports System.IO.BinaryWriter
Imports NationalInstruments.UI
Imports Smart1000.NET

Imports System.IO.Ports
Partial Public Class Frm5
    Inherits System.Windows.Forms.Form

    Dim saveswich As Integer = 0

    Dim isbrowse As Boolean = False
    ''' <summary>
    ''' These start as zero-length arrays rather than Nothing, so Length reads 0 until they are
    ''' filled.
    ''' </summary>
    Private Angle2() As Double = New Double() {}
    Private Torque2() As Double = New Double() {}
    Private Vauto2() As Double = New Double() {}
    Dim D0 As Single = 0.38

    ''' <summary>
    ''' A bound of (2, 0) gives a 3-by-1 array.
    ''' </summary>
    Dim Data1(2, 0) As Double
    Dim Data2(2, 0) As Double
    Dim Data3(2, 0) As Double
    Dim cursorStatus As Boolean = True
    Dim isOrigDataPlots As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes the base disposal run even if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
