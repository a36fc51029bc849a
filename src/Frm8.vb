' Declares the controls and form-level state of a Windows Forms window that combines Windows Forms
' controls with National Instruments numeric and LED controls. Option Compare Text makes string
' comparisons and Like tests written in this file case-insensitive, using the current culture's
' text ordering. The WithEvents fields let any method of the class attach to these controls'
' events through Handles clauses. Plain fields hold values shared by the form's methods, and two
' kernel32 imports give ANSI access to INI-style profile files.
Option Compare Text
Imports System
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.Compatibility
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting
Imports NationalInstruments
Imports NationalInstruments.DAQmx
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms
Imports NationalInstruments.Analysis.Stress
Imports Smart1000Lib.Smart1000
Imports tormerel_lic14

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm8
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field starts as Nothing, and its Handles-bound handlers only fire once a
    ''' control instance is assigned to it.
    ''' </summary>
    Friend WithEvents 第四周ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第一周ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第二周ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第三周ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第四周ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第一周ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第二周ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第三周ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第四周ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第一周ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第二周ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第三周ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第四周ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Numericdt As NationalInstruments.UI.WindowsForms.NumericEdit
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each NI Led shows a Boolean Value as lit or unlit, so code drives them by setting Value
    ''' rather than by changing colours.
    ''' </summary>
    Friend WithEvents Led1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led3 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led4 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' Declaration order here does not set grid order; the grid shows columns by their position in
    ''' DataGridView1.Columns and their DisplayIndex.
    ''' </summary>
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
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
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Button5 As System.Windows.Forms.Button

    ''' <summary>
    ''' Dim at class level declares Private fields, so these start as 0, 0, Nothing and False until
    ''' code sets them.
    ''' </summary>
    Dim Dt As Double
    Dim stpath As String
    Dim Rate As Single
    Dim Fsave As Boolean
    Dim Savedata As String
    ''' <summary>
    ''' VB identifiers ignore case, so inside this class an unqualified textbox or TextBox in an
    ''' expression names this String field, not a control.
    ''' </summary>
    Dim textbox As String

    ''' <summary>
    ''' Stays Nothing until assigned, so any call through it before assignment raises a
    ''' NullReferenceException.
    ''' </summary>
    Dim tormerel_graph0 As TORMEREL_Graph_Menu     '定义图形命令操作对象

    ''' <summary>
    ''' The caller must pass lpReturnedString already filled to at least nSize characters (for
    ''' example Space(255) with nSize 255), because the API writes into that buffer in place; the
    ''' return value is the count of characters copied, excluding the terminating null, so the text
    ''' must be cut with Left(buffer, count).
    ''' </summary>
    Private Declare Ansi Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' Returns nonzero on success and zero on failure; passing Nothing as lpString removes the key,
    ''' Nothing as lpKeyName removes the whole section, and a file name without a path resolves to
    ''' the Windows directory.
    ''' </summary>
    Private Declare Ansi Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer

End Class
