' Declares the fields behind a Windows Forms window: labels and text boxes laid out in table
' panels and group boxes, a tool strip with buttons and a split button, menu items, two context
' menus, file and folder dialogs, NI Measurement Studio LEDs, plots, an axis and a numeric editor,
' three forms timers and a serial port. Next to the controls it holds plain per-instance state:
' strings, counters, a time step, a rate, flags and several Doubles. Two kernel32 declarations let
' the class read and write INI-style profile files. None of these fields is Shared, so each open
' Frm5 has its own copy.
Imports NationalInstruments
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms
Imports NationalInstruments.Analysis

Imports System.Runtime.InteropServices
Imports System.Threading


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Private, unlike the Friend control fields below, so only code inside Frm5 can reach it; it
    ''' is Nothing until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend lets any code in the same assembly reach these controls, and WithEvents lets methods
    ''' bind to their events through Handles clauses; assigning a new object to the field moves
    ''' those bindings to the new object.
    ''' </summary>
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents XYToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Visual Basic allows Unicode letters in identifiers, so these menu-item names are ordinary
    ''' fields and must be referenced exactly as spelled, apart from letter case.
    ''' </summary>
    Friend WithEvents 网格开关ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XY平移ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Y方向平移ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Tick on a System.Windows.Forms.Timer is raised on the UI thread through the message loop, so
    ''' its handlers may touch the controls directly, but a long handler blocks painting and input
    ''' while it runs.
    ''' </summary>
    Friend WithEvents Timerdemo As System.Windows.Forms.Timer
    Friend WithEvents TimerDAQ As System.Windows.Forms.Timer
    ''' <summary>
    ''' SerialPort raises DataReceived on a thread-pool thread, not the UI thread, so a handler must
    ''' marshal through Invoke or BeginInvoke before it updates any control declared here.
    ''' </summary>
    Friend WithEvents SP1 As System.IO.Ports.SerialPort
    ''' <summary>
    ''' A third forms timer, with the same UI-thread Tick behaviour as the two above.
    ''' </summary>
    Friend WithEvents TimeSaveLed As System.Windows.Forms.Timer
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 选择ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 参与评分ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 保存ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 另存为ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Toolstart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Toolclose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 返回原始数据ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' An axis object from the NI UI library, not a control; WithEvents still lets handlers bind to
    ''' its events.
    ''' </summary>
    Friend WithEvents YAxis2 As NationalInstruments.UI.YAxis
    Friend WithEvents 黑色背景ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 白色背景ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Labelgb99 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents button12 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Led4 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Led5 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Led6 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led3 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Labelshow As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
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
    Friend WithEvents ToolStripMenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents INTESTs数据文件inToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MicrosoftExcelxlsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Typed as a plain TextBox rather than a ToolStripTextBox, so it sits in a container's
    ''' Controls collection and cannot be added to a ToolStrip's Items.
    ''' </summary>
    Friend WithEvents ToolStripTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Plot objects from the NI UI library, held as fields so code outside the designer can reach
    ''' them.
    ''' </summary>
    Friend WithEvents ComplexPlot1 As NationalInstruments.UI.ComplexPlot
    Friend WithEvents ComplexPlot2 As NationalInstruments.UI.ComplexPlot
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    ''' <summary>
    ''' A numeric entry control from the NI WindowsForms library; its Value property is a Double.
    ''' </summary>
    Friend WithEvents NumericEdit1 As NationalInstruments.UI.WindowsForms.NumericEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label

    ''' <summary>
    ''' Dim at class level declares a Private field; both strings start as Nothing, which the &amp;
    ''' operator treats as an empty string.
    ''' </summary>
    Dim stpath As String
    ''' <summary>
    ''' Names in Visual Basic ignore case, so inside Frm5 an unqualified TextBox can bind to this
    ''' String field instead of the control type; the control declarations above are written fully
    ''' qualified.
    ''' </summary>
    Dim textbox As String
    '定义数组 angle_data2,Torque_data2，Vauto_data2
    ''' <summary>
    ''' Nothing until assigned, the same as the other unsized arrays.
    ''' </summary>
    Dim Allst() As String
    ''' <summary>
    ''' In VB.NET one As clause covers every name in the list, so both are 64-bit Long and both
    ''' start at 0.
    ''' </summary>
    Dim NowLine, AllLine As Long
    ''' <summary>
    ''' Starts at 0 until code assigns it.
    ''' </summary>
    Dim lastPoint As Integer
    ''' <summary>
    ''' Starts at 0.0; dividing a Double by it before it is set yields Infinity or NaN instead of
    ''' raising an exception, e.g. 5.0 / 0.0 gives Infinity.
    ''' </summary>
    Dim dt As Double
    ''' <summary>
    ''' Typed as TORMEREL.TORMEREL_Graph_Menu; both fields stay Nothing until assigned, so any
    ''' member access on them before that raises NullReferenceException.
    ''' </summary>
    Dim tormerel_graph0 As TORMEREL.TORMEREL_Graph_Menu
    Dim tormerel_graph1 As TORMEREL.TORMEREL_Graph_Menu
    ''' <summary>
    ''' All three are Double because the single As clause applies to the whole list; each starts at
    ''' 0.0.
    ''' </summary>
    Dim Vsd0, Vlj0, Vzj0 As Double
    Dim Vsd As Double
    ''' <summary>
    ''' Starts as Nothing, like the other String fields.
    ''' </summary>
    Dim dataSt As String      '数据文件
    ''' <summary>
    ''' Single keeps about seven significant digits; in an expression with a Double it widens to
    ''' Double, e.g. Rate * dt is evaluated as Double.
    ''' </summary>
    Dim Rate As Single
    ''' <summary>
    ''' Boolean fields start as False.
    ''' </summary>
    Dim Fsave As Boolean
    Dim Savedata As String

    ''' <summary>
    ''' Starts as False and is not changed anywhere in this class.
    ''' </summary>
    Dim sp1Exit As Boolean
    '原始数据标记：若有原始数据曲线显示在Y0,Y1,Y2上则为真

#Region "win32 api"
    ''' <summary>
    ''' Ansi with the A alias makes the marshaller convert each String to ANSI; the caller must pass
    ''' a buffer already nSize characters long, e.g. Space(255) with nSize 255, and the return value
    ''' is the count of characters copied without the terminating null, so a stored value "abc"
    ''' returns 3 and Left(buffer, 3) recovers it. If lpFileName has no full path, Windows looks for
    ''' the file in the Windows directory.
    ''' </summary>
    Private Declare Ansi Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Int32, ByVal lpFileName As String) As Int32
    ''' <summary>
    ''' Creates the file, section and key as needed and returns nonzero on success; passing Nothing
    ''' for lpString deletes the key, and passing Nothing for lpKeyName deletes the whole section.
    ''' </summary>
    Private Declare Ansi Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Int32
#End Region
End Class
