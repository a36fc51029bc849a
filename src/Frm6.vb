' Declares the controls, private state and Windows INI-file functions of a Windows Forms window,
' as the designer-generated half of the partial class Frm6. The controls include a National
' Instruments ScatterGraph with three scatter plots, one waveform plot and several axes, LEDs,
' buttons, menus, a toolbar, dialogs, a serial port and a timer. The non-public region holds
' parallel-named left and right Double arrays, a step value, flags and strings that other parts of
' the class fill and read. Option Compare Text makes every =, <>, Like and StrComp string
' comparison in this file case-insensitive and culture-ordered, so "ABC" = "abc" is True here.
Option Compare Text

Imports NationalInstruments.Analysis.Dsp
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Components added to this container are disposed together when the container's Dispose is
    ''' called.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field attaches any Handles-clause handlers in the class to whatever object
    ''' is assigned to it. Reassigning the field moves those handlers to the new object, and setting
    ''' it to Nothing detaches them.
    ''' </summary>
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents xyGraph1 As NationalInstruments.UI.WindowsForms.ScatterGraph
    Friend WithEvents ScatterPlot1 As NationalInstruments.UI.ScatterPlot
    ''' <summary>
    ''' A graph with more than one Y axis lets each plot be tied to its own scale instead of sharing
    ''' YAxis2.
    ''' </summary>
    Friend WithEvents XAxis2 As NationalInstruments.UI.XAxis
    Friend WithEvents YAxis2 As NationalInstruments.UI.YAxis
    Friend WithEvents ScatterPlot2 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot3 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItemT1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemT2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemT3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemT4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemT5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemT6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Led6 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led5 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led4 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led3 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' SerialPort raises DataReceived and ErrorReceived on a secondary thread, so handlers must
    ''' marshal through Invoke or BeginInvoke before touching any control on this form.
    ''' </summary>
    Friend WithEvents SP1 As System.IO.Ports.SerialPort
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread through the message loop. Its handler can
    ''' update controls directly, but a long handler delays both painting and later ticks.
    ''' </summary>
    Friend WithEvents TimeSaveLed As System.Windows.Forms.Timer
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 选择曲线ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WaveformPlot4 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' SaveFileDialog and FolderBrowserDialog return the chosen path only when ShowDialog returns
    ''' OK. Otherwise their path properties keep their previous values.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 返回原始数据ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 参与评分ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 保存ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 另存为ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Labelshow As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Led7 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Toolstart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Toolclose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' NumericEdit holds a Double value with its own range and formatting, separate from the
    ''' private field dt.
    ''' </summary>
    Friend WithEvents Numericdt As NationalInstruments.UI.WindowsForms.NumericEdit
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents YAxis3 As NationalInstruments.UI.YAxis
    Friend WithEvents YAxis4 As NationalInstruments.UI.YAxis
    Friend WithEvents 黑色背景ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 白色背景ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 黑色背景ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 白色背景ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Labelgb99 As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 不启用曲线拟合ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 启用最小二乘法无常数项三次多项式拟合ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents 打开OToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents 保存SToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 复制CToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 帮助LToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents INTESTs数据文件inToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MicrosoftExcelxlsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents 中性转向点查找起始值ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ms2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ms2ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ms2ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ms2ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ms2ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem

#Region "非公开成员"

    Private stpath As String
    ''' <summary>
    ''' VB names are case-insensitive, so this String field shadows the TextBox type name inside the
    ''' class. That is why every control declaration above writes System.Windows.Forms.TextBox in
    ''' full.
    ''' </summary>
    Private textbox As String

    ''' <summary>
    ''' The eight arrays are declared without bounds, so each is Nothing until assigned or given a
    ''' size with ReDim. Reading Length or an element before that throws NullReferenceException.
    ''' </summary>
    Private Yrate_L() As Double
    Private Xrate_L() As Double
    Private Yangle_L() As Double
    Private Yany_L() As Double
    ''' <summary>
    ''' The _R arrays mirror the _L arrays by name only, and nothing here forces the two sides to
    ''' the same length.
    ''' </summary>
    Private Yrate_R() As Double
    Private Xrate_R() As Double
    Private Yangle_R() As Double
    Private Yany_R() As Double
    ''' <summary>
    ''' dt starts at 0. Dividing a Double by it gives Infinity or NaN instead of throwing, for
    ''' example 1.0 / 0 is Infinity and 0.0 / 0 is NaN.
    ''' </summary>
    Private dt As Double

    ''' <summary>
    ''' The field is Nothing until an instance is created, so any call through it before then fails.
    ''' </summary>
    Private tormerel_graph0 As TORMEREL_Graph_Menu ' 数据参考线和游标类

    ''' <summary>
    ''' String fields start as Nothing. VB's = and Len treat Nothing like "", but .NET methods such
    ''' as Length or Split called on it throw.
    ''' </summary>
    Private dataSt As String ' 拟合值

    ''' <summary>
    ''' Fsave and Spexit both start as False.
    ''' </summary>
    Private Fsave As Boolean ' 数据写入磁盘文件标志
    Private Savedata As String ' 一组输入数据文件

    Private Spexit As Boolean
    ''' <summary>
    ''' The single declaration gives all four variables the type Double, each starting at 0.
    ''' </summary>
    Private V10, V20, V30, V40 As Double

#End Region

#Region "TORMEREL_Begin"

    ''' <summary>
    ''' Because the declaration is Ansi, strings are converted through the system code page, and
    ''' characters outside it are lost. A ByVal String in a Declare is passed as a writable buffer,
    ''' so lpReturnedString must be pre-sized to at least nSize characters. For example, with a
    ''' buffer of Space(255), nSize 255 and a stored value of "abc", the call returns 3 and
    ''' Left(buffer, 3) gives the value. If the key is missing, lpDefault is copied instead. A
    ''' lpFileName without a path is looked up in the Windows directory.
    ''' </summary>
    Private Declare Ansi Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Int32, ByVal lpFileName As String) As Int32

    ''' <summary>
    ''' The call returns nonzero on success and zero on failure, and it creates the file and section
    ''' if they are absent. Passing Nothing as lpString deletes the key, and passing Nothing as
    ''' lpKeyName deletes the whole section.
    ''' </summary>
    Private Declare Ansi Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Int32

#End Region

End Class
