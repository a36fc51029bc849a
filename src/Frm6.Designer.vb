Imports NationalInstruments.UI.WindowsForms
Imports System.IO.Ports
Imports NationalInstruments.UI
Partial Class Frm6
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm6))
        Me.指定范围ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.关于ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.自动ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.自动范围ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.指定范围ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.复制曲线ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.黑色背景ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.白色背景ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.黑色背景ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.白色背景ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.满幅显示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.XToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Y方向平移ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XY平移ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Y放大ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XYToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.网格开关ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemT1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemT2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemT3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemT4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemT5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemT6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.所有数据ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.INTESTs数据文件inToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MicrosoftExcelxlsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.complexPlot = New NationalInstruments.UI.ComplexPlot()
        Me.complexXAxis = New NationalInstruments.UI.ComplexXAxis()
        Me.complexYAxis = New NationalInstruments.UI.ComplexYAxis()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.YAxis1 = New NationalInstruments.UI.YAxis()
        Me.XAxis1 = New NationalInstruments.UI.XAxis()
        Me.WaveformPlot3 = New NationalInstruments.UI.WaveformPlot()
        Me.WaveformPlot2 = New NationalInstruments.UI.WaveformPlot()
        Me.WaveformPlot1 = New NationalInstruments.UI.WaveformPlot()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.plotTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.WaveformGraph1 = New NationalInstruments.UI.WindowsForms.WaveformGraph()
        Me.WaveformPlot4 = New NationalInstruments.UI.WaveformPlot()
        Me.complexGraph = New NationalInstruments.UI.WindowsForms.ComplexGraph()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.MainMenu = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.选择曲线ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.不启用曲线拟合ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.启用最小二乘法无常数项三次多项式拟合ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.中性转向点查找起始值ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ms2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ms2ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ms2ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ms2ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ms2ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.参与评分ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.保存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.另存为ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.xyGraph1 = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.ScatterPlot1 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis2 = New NationalInstruments.UI.XAxis()
        Me.YAxis2 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot2 = New NationalInstruments.UI.ScatterPlot()
        Me.YAxis3 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot3 = New NationalInstruments.UI.ScatterPlot()
        Me.YAxis4 = New NationalInstruments.UI.YAxis()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Led6 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led5 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led4 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led3 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Toolstart = New System.Windows.Forms.ToolStripMenuItem()
        Me.Toolclose = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.SP1 = New System.IO.Ports.SerialPort(Me.components)
        Me.TimeSaveLed = New System.Windows.Forms.Timer(Me.components)
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.返回原始数据ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Labelshow = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Led7 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Numericdt = New NationalInstruments.UI.WindowsForms.NumericEdit()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Labelgb99 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.打开OToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.保存SToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.复制CToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.帮助LToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTextBox2 = New System.Windows.Forms.TextBox()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.WaveformGraph1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.complexGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainMenu.SuspendLayout()
        CType(Me.xyGraph1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Led6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.Led7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Numericdt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        '指定范围ToolStripMenuItem1
        '
        Me.指定范围ToolStripMenuItem1.Name = "指定范围ToolStripMenuItem1"
        Me.指定范围ToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.指定范围ToolStripMenuItem1.Text = "指定范围"
        '
        '关于ToolStripMenuItem
        '
        Me.关于ToolStripMenuItem.Name = "关于ToolStripMenuItem"
        Me.关于ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.关于ToolStripMenuItem.Text = "关于"
        '
        'YToolStripMenuItem
        '
        Me.YToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.自动ToolStripMenuItem, Me.指定范围ToolStripMenuItem1})
        Me.YToolStripMenuItem.Name = "YToolStripMenuItem"
        Me.YToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.YToolStripMenuItem.Text = "Y轴"
        '
        '自动ToolStripMenuItem
        '
        Me.自动ToolStripMenuItem.Name = "自动ToolStripMenuItem"
        Me.自动ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.自动ToolStripMenuItem.Text = "自动范围"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(124, 22)
        Me.ToolStripMenuItem6.Text = "标准参考"
        '
        '自动范围ToolStripMenuItem
        '
        Me.自动范围ToolStripMenuItem.Name = "自动范围ToolStripMenuItem"
        Me.自动范围ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.自动范围ToolStripMenuItem.Text = "自动范围"
        '
        'XToolStripMenuItem
        '
        Me.XToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.自动范围ToolStripMenuItem, Me.指定范围ToolStripMenuItem})
        Me.XToolStripMenuItem.Name = "XToolStripMenuItem"
        Me.XToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.XToolStripMenuItem.Text = "X轴"
        '
        '指定范围ToolStripMenuItem
        '
        Me.指定范围ToolStripMenuItem.Name = "指定范围ToolStripMenuItem"
        Me.指定范围ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.指定范围ToolStripMenuItem.Text = "指定范围"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem6, Me.关于ToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(61, 21)
        Me.HelpToolStripMenuItem.Text = "帮助(&H)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.复制曲线ToolStripMenuItem, Me.ToolStripMenuItem11, Me.ToolStripSeparator1, Me.ToolStripMenuItem3, Me.ToolStripSeparator2, Me.网格开关ToolStripMenuItem, Me.ToolStripMenuItem5, Me.XToolStripMenuItem, Me.YToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(61, 21)
        Me.ToolStripMenuItem1.Text = "显示(&D)"
        '
        '复制曲线ToolStripMenuItem
        '
        Me.复制曲线ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.黑色背景ToolStripMenuItem, Me.白色背景ToolStripMenuItem})
        Me.复制曲线ToolStripMenuItem.Name = "复制曲线ToolStripMenuItem"
        Me.复制曲线ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.复制曲线ToolStripMenuItem.Text = "复制数据曲线"
        '
        '黑色背景ToolStripMenuItem
        '
        Me.黑色背景ToolStripMenuItem.Name = "黑色背景ToolStripMenuItem"
        Me.黑色背景ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.黑色背景ToolStripMenuItem.Text = "黑色背景"
        '
        '白色背景ToolStripMenuItem
        '
        Me.白色背景ToolStripMenuItem.Name = "白色背景ToolStripMenuItem"
        Me.白色背景ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.白色背景ToolStripMenuItem.Text = "白色背景"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.黑色背景ToolStripMenuItem1, Me.白色背景ToolStripMenuItem1})
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(148, 22)
        Me.ToolStripMenuItem11.Text = "复制结果曲线"
        '
        '黑色背景ToolStripMenuItem1
        '
        Me.黑色背景ToolStripMenuItem1.Name = "黑色背景ToolStripMenuItem1"
        Me.黑色背景ToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.黑色背景ToolStripMenuItem1.Text = "黑色背景"
        '
        '白色背景ToolStripMenuItem1
        '
        Me.白色背景ToolStripMenuItem1.Name = "白色背景ToolStripMenuItem1"
        Me.白色背景ToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.白色背景ToolStripMenuItem1.Text = "白色背景"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(145, 6)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.满幅显示ToolStripMenuItem, Me.ToolStripSeparator3, Me.ToolStripMenuItem4, Me.XToolStripMenuItem1, Me.Y方向平移ToolStripMenuItem, Me.XY平移ToolStripMenuItem, Me.XToolStripMenuItem2, Me.Y放大ToolStripMenuItem, Me.XYToolStripMenuItem})
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(148, 22)
        Me.ToolStripMenuItem3.Text = "显示工具"
        '
        '满幅显示ToolStripMenuItem
        '
        Me.满幅显示ToolStripMenuItem.Name = "满幅显示ToolStripMenuItem"
        Me.满幅显示ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.满幅显示ToolStripMenuItem.Text = "满幅显示"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(145, 6)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(148, 22)
        Me.ToolStripMenuItem4.Text = "十字光标取点"
        '
        'XToolStripMenuItem1
        '
        Me.XToolStripMenuItem1.Name = "XToolStripMenuItem1"
        Me.XToolStripMenuItem1.Size = New System.Drawing.Size(148, 22)
        Me.XToolStripMenuItem1.Text = "X方向平移"
        '
        'Y方向平移ToolStripMenuItem
        '
        Me.Y方向平移ToolStripMenuItem.Name = "Y方向平移ToolStripMenuItem"
        Me.Y方向平移ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.Y方向平移ToolStripMenuItem.Text = "Y方向平移"
        '
        'XY平移ToolStripMenuItem
        '
        Me.XY平移ToolStripMenuItem.Name = "XY平移ToolStripMenuItem"
        Me.XY平移ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.XY平移ToolStripMenuItem.Text = "XY方向平移"
        '
        'XToolStripMenuItem2
        '
        Me.XToolStripMenuItem2.Name = "XToolStripMenuItem2"
        Me.XToolStripMenuItem2.Size = New System.Drawing.Size(148, 22)
        Me.XToolStripMenuItem2.Text = "X方向放大"
        '
        'Y放大ToolStripMenuItem
        '
        Me.Y放大ToolStripMenuItem.Name = "Y放大ToolStripMenuItem"
        Me.Y放大ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.Y放大ToolStripMenuItem.Text = "Y方向放大"
        '
        'XYToolStripMenuItem
        '
        Me.XYToolStripMenuItem.Name = "XYToolStripMenuItem"
        Me.XYToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.XYToolStripMenuItem.Text = "XY方向放大"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(145, 6)
        '
        '网格开关ToolStripMenuItem
        '
        Me.网格开关ToolStripMenuItem.Name = "网格开关ToolStripMenuItem"
        Me.网格开关ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.网格开关ToolStripMenuItem.Text = "网格开关"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(148, 22)
        Me.ToolStripMenuItem5.Text = "清除曲线"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemT1, Me.ToolStripMenuItemT2, Me.ToolStripMenuItemT3, Me.ToolStripMenuItemT4, Me.ToolStripMenuItemT5, Me.ToolStripMenuItemT6, Me.ToolStripMenuItem2, Me.ToolStripMenuItem9})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(59, 21)
        Me.ToolsToolStripMenuItem.Text = "工具(&T)"
        '
        'ToolStripMenuItemT1
        '
        Me.ToolStripMenuItemT1.Name = "ToolStripMenuItemT1"
        Me.ToolStripMenuItemT1.Size = New System.Drawing.Size(268, 22)
        Me.ToolStripMenuItemT1.Text = "汽车左转弯时转弯半径比特性"
        '
        'ToolStripMenuItemT2
        '
        Me.ToolStripMenuItemT2.Name = "ToolStripMenuItemT2"
        Me.ToolStripMenuItemT2.Size = New System.Drawing.Size(268, 22)
        Me.ToolStripMenuItemT2.Text = "汽车左转弯时前后轴侧偏角差值特性"
        '
        'ToolStripMenuItemT3
        '
        Me.ToolStripMenuItemT3.Name = "ToolStripMenuItemT3"
        Me.ToolStripMenuItemT3.Size = New System.Drawing.Size(268, 22)
        Me.ToolStripMenuItemT3.Text = "汽车左转弯时车箱侧倾角特性"
        '
        'ToolStripMenuItemT4
        '
        Me.ToolStripMenuItemT4.Name = "ToolStripMenuItemT4"
        Me.ToolStripMenuItemT4.Size = New System.Drawing.Size(268, 22)
        Me.ToolStripMenuItemT4.Text = "汽车右转弯时转弯半径比特性"
        '
        'ToolStripMenuItemT5
        '
        Me.ToolStripMenuItemT5.Name = "ToolStripMenuItemT5"
        Me.ToolStripMenuItemT5.Size = New System.Drawing.Size(268, 22)
        Me.ToolStripMenuItemT5.Text = "汽车右转弯时前后轴侧偏角差值特性"
        '
        'ToolStripMenuItemT6
        '
        Me.ToolStripMenuItemT6.Name = "ToolStripMenuItemT6"
        Me.ToolStripMenuItemT6.Size = New System.Drawing.Size(268, 22)
        Me.ToolStripMenuItemT6.Text = "汽车右转弯时车箱侧倾角特性"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(265, 6)
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(268, 22)
        Me.ToolStripMenuItem9.Text = "设置串口..."
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItem8.Text = "退出程序"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.所有数据ToolStripMenuItem, Me.ToolStripMenuItem16, Me.ToolStripSeparator5, Me.ToolStripMenuItem12, Me.ToolStripSeparator6, Me.ToolStripMenuItem8})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(58, 21)
        Me.FileToolStripMenuItem.Text = "文件(&F)"
        '
        '所有数据ToolStripMenuItem
        '
        Me.所有数据ToolStripMenuItem.Name = "所有数据ToolStripMenuItem"
        Me.所有数据ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.所有数据ToolStripMenuItem.Text = "导入文件"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.INTESTs数据文件inToolStripMenuItem, Me.MicrosoftExcelxlsToolStripMenuItem})
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItem16.Text = "导出数据到文件"
        Me.ToolStripMenuItem16.ToolTipText = "只导出光标间数据，没有显示光标则导出全部"
        '
        'INTESTs数据文件inToolStripMenuItem
        '
        Me.INTESTs数据文件inToolStripMenuItem.Name = "INTESTs数据文件inToolStripMenuItem"
        Me.INTESTs数据文件inToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.INTESTs数据文件inToolStripMenuItem.Text = "intest数据文件(*.in)"
        Me.INTESTs数据文件inToolStripMenuItem.ToolTipText = "只导出光标间数据，没有显示光标则导出全部"
        '
        'MicrosoftExcelxlsToolStripMenuItem
        '
        Me.MicrosoftExcelxlsToolStripMenuItem.Name = "MicrosoftExcelxlsToolStripMenuItem"
        Me.MicrosoftExcelxlsToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.MicrosoftExcelxlsToolStripMenuItem.Text = "Microsoft Excel(*.xls)"
        Me.MicrosoftExcelxlsToolStripMenuItem.ToolTipText = "只导出光标间数据，没有显示光标则导出全部"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(169, 6)
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItem12.Text = "读取环境变量信息"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(169, 6)
        '
        'complexPlot
        '
        Me.complexPlot.ArrowDisplayMode = NationalInstruments.UI.PlotArrowDisplayMode.CreateAutomaticMode()
        Me.complexPlot.XAxis = Me.complexXAxis
        Me.complexPlot.YAxis = Me.complexYAxis
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(431, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(338, 17)
        Me.ToolStripStatusLabel2.Spring = True
        Me.ToolStripStatusLabel2.Text = "示例仪器有限公司"
        '
        'YAxis1
        '
        Me.YAxis1.MajorDivisions.GridColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.YAxis1.MajorDivisions.GridVisible = True
        Me.YAxis1.MinorDivisions.GridVisible = True
        '
        'XAxis1
        '
        Me.XAxis1.MajorDivisions.GridColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.XAxis1.MajorDivisions.GridVisible = True
        Me.XAxis1.MinorDivisions.GridVisible = True
        Me.XAxis1.MinorDivisions.TickVisible = True
        '
        'WaveformPlot3
        '
        Me.WaveformPlot3.LineColor = System.Drawing.Color.Red
        Me.WaveformPlot3.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.WaveformPlot3.XAxis = Me.XAxis1
        Me.WaveformPlot3.YAxis = Me.YAxis1
        '
        'WaveformPlot2
        '
        Me.WaveformPlot2.LineColor = System.Drawing.Color.Yellow
        Me.WaveformPlot2.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.WaveformPlot2.XAxis = Me.XAxis1
        Me.WaveformPlot2.YAxis = Me.YAxis1
        '
        'WaveformPlot1
        '
        Me.WaveformPlot1.XAxis = Me.XAxis1
        Me.WaveformPlot1.YAxis = Me.YAxis1
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'plotTimer
        '
        Me.plotTimer.Enabled = True
        Me.plotTimer.Interval = 200
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.AutoSize = False
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(231, 17)
        Me.ToolStripStatusLabel3.Text = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox2.Location = New System.Drawing.Point(14, 449)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(590, 243)
        Me.GroupBox2.TabIndex = 53
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "各次试验结果："
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 10
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox37, 9, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox36, 8, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox35, 7, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox34, 6, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox33, 5, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox32, 4, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox31, 3, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox30, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox29, 9, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox28, 8, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox27, 7, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox26, 6, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox25, 5, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox24, 4, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox23, 3, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox22, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox20, 8, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox19, 7, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox18, 6, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox17, 5, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox16, 4, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox15, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox14, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label35, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label34, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label33, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label32, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label31, 9, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label30, 8, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label29, 7, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label28, 6, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label27, 5, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label26, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label25, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label24, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label23, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label22, 6, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label21, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label20, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox21, 9, 2)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 17)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(584, 223)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'TextBox37
        '
        Me.TextBox37.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox37.Location = New System.Drawing.Point(530, 189)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(50, 21)
        Me.TextBox37.TabIndex = 40
        '
        'TextBox36
        '
        Me.TextBox36.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox36.Location = New System.Drawing.Point(478, 189)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(45, 21)
        Me.TextBox36.TabIndex = 39
        '
        'TextBox35
        '
        Me.TextBox35.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox35.Location = New System.Drawing.Point(426, 189)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(45, 21)
        Me.TextBox35.TabIndex = 38
        '
        'TextBox34
        '
        Me.TextBox34.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox34.Location = New System.Drawing.Point(374, 189)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(45, 21)
        Me.TextBox34.TabIndex = 37
        '
        'TextBox33
        '
        Me.TextBox33.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox33.Location = New System.Drawing.Point(322, 189)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(45, 21)
        Me.TextBox33.TabIndex = 36
        '
        'TextBox32
        '
        Me.TextBox32.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox32.Location = New System.Drawing.Point(270, 189)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(45, 21)
        Me.TextBox32.TabIndex = 35
        '
        'TextBox31
        '
        Me.TextBox31.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox31.Location = New System.Drawing.Point(218, 189)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(45, 21)
        Me.TextBox31.TabIndex = 34
        '
        'TextBox30
        '
        Me.TextBox30.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox30.Location = New System.Drawing.Point(166, 189)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(45, 21)
        Me.TextBox30.TabIndex = 33
        '
        'TextBox29
        '
        Me.TextBox29.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox29.Location = New System.Drawing.Point(530, 144)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(50, 21)
        Me.TextBox29.TabIndex = 32
        '
        'TextBox28
        '
        Me.TextBox28.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox28.Location = New System.Drawing.Point(478, 144)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(45, 21)
        Me.TextBox28.TabIndex = 31
        '
        'TextBox27
        '
        Me.TextBox27.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox27.Location = New System.Drawing.Point(426, 144)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(45, 21)
        Me.TextBox27.TabIndex = 30
        '
        'TextBox26
        '
        Me.TextBox26.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox26.Location = New System.Drawing.Point(374, 144)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(45, 21)
        Me.TextBox26.TabIndex = 29
        '
        'TextBox25
        '
        Me.TextBox25.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox25.Location = New System.Drawing.Point(322, 144)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(45, 21)
        Me.TextBox25.TabIndex = 28
        '
        'TextBox24
        '
        Me.TextBox24.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox24.Location = New System.Drawing.Point(270, 144)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(45, 21)
        Me.TextBox24.TabIndex = 27
        '
        'TextBox23
        '
        Me.TextBox23.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox23.Location = New System.Drawing.Point(218, 144)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(45, 21)
        Me.TextBox23.TabIndex = 26
        '
        'TextBox22
        '
        Me.TextBox22.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox22.Location = New System.Drawing.Point(166, 144)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(45, 21)
        Me.TextBox22.TabIndex = 25
        '
        'TextBox20
        '
        Me.TextBox20.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox20.Location = New System.Drawing.Point(478, 100)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(45, 21)
        Me.TextBox20.TabIndex = 23
        '
        'TextBox19
        '
        Me.TextBox19.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox19.Location = New System.Drawing.Point(426, 100)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(45, 21)
        Me.TextBox19.TabIndex = 22
        '
        'TextBox18
        '
        Me.TextBox18.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox18.Location = New System.Drawing.Point(374, 100)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(45, 21)
        Me.TextBox18.TabIndex = 21
        '
        'TextBox17
        '
        Me.TextBox17.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox17.Location = New System.Drawing.Point(322, 100)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(45, 21)
        Me.TextBox17.TabIndex = 20
        '
        'TextBox16
        '
        Me.TextBox16.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox16.Location = New System.Drawing.Point(270, 100)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(45, 21)
        Me.TextBox16.TabIndex = 19
        '
        'TextBox15
        '
        Me.TextBox15.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox15.Location = New System.Drawing.Point(218, 100)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(45, 21)
        Me.TextBox15.TabIndex = 18
        '
        'TextBox14
        '
        Me.TextBox14.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox14.Location = New System.Drawing.Point(166, 100)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(45, 21)
        Me.TextBox14.TabIndex = 17
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.SystemColors.Control
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label35.ForeColor = System.Drawing.Color.Blue
        Me.Label35.Location = New System.Drawing.Point(85, 177)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(74, 45)
        Me.Label35.TabIndex = 16
        Me.Label35.Text = "K,°/m/s^2"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label35, "车箱侧倾角与侧向加速度关系曲线上侧向加速度值为2 m/s""处的平均斜度")
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.SystemColors.Control
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label34.ForeColor = System.Drawing.Color.Blue
        Me.Label34.Location = New System.Drawing.Point(85, 133)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(74, 43)
        Me.Label34.TabIndex = 15
        Me.Label34.Text = "U,°/m/s^2"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label34, "按前、后桥侧偏角差值与侧向加速度关系曲线上侧向加速度值为2 m/s'处的平均斜率(纵坐标值除以横坐标值)")
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.SystemColors.Control
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label33.ForeColor = System.Drawing.Color.Blue
        Me.Label33.Location = New System.Drawing.Point(4, 133)
        Me.Label33.Name = "Label33"
        Me.TableLayoutPanel2.SetRowSpan(Me.Label33, 2)
        Me.Label33.Size = New System.Drawing.Size(74, 89)
        Me.Label33.TabIndex = 14
        Me.Label33.Text = "侧向加速度ay=2m/s^2时"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label32, 2)
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label32.ForeColor = System.Drawing.Color.Blue
        Me.Label32.Location = New System.Drawing.Point(4, 89)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(155, 43)
        Me.Label32.TabIndex = 13
        Me.Label32.Text = "中性转向点 an,m/s^2"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label32, "前、后桥侧偏角差与侧向加速度关系曲线上，斜率为零处" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "的侧向加速度值")
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label31.ForeColor = System.Drawing.Color.Blue
        Me.Label31.Location = New System.Drawing.Point(530, 45)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(50, 43)
        Me.Label31.TabIndex = 12
        Me.Label31.Text = "均　值"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.SystemColors.Control
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label30.ForeColor = System.Drawing.Color.Blue
        Me.Label30.Location = New System.Drawing.Point(478, 45)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(45, 43)
        Me.Label30.TabIndex = 11
        Me.Label30.Text = "第三次"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.SystemColors.Control
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label29.ForeColor = System.Drawing.Color.Blue
        Me.Label29.Location = New System.Drawing.Point(426, 45)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(45, 43)
        Me.Label29.TabIndex = 10
        Me.Label29.Text = "第二次"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.SystemColors.Control
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label28.ForeColor = System.Drawing.Color.Blue
        Me.Label28.Location = New System.Drawing.Point(374, 45)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(45, 43)
        Me.Label28.TabIndex = 9
        Me.Label28.Text = "第一次"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label27.ForeColor = System.Drawing.Color.Blue
        Me.Label27.Location = New System.Drawing.Point(322, 45)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(45, 43)
        Me.Label27.TabIndex = 8
        Me.Label27.Text = "均　值"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label26.ForeColor = System.Drawing.Color.Blue
        Me.Label26.Location = New System.Drawing.Point(270, 45)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(45, 43)
        Me.Label26.TabIndex = 7
        Me.Label26.Text = "第三次"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label25.ForeColor = System.Drawing.Color.Blue
        Me.Label25.Location = New System.Drawing.Point(218, 45)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(45, 43)
        Me.Label25.TabIndex = 6
        Me.Label25.Text = "第二次"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label24.ForeColor = System.Drawing.Color.Blue
        Me.Label24.Location = New System.Drawing.Point(166, 45)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(45, 43)
        Me.Label24.TabIndex = 5
        Me.Label24.Text = "第一次"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label23, 2)
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.Location = New System.Drawing.Point(4, 45)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(155, 43)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "参    数"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label22, 4)
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label22.Location = New System.Drawing.Point(374, 1)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(206, 43)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "右    转"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label21, 4)
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label21.Location = New System.Drawing.Point(166, 1)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(201, 43)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "左    转"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label20, 2)
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label20.Location = New System.Drawing.Point(4, 1)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(155, 43)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "方　　　向 >"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox21
        '
        Me.TextBox21.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox21.Location = New System.Drawing.Point(530, 100)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(50, 21)
        Me.TextBox21.TabIndex = 24
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 704)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1015, 22)
        Me.StatusStrip1.TabIndex = 42
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'WaveformGraph1
        '
        Me.WaveformGraph1.Caption = "测试数据曲线"
        Me.WaveformGraph1.CaptionFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WaveformGraph1.Location = New System.Drawing.Point(11, 52)
        Me.WaveformGraph1.Name = "WaveformGraph1"
        Me.WaveformGraph1.Plots.AddRange(New NationalInstruments.UI.WaveformPlot() {Me.WaveformPlot1, Me.WaveformPlot2, Me.WaveformPlot3, Me.WaveformPlot4})
        Me.WaveformGraph1.Size = New System.Drawing.Size(759, 354)
        Me.WaveformGraph1.TabIndex = 56
        Me.WaveformGraph1.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis1})
        Me.WaveformGraph1.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis1})
        '
        'WaveformPlot4
        '
        Me.WaveformPlot4.LineColor = System.Drawing.Color.Cyan
        Me.WaveformPlot4.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.WaveformPlot4.XAxis = Me.XAxis1
        Me.WaveformPlot4.YAxis = Me.YAxis1
        '
        'complexGraph
        '
        Me.complexGraph.Caption = "转向轻便性行使路径"
        Me.complexGraph.CaptionFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.complexGraph.Location = New System.Drawing.Point(10, 52)
        Me.complexGraph.Name = "complexGraph"
        Me.complexGraph.Plots.AddRange(New NationalInstruments.UI.ComplexPlot() {Me.complexPlot})
        Me.complexGraph.Size = New System.Drawing.Size(760, 354)
        Me.complexGraph.TabIndex = 55
        Me.complexGraph.XAxes.AddRange(New NationalInstruments.UI.ComplexXAxis() {Me.complexXAxis})
        Me.complexGraph.YAxes.AddRange(New NationalInstruments.UI.ComplexYAxis() {Me.complexYAxis})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(845, 427)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(11, 12)
        Me.Label5.TabIndex = 51
        Me.Label5.Text = "M"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.DecimalPlaces = 3
        Me.NumericUpDown1.Enabled = False
        Me.NumericUpDown1.Location = New System.Drawing.Point(780, 423)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(59, 21)
        Me.NumericUpDown1.TabIndex = 50
        Me.NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(709, 427)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 49
        Me.Label4.Text = "汽车轴距："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label3.Location = New System.Drawing.Point(294, 427)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "车身侧倾角"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.Location = New System.Drawing.Point(170, 427)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 12)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "汽车前进车速"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Location = New System.Drawing.Point(42, 427)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 12)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "汽车橫摆角速度 "
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.Red
        Me.TextBox4.Location = New System.Drawing.Point(264, 423)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(24, 21)
        Me.TextBox4.TabIndex = 45
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.Yellow
        Me.TextBox3.Location = New System.Drawing.Point(146, 423)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(24, 21)
        Me.TextBox3.TabIndex = 43
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.Lime
        Me.TextBox2.Location = New System.Drawing.Point(14, 423)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(24, 21)
        Me.TextBox2.TabIndex = 44
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.ToolStripMenuItem1, Me.ToolStripMenuItem10, Me.ToolStripMenuItem14, Me.参与评分ToolStripMenuItem, Me.HelpToolStripMenuItem, Me.ToolStripTextBox1})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(1015, 25)
        Me.MainMenu.TabIndex = 41
        Me.MainMenu.Text = "MenuStrip1"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.选择曲线ToolStripMenuItem})
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(88, 21)
        Me.ToolStripMenuItem10.Text = "曲线处理(&W)"
        '
        '选择曲线ToolStripMenuItem
        '
        Me.选择曲线ToolStripMenuItem.Name = "选择曲线ToolStripMenuItem"
        Me.选择曲线ToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.选择曲线ToolStripMenuItem.Text = "曲线计算及滤波"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.不启用曲线拟合ToolStripMenuItem, Me.启用最小二乘法无常数项三次多项式拟合ToolStripMenuItem, Me.中性转向点查找起始值ToolStripMenuItem})
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(68, 21)
        Me.ToolStripMenuItem14.Text = "算法设置"
        '
        '不启用曲线拟合ToolStripMenuItem
        '
        Me.不启用曲线拟合ToolStripMenuItem.Name = "不启用曲线拟合ToolStripMenuItem"
        Me.不启用曲线拟合ToolStripMenuItem.Size = New System.Drawing.Size(292, 22)
        Me.不启用曲线拟合ToolStripMenuItem.Text = "不启用曲线拟合"
        '
        '启用最小二乘法无常数项三次多项式拟合ToolStripMenuItem
        '
        Me.启用最小二乘法无常数项三次多项式拟合ToolStripMenuItem.Checked = True
        Me.启用最小二乘法无常数项三次多项式拟合ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.启用最小二乘法无常数项三次多项式拟合ToolStripMenuItem.Name = "启用最小二乘法无常数项三次多项式拟合ToolStripMenuItem"
        Me.启用最小二乘法无常数项三次多项式拟合ToolStripMenuItem.Size = New System.Drawing.Size(292, 22)
        Me.启用最小二乘法无常数项三次多项式拟合ToolStripMenuItem.Text = "启用最小二乘法无常数项三次多项式拟合"
        '
        '中性转向点查找起始值ToolStripMenuItem
        '
        Me.中性转向点查找起始值ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Ms2ToolStripMenuItem, Me.Ms2ToolStripMenuItem1, Me.Ms2ToolStripMenuItem2, Me.Ms2ToolStripMenuItem3, Me.Ms2ToolStripMenuItem4})
        Me.中性转向点查找起始值ToolStripMenuItem.Name = "中性转向点查找起始值ToolStripMenuItem"
        Me.中性转向点查找起始值ToolStripMenuItem.Size = New System.Drawing.Size(292, 22)
        Me.中性转向点查找起始值ToolStripMenuItem.Text = "中性转向点查找起始值"
        '
        'Ms2ToolStripMenuItem
        '
        Me.Ms2ToolStripMenuItem.Checked = True
        Me.Ms2ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Ms2ToolStripMenuItem.Name = "Ms2ToolStripMenuItem"
        Me.Ms2ToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.Ms2ToolStripMenuItem.Text = "0.5m/s^2"
        '
        'Ms2ToolStripMenuItem1
        '
        Me.Ms2ToolStripMenuItem1.Name = "Ms2ToolStripMenuItem1"
        Me.Ms2ToolStripMenuItem1.Size = New System.Drawing.Size(131, 22)
        Me.Ms2ToolStripMenuItem1.Text = "1.0m/s^2"
        '
        'Ms2ToolStripMenuItem2
        '
        Me.Ms2ToolStripMenuItem2.Name = "Ms2ToolStripMenuItem2"
        Me.Ms2ToolStripMenuItem2.Size = New System.Drawing.Size(131, 22)
        Me.Ms2ToolStripMenuItem2.Text = "1.5m/s^2"
        '
        'Ms2ToolStripMenuItem3
        '
        Me.Ms2ToolStripMenuItem3.Name = "Ms2ToolStripMenuItem3"
        Me.Ms2ToolStripMenuItem3.Size = New System.Drawing.Size(131, 22)
        Me.Ms2ToolStripMenuItem3.Text = "2.0m/s^2"
        '
        'Ms2ToolStripMenuItem4
        '
        Me.Ms2ToolStripMenuItem4.Name = "Ms2ToolStripMenuItem4"
        Me.Ms2ToolStripMenuItem4.Size = New System.Drawing.Size(131, 22)
        Me.Ms2ToolStripMenuItem4.Text = "2.5m/s^2"
        '
        '参与评分ToolStripMenuItem
        '
        Me.参与评分ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.保存ToolStripMenuItem, Me.另存为ToolStripMenuItem})
        Me.参与评分ToolStripMenuItem.Name = "参与评分ToolStripMenuItem"
        Me.参与评分ToolStripMenuItem.Size = New System.Drawing.Size(59, 21)
        Me.参与评分ToolStripMenuItem.Text = "评分(&S)"
        '
        '保存ToolStripMenuItem
        '
        Me.保存ToolStripMenuItem.Name = "保存ToolStripMenuItem"
        Me.保存ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.保存ToolStripMenuItem.Text = "保存评分参数"
        '
        '另存为ToolStripMenuItem
        '
        Me.另存为ToolStripMenuItem.Name = "另存为ToolStripMenuItem"
        Me.另存为ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.另存为ToolStripMenuItem.Text = "另存为"
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(12, 21)
        '
        'xyGraph1
        '
        Me.xyGraph1.Caption = "结果曲线（红、黄、蓝代表第1、2、3次试验）"
        Me.xyGraph1.CaptionFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xyGraph1.InteractionMode = CType(((((((NationalInstruments.UI.GraphInteractionModes.ZoomX Or NationalInstruments.UI.GraphInteractionModes.ZoomY) _
            Or NationalInstruments.UI.GraphInteractionModes.ZoomAroundPoint) _
            Or NationalInstruments.UI.GraphInteractionModes.PanX) _
            Or NationalInstruments.UI.GraphInteractionModes.PanY) _
            Or NationalInstruments.UI.GraphInteractionModes.DragCursor) _
            Or NationalInstruments.UI.GraphInteractionModes.DragAnnotationCaption) _
            Or NationalInstruments.UI.GraphInteractionModes.EditRange, NationalInstruments.UI.GraphInteractionModes)
        Me.xyGraph1.Location = New System.Drawing.Point(609, 449)
        Me.xyGraph1.Name = "xyGraph1"
        Me.xyGraph1.PlotAreaColor = System.Drawing.Color.DarkGray
        Me.xyGraph1.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot1, Me.ScatterPlot2, Me.ScatterPlot3})
        Me.xyGraph1.Size = New System.Drawing.Size(394, 243)
        Me.xyGraph1.TabIndex = 59
        Me.xyGraph1.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis2})
        Me.xyGraph1.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis2, Me.YAxis3, Me.YAxis4})
        '
        'ScatterPlot1
        '
        Me.ScatterPlot1.LineColor = System.Drawing.Color.Red
        Me.ScatterPlot1.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot1.XAxis = Me.XAxis2
        Me.ScatterPlot1.YAxis = Me.YAxis2
        '
        'XAxis2
        '
        Me.XAxis2.Caption = "ay m/s^2"
        Me.XAxis2.MajorDivisions.GridColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.XAxis2.MajorDivisions.GridVisible = True
        Me.XAxis2.MinorDivisions.GridVisible = True
        '
        'YAxis2
        '
        Me.YAxis2.Caption = "R/R0 第1次"
        Me.YAxis2.LeftCaptionOrientation = NationalInstruments.UI.VerticalCaptionOrientation.Horizontal
        Me.YAxis2.MajorDivisions.GridColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.YAxis2.MajorDivisions.GridVisible = True
        Me.YAxis2.MinorDivisions.GridVisible = True
        '
        'ScatterPlot2
        '
        Me.ScatterPlot2.LineColor = System.Drawing.Color.Yellow
        Me.ScatterPlot2.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot2.XAxis = Me.XAxis2
        Me.ScatterPlot2.YAxis = Me.YAxis3
        '
        'YAxis3
        '
        Me.YAxis3.Caption = "R/R0 第2次"
        Me.YAxis3.LeftCaptionOrientation = NationalInstruments.UI.VerticalCaptionOrientation.Horizontal
        '
        'ScatterPlot3
        '
        Me.ScatterPlot3.LineColor = System.Drawing.Color.Blue
        Me.ScatterPlot3.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot3.XAxis = Me.XAxis2
        Me.ScatterPlot3.YAxis = Me.YAxis4
        '
        'YAxis4
        '
        Me.YAxis4.Caption = "R/R0 第3次"
        Me.YAxis4.LeftCaptionOrientation = NationalInstruments.UI.VerticalCaptionOrientation.Horizontal
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(493, 427)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 12)
        Me.Label7.TabIndex = 62
        Me.Label7.Text = "初始半径："
        '
        'Button6
        '
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(780, 303)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(230, 46)
        Me.Button6.TabIndex = 62
        Me.Button6.Text = "    生成报告"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Led6)
        Me.GroupBox1.Controls.Add(Me.Led5)
        Me.GroupBox1.Controls.Add(Me.Led4)
        Me.GroupBox1.Controls.Add(Me.Led3)
        Me.GroupBox1.Controls.Add(Me.Led2)
        Me.GroupBox1.Controls.Add(Me.Led1)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Location = New System.Drawing.Point(780, 53)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(230, 245)
        Me.GroupBox1.TabIndex = 60
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "数据识别："
        '
        'Led6
        '
        Me.Led6.InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led6.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led6.Location = New System.Drawing.Point(11, 200)
        Me.Led6.Name = "Led6"
        Me.Led6.Size = New System.Drawing.Size(33, 33)
        Me.Led6.TabIndex = 41
        '
        'Led5
        '
        Me.Led5.InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led5.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led5.Location = New System.Drawing.Point(11, 164)
        Me.Led5.Name = "Led5"
        Me.Led5.Size = New System.Drawing.Size(33, 33)
        Me.Led5.TabIndex = 41
        '
        'Led4
        '
        Me.Led4.InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led4.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led4.Location = New System.Drawing.Point(11, 128)
        Me.Led4.Name = "Led4"
        Me.Led4.Size = New System.Drawing.Size(33, 33)
        Me.Led4.TabIndex = 41
        '
        'Led3
        '
        Me.Led3.InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led3.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led3.Location = New System.Drawing.Point(11, 92)
        Me.Led3.Name = "Led3"
        Me.Led3.Size = New System.Drawing.Size(33, 33)
        Me.Led3.TabIndex = 41
        '
        'Led2
        '
        Me.Led2.InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led2.Location = New System.Drawing.Point(11, 56)
        Me.Led2.Name = "Led2"
        Me.Led2.Size = New System.Drawing.Size(33, 33)
        Me.Led2.TabIndex = 41
        '
        'Led1
        '
        Me.Led1.InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led1.Location = New System.Drawing.Point(11, 24)
        Me.Led1.Name = "Led1"
        Me.Led1.Size = New System.Drawing.Size(33, 33)
        Me.Led1.TabIndex = 41
        '
        'Button8
        '
        Me.Button8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button8.Location = New System.Drawing.Point(66, 204)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(141, 29)
        Me.Button8.TabIndex = 0
        Me.Button8.Text = "识别右向第三次数据"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button7.Location = New System.Drawing.Point(66, 168)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(141, 29)
        Me.Button7.TabIndex = 0
        Me.Button7.Text = "识别右向第二次数据"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button5.Location = New System.Drawing.Point(66, 132)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(141, 29)
        Me.Button5.TabIndex = 0
        Me.Button5.Text = "识别右向第一次数据"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(66, 96)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(141, 29)
        Me.Button4.TabIndex = 0
        Me.Button4.Text = "识别左向第三次数据"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(66, 60)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(141, 29)
        Me.Button3.TabIndex = 0
        Me.Button3.Text = "识别左向第二次数据"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(66, 24)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(141, 29)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "识别左向第一次数据"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Toolstart, Me.Toolclose})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(203, 48)
        '
        'Toolstart
        '
        Me.Toolstart.Name = "Toolstart"
        Me.Toolstart.Size = New System.Drawing.Size(202, 22)
        Me.Toolstart.Text = "ToolStripMenuItem11"
        '
        'Toolclose
        '
        Me.Toolclose.Name = "Toolclose"
        Me.Toolclose.Size = New System.Drawing.Size(202, 22)
        Me.Toolclose.Text = "ToolStripMenuItem12"
        '
        'Button11
        '
        Me.Button11.Image = CType(resources.GetObject("Button11.Image"), System.Drawing.Image)
        Me.Button11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button11.Location = New System.Drawing.Point(780, 355)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(230, 51)
        Me.Button11.TabIndex = 65
        Me.Button11.Text = "          退出应用程序"
        Me.Button11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button11.UseVisualStyleBackColor = True
        '
        'SP1
        '
        Me.SP1.BaudRate = 115200
        '
        'TimeSaveLed
        '
        Me.TimeSaveLed.Interval = 300
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label17.Location = New System.Drawing.Point(409, 427)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(65, 12)
        Me.Label17.TabIndex = 67
        Me.Label17.Text = "侧向加速度"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.Cyan
        Me.TextBox1.Location = New System.Drawing.Point(379, 423)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(24, 21)
        Me.TextBox1.TabIndex = 66
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.返回原始数据ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(149, 26)
        '
        '返回原始数据ToolStripMenuItem
        '
        Me.返回原始数据ToolStripMenuItem.Name = "返回原始数据ToolStripMenuItem"
        Me.返回原始数据ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.返回原始数据ToolStripMenuItem.Text = "返回原始数据"
        '
        'Labelshow
        '
        Me.Labelshow.AutoSize = True
        Me.Labelshow.Location = New System.Drawing.Point(933, 364)
        Me.Labelshow.Name = "Labelshow"
        Me.Labelshow.Size = New System.Drawing.Size(47, 12)
        Me.Labelshow.TabIndex = 69
        Me.Labelshow.Text = "Label18"
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.Black
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBox6.ForeColor = System.Drawing.Color.Yellow
        Me.TextBox6.Location = New System.Drawing.Point(110, 92)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(55, 24)
        Me.TextBox6.TabIndex = 10
        Me.TextBox6.Text = "0.000"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(26, 100)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(77, 12)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "侧向加速度："
        '
        'Led7
        '
        Me.Led7.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led7.Location = New System.Drawing.Point(188, 3)
        Me.Led7.Name = "Led7"
        Me.Led7.Size = New System.Drawing.Size(30, 31)
        Me.Led7.TabIndex = 6
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(27, 130)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 12)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "汽车速度："
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(27, 71)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(77, 12)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "车身侧倾角："
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.Black
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBox7.ForeColor = System.Drawing.Color.Yellow
        Me.TextBox7.Location = New System.Drawing.Point(110, 122)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(55, 24)
        Me.TextBox7.TabIndex = 1
        Me.TextBox7.Text = "0.000"
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.Black
        Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBox8.ForeColor = System.Drawing.Color.Yellow
        Me.TextBox8.Location = New System.Drawing.Point(110, 63)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(55, 24)
        Me.TextBox8.TabIndex = 1
        Me.TextBox8.Text = "0.000"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(176, 130)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(23, 12)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "m/s"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(174, 70)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(23, 12)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "deg"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(171, 41)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(35, 12)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "deg/s"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(27, 41)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(77, 12)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "横摆角速度："
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.Black
        Me.TextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBox9.ForeColor = System.Drawing.Color.Yellow
        Me.TextBox9.Location = New System.Drawing.Point(110, 33)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(55, 24)
        Me.TextBox9.TabIndex = 1
        Me.TextBox9.Text = "0.000"
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"v/r计算获得", "行驶圆半径:15m", "行驶圆半径:20m", "行驶圆半径:30m", "行驶圆半径:40m", "行驶圆半径:50m", "行驶圆半径:60m"})
        Me.ComboBox2.Location = New System.Drawing.Point(554, 423)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(149, 20)
        Me.ComboBox2.TabIndex = 116
        '
        'Numericdt
        '
        Me.Numericdt.FormatMode = NationalInstruments.UI.NumericFormatMode.CreateGenericMode("0.######## 秒")
        Me.Numericdt.InteractionMode = CType(2, NationalInstruments.UI.NumericEditInteractionModes)
        Me.Numericdt.Location = New System.Drawing.Point(942, 423)
        Me.Numericdt.Name = "Numericdt"
        Me.Numericdt.Size = New System.Drawing.Size(61, 21)
        Me.Numericdt.TabIndex = 118
        Me.Numericdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Numericdt.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        Me.Numericdt.Value = 0.02R
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(876, 428)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(65, 12)
        Me.Label69.TabIndex = 117
        Me.Label69.Text = "采样间隔："
        '
        'Labelgb99
        '
        Me.Labelgb99.AutoSize = True
        Me.Labelgb99.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Labelgb99.ForeColor = System.Drawing.Color.White
        Me.Labelgb99.Location = New System.Drawing.Point(60, 90)
        Me.Labelgb99.Name = "Labelgb99"
        Me.Labelgb99.Size = New System.Drawing.Size(77, 12)
        Me.Labelgb99.TabIndex = 119
        Me.Labelgb99.Text = "各通道坐标值"
        Me.Labelgb99.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.打开OToolStripButton, Me.保存SToolStripButton, Me.ToolStripButton8, Me.toolStripSeparator, Me.复制CToolStripButton, Me.toolStripSeparator7, Me.ToolStripButton5, Me.ToolStripButton6, Me.ToolStripSplitButton1, Me.ToolStripButton1, Me.ToolStripSeparator9, Me.ToolStripButton7, Me.ToolStripSeparator8, Me.帮助LToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 25)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1015, 25)
        Me.ToolStrip1.TabIndex = 120
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        '打开OToolStripButton
        '
        Me.打开OToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.打开OToolStripButton.Image = CType(resources.GetObject("打开OToolStripButton.Image"), System.Drawing.Image)
        Me.打开OToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.打开OToolStripButton.Name = "打开OToolStripButton"
        Me.打开OToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.打开OToolStripButton.Text = "打开(&O)"
        '
        '保存SToolStripButton
        '
        Me.保存SToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.保存SToolStripButton.Image = CType(resources.GetObject("保存SToolStripButton.Image"), System.Drawing.Image)
        Me.保存SToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.保存SToolStripButton.Name = "保存SToolStripButton"
        Me.保存SToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.保存SToolStripButton.Text = "保存为(*.in)"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton8.Text = "导出至Excel文件"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 25)
        '
        '复制CToolStripButton
        '
        Me.复制CToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.复制CToolStripButton.Image = CType(resources.GetObject("复制CToolStripButton.Image"), System.Drawing.Image)
        Me.复制CToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.复制CToolStripButton.Name = "复制CToolStripButton"
        Me.复制CToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.复制CToolStripButton.Text = "复制黑色背景曲线图(&C)"
        '
        'toolStripSeparator7
        '
        Me.toolStripSeparator7.Name = "toolStripSeparator7"
        Me.toolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton5.Text = "显示光标"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton6.Text = "移动曲线"
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripButton4})
        Me.ToolStripSplitButton1.Image = CType(resources.GetObject("ToolStripSplitButton1.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(32, 22)
        Me.ToolStripSplitButton1.Text = "选择放大的方式"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(102, 23)
        Me.ToolStripButton2.Text = " X轴向放大"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(101, 23)
        Me.ToolStripButton3.Text = " Y轴向放大"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(109, 23)
        Me.ToolStripButton4.Text = " XY轴向放大"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "整幅显示"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton7.Text = "曲线平滑"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        '帮助LToolStripButton
        '
        Me.帮助LToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.帮助LToolStripButton.Image = CType(resources.GetObject("帮助LToolStripButton.Image"), System.Drawing.Image)
        Me.帮助LToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.帮助LToolStripButton.Name = "帮助LToolStripButton"
        Me.帮助LToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.帮助LToolStripButton.Text = "帮助(&L)"
        '
        'ToolStripTextBox2
        '
        Me.ToolStripTextBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStripTextBox2.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripTextBox2.Location = New System.Drawing.Point(533, 1)
        Me.ToolStripTextBox2.Name = "ToolStripTextBox2"
        Me.ToolStripTextBox2.Size = New System.Drawing.Size(482, 21)
        Me.ToolStripTextBox2.TabIndex = 121
        '
        'Frm6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1015, 726)
        Me.Controls.Add(Me.ToolStripTextBox2)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Numericdt)
        Me.Controls.Add(Me.Label69)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Labelshow)
        Me.Controls.Add(Me.Labelgb99)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.xyGraph1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.WaveformGraph1)
        Me.Controls.Add(Me.complexGraph)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.MainMenu)
        Me.Controls.Add(Me.TextBox2)
        Me.MaximizeBox = False
        Me.Name = "Frm6"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "汽车操纵稳定性试验系列－稳态回转试验"
        Me.GroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.WaveformGraph1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.complexGraph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        CType(Me.xyGraph1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Led6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.Led7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Numericdt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
