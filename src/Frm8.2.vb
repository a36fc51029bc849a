' Holds this part of form Frm8: form-level flags and Double arrays, the constructor, and disposal
' that frees designer components before the base form.
Option Strict On
Imports NationalInstruments.Analysis.Math
Imports NationalInstruments.Analysis.Statistics
Imports NationalInstruments.UI
Imports NationalInstruments
Imports NationalInstruments.Analysis


Partial Public Class Frm8
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的

    Dim saveswich As Integer = 0
    Dim isbrowse As Boolean = False
    ''' <summary>
    ''' Bounds (5, 0) give six rows by one column; ReDim Preserve can grow only the last dimension.
    ''' </summary>
    Dim Data1(5, 0) As Double, Data2(5, 0) As Double, Data3(5, 0) As Double, Data4(5, 0) As Double, Data5(5, 0) As Double, Data6(5, 0) As Double, Data7(5, 0) As Double, Data8(5, 0) As Double
    Dim data9(5, 0) As Double, data10(5, 0) As Double
    ''' <summary>
    ''' An upper bound of -1 makes an empty array of Length 0 rather than Nothing.
    ''' </summary>
    Dim V0(-1) As Double
    Dim Azxp(-1) As Double
    Dim Vhenbai(-1) As Double
    Dim Acs(-1) As Double
    Dim AVcx(-1) As Double
    Dim Gangle(-1) As Double
    Dim cursorStatus As Boolean = True
    Dim isOrigDataPlots As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally runs the base disposal even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
