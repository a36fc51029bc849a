' Declares the designer half of a Windows Forms window that holds its controls as WithEvents
' fields, alongside state for plotting, saving and INI settings. The constructor runs
' InitializeComponent first, and Dispose releases the components container before always handing
' off to the base form. Two kernel32 declarations read and write INI-file values. The ten curve
' arrays start as 6-by-1 Double arrays, so ReDim Preserve can grow only their second dimension.
' The six indicator arrays start empty with length 0, so code can read their Length without first
' checking for Nothing.
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms
Imports System.Threading
Imports NationalInstruments.Analysis.Math
Imports NationalInstruments.Analysis.Dsp.Filters
Imports NationalInstruments
Imports Microsoft.VisualBasic
Imports Microsoft.Office.Interop.Excel
Imports System.Data.OleDb
Imports TORMEREL.MsgBox
Imports System.Security
Imports System.Runtime.InteropServices


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm16
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure MyBase.Dispose still runs if disposing the container
        ' throws, so the window handle and base resources are released either way.
        Try
            ' components stays Nothing when the designer created no container-owned components.
            ' Managed children are disposed only on an explicit Dispose call, where disposing is
            ' True, and not from finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods declared with Handles on these fields receive their events.
    ''' Assigning a new object to one of these fields unhooks the handlers from the old object and
    ''' hooks them to the new one.
    ''' </summary>
    Friend WithEvents 第二周ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第三周ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第一周ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第二周ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第三周ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第一周ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第二周ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第三周ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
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
    Friend WithEvents ScatterPlot4 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' This is the ANSI entry point. The caller must pass lpReturnedString already filled to at
    ''' least nSize characters, for example Space(255) with nSize 255. The API copies the key's
    ''' value, or lpDefault when the key is absent, into that buffer. It returns the count of
    ''' characters written, excluding the terminating null, so Left(buffer, count) yields the text.
    ''' </summary>
    Private Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer   '读入ini文件
    ''' <summary>
    ''' Returns nonzero on success. Passing Nothing as lpString removes the key, and passing Nothing
    ''' as lpKeyName removes the whole section.
    ''' </summary>
    Private Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer  '写入ini文件
    Dim Dt As Double
    Private saveswich As Integer = 0   '保存数据开关
    Private stpath As String          '定义存储路径
    Private isbrowse As Boolean = False
    Private Rate As Single
    Private Fsave As Boolean         '保存文件开关
    Private Savedata As String
    Dim textbox As String
    '定义变量数据曲线数组
    Dim Data1(5, 0), Data2(5, 0), Data3(5, 0), Data4(5, 0), Data5(5, 0), Data6(5, 0), Data7(5, 0), Data8(5, 0), data9(5, 0), data10(5, 0) As Double
    '定义指标数值数组；
    Dim V0(-1), Azxp(-1), Vhenbai(-1), Acs(-1), AVcx(-1), Gangle(-1) As Double
    Private tormerel_graph0 As TORMEREL_Graph_Menu '曲线框有关属性、事件
    ''' <summary>
    ''' Starts True, so the cursor-related state begins enabled when the form opens.
    ''' </summary>
    Private cursorStatus As Boolean = True
    Private isOrigDataPlots As Boolean = False 'Flag to track whether original data or filtered data is being shown.

    ''' <summary>
    ''' Any setup that touches controls must come after InitializeComponent, because the control
    ''' fields are Nothing until it assigns them and their Handles-bound events only fire from then
    ''' on.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
