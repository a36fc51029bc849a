' Partial form class that builds its controls on construction, releases its component container on
' disposal, and holds form-level state fields. Option Compare Text makes string comparisons in
' this file case-insensitive.
Option Compare Text

Imports System.ComponentModel
Imports System.IO.Ports
Imports System.Runtime.InteropServices
Imports NationalInstruments.Analysis
Imports NationalInstruments.Analysis.Monitoring
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms
Imports NationalInstruments

Partial Public Class Frm1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base disposal sits in Finally, so it still runs if disposing the component
            ' container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public distance As Double = 30.0
    Dim Dt As Double '横坐标间隔
    Dim jzR As Double

    Private saveswich As Integer = 0
    Dim isbrowse As Boolean = False
    ''' <summary>
    ''' An upper bound of -1 makes these arrays start empty rather than Nothing, so Length reads 0
    ''' until they are resized.
    ''' </summary>
    Private Azxp(-1) As Double
    Private Vhenbai(-1) As Double
    Private Acs(-1) As Double
    Private AVcx(-1) As Double

    Dim cursorStatus As Boolean = True
    Dim isOrigDataPlots As Boolean = False

End Class
