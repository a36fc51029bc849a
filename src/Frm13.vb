' Declares a Windows Forms form's controls and a few state fields, and builds and tears the form
' down. The controls are a button, menu items, ten grid text columns, a chart, a label and a text
' box. Construction calls InitializeComponent. Dispose releases the component container before
' handing off to the base form. Option Compare Text makes string comparisons in this file
' case-insensitive.
Option Compare Text
Imports NationalInstruments.UI.WindowsForms
Imports NationalInstruments.UI
Imports NationalInstruments
Imports NationalInstruments.Analysis.Statistics
Imports System.Math
Imports System.ComponentModel
Imports System.IO.StringReader
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting
Imports tormerel_lic14
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm13
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is declared WithEvents so that methods can attach to its events through
    ''' Handles clauses. Friend access lets other code in the same assembly reach the controls
    ''' directly.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 不启用曲线拟合ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 启用最小二乘法无常数项三次多项式拟合ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 中性转向点查找起始值ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ms2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ms2ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ms2ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ms2ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ms2ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 方向盘转角随侧向加速度变化曲线ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 国标前后侧偏角之差随侧向加速度变化曲线ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 侧倾角随侧向加速度变化曲线ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 方向盘力矩随侧向加速度变化曲线ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents 方向盘转角梯度ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 侧倾角梯度ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 方向盘力矩梯度ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label

    Dim tormerel_graph0 As TORMEREL_Graph_Menu
    ''' <summary>
    ''' cursorStatus starts as True and isOrigDataPlots starts as False. Dt gets the Double default
    ''' of zero until something assigns it.
    ''' </summary>
    Dim cursorStatus As Boolean = True
    Dim isOrigDataPlots As Boolean = False
    Dim Dt As Double

    ''' <summary>
    ''' InitializeComponent must run before anything reads the control fields. Until it runs, those
    ''' fields are Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form still disposes if disposing the container
        ' throws.
        Try
            ' The container is released only on an explicit Dispose, where disposing is True. The
            ' Nothing check covers a form with no container-held components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call runs on both paths, whether disposing is True or False.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
