' A Windows Forms window, Frm12, holding a toolbar, menu items, text boxes and labels, National
' Instruments waveform plots with their axes, a tab control, a data grid and a chart, plus four
' private state fields. The WithEvents fields let handlers elsewhere in the class attach through
' Handles clauses. Dispose releases the component container before the base form tears itself
' down. Option Compare Text makes string comparisons with = and Like in this file ignore case.
' Option Strict Off allows late binding and implicit narrowing conversions throughout the class.
Option Compare Text
Option Explicit On
Option Strict Off
Imports TORMEREL.MathLib
Imports TORMEREL.BufferLib
Imports TORMEREL.LibWarpper
Imports TORMEREL.Screen_Scale_lib
Imports NationalInstruments.UI
Imports NationalInstruments
Imports System.Runtime.InteropServices
Imports Smart1000.NET
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm12
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees the base form is disposed even if releasing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone. components stays Nothing when no non-visual component was ever
            ' registered, which the IsNot Nothing test guards against.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' MyBase.Dispose runs last so the form's window handle and child controls are released
            ' only after the owned components.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is declared WithEvents, so assigning a new instance to one moves any
    ''' Handles-bound handlers to that instance. Friend scope lets other code in the same assembly
    ''' reach these controls directly.
    ''' </summary>
    Friend WithEvents 选择曲线ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 参与评分ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 保存ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 另存为ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 关于ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents 打开OToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents 保存SToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 复制CToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 帮助LToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox74 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents TextBox225 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each WaveformPlot is one trace drawn against an XAxis and a YAxis. The extra YAxis3 to
    ''' YAxis5 fields allow plots to share an X axis while keeping separate vertical scales.
    ''' </summary>
    Friend WithEvents WaveformPlot3 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents WaveformPlot4 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents WaveformPlot5 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents WaveformPlot6 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents WaveformPlot1 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents 功率谱密度ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 横摆角速度频率响应特性ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 侧向加速度频率响应特性ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 侧倾角频率响应特性ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 方向盘力矩频率响应特性ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents WaveformPlot10 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents XAxis2 As NationalInstruments.UI.XAxis
    Friend WithEvents YAxis2 As NationalInstruments.UI.YAxis
    Friend WithEvents WaveformPlot9 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents WaveformPlot8 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents WaveformPlot7 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents YAxis5 As NationalInstruments.UI.YAxis
    Friend WithEvents YAxis4 As NationalInstruments.UI.YAxis
    Friend WithEvents YAxis3 As NationalInstruments.UI.YAxis
    ''' <summary>
    ''' Grid columns are DataGridViewTextBoxColumn, so cell values are shown and edited as text.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' These fifteen menu-item fields fall into five sets of three, distinguished by the suffix
    ''' none, 1, 2, 3 and 4. Each set repeats the same three item names.
    ''' </summary>
    Friend WithEvents 第一次ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第二次ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第三次ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第一次ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第二次ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第三次ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第一次ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第二次ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第三次ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第一次ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第二次ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第三次ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第一次ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第二次ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第三次ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    ''' <summary>
    ''' Chart1 comes from System.Windows.Forms.DataVisualization, a charting library separate from
    ''' the National Instruments plots above.
    ''' </summary>
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Declared without New, so it is Nothing until code in the class assigns it. Any member access
    ''' before that raises NullReferenceException.
    ''' </summary>
    Dim tormerel_graph0 As TORMEREL_Graph_Menu
    ''' <summary>
    ''' Class-level Dim is Private. This flag starts True when the form is constructed.
    ''' </summary>
    Dim cursorStatus As Boolean = True
    ''' <summary>
    ''' Starts False when the form is constructed, and is reset to False for each new instance of
    ''' the form.
    ''' </summary>
    Dim isOrigDataPlots As Boolean = False
    ''' <summary>
    ''' A Double field with no initializer, so it holds 0 until assigned.
    ''' </summary>
    Dim Dt As Double

    ''' <summary>
    ''' InitializeComponent runs first, before any other constructor logic, so the control fields
    ''' are populated before anything in the class touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
