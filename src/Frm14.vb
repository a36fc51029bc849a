' Declares part of a Windows Forms form whose constructor builds its controls and whose Dispose
' releases the component container before the base form; Option Compare Text makes string
' comparisons here case-insensitive.
Option Compare Text

Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms
Imports System.Math
Imports NationalInstruments
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm14
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Dim tormerel_graph0 As TORMEREL_Graph_Menu
    Dim cursorStatus As Boolean = True
    Private isOrigDataPlots As Boolean = False
    Private Dt As Double

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is disposed even if releasing the components
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
