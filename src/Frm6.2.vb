' Holds the fields of this part of the Frm6 window form and its setup and teardown: six small data
' buffers, a rate, four empty sample arrays, a radius defaulting to 15 and two chart flags. The
' constructor builds the designer controls, and Dispose releases them.
Imports System.Windows.Forms.DataVisualization
Imports System.Math
Imports System.Windows.Forms.DataVisualization.Charting
Imports NationalInstruments.Analysis.Math
Imports NationalInstruments
Imports NationalInstruments.Analysis.Conversion
Imports NationalInstruments.Analysis.SpectralMeasurements
Imports NationalInstruments.Analysis.Math.ArrayOperations

Partial Public Class Frm6
    Inherits System.Windows.Forms.Form

    Dim saveswich As Integer = 0
    Private isbrowse As Boolean = False

    ''' <summary>
    ''' Bounds are upper indexes, so (3, 0) gives each buffer 4 rows by 1 column.
    ''' </summary>
    Private Data1 As Double(,) = New Double(3, 0) {}
    Private Data2 As Double(,) = New Double(3, 0) {}
    Private Data3 As Double(,) = New Double(3, 0) {}
    Private Data4 As Double(,) = New Double(3, 0) {}
    Private Data5 As Double(,) = New Double(3, 0) {}
    Private Data6 As Double(,) = New Double(3, 0) {}

    Private Rate As Single = 50
    ''' <summary>
    ''' Starting empty rather than Nothing lets a Length check return 0 instead of throwing.
    ''' </summary>
    Private Yrate2() As Double = {}
    Private Xrate2() As Double = {}
    Private Yangle2() As Double = {}
    Private Any2() As Double = {}

    Public r0 As Double = 15  '设置原始采集数据的半径值 默认为15度

    Private cursorStatus As Boolean = True	 ' if cursor visible on chart
	Private isOrigDataPlots As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The components container is released only on an explicit dispose, not from a
            ' finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Running this in Finally ensures the base form still disposes if releasing components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的

End Class
