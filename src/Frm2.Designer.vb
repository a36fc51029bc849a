Partial Class Frm2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm2))
        Me.YToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.自动ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.指定范围ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.自动范围ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.指定范围ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Y方向平移ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XY平移ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.网格开关ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.XToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Y放大ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XYToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XAxis2 = New NationalInstruments.UI.XAxis()
        Me.YAxis2 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot1 = New NationalInstruments.UI.ScatterPlot()
        Me.XYGraph1 = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.关于ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextBox225 = New System.Windows.Forms.TextBox()
        Me.Numericdt = New NationalInstruments.UI.WindowsForms.NumericEdit()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.满幅显示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.平均橫摆角速度与车速关系图ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.平均转向盘转角与车速关系图ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.平均ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.平均侧向加速度与车速关系图ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.打印曲线ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.复制曲线ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.黑色底ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.白色底ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainMenu = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.所有数据ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.INTESTs数据文件inToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MicrosoftExcelxlsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.读取当前车辆信息ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.曲线滤波ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.选择曲线ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.参与评分ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.保存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.另存为ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox99 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.plotTimer = New System.Windows.Forms.Timer(Me.components)
        Me.XAxis1 = New NationalInstruments.UI.XAxis()
        Me.YAxis1 = New NationalInstruments.UI.YAxis()
        Me.WaveformGraph1 = New NationalInstruments.UI.WindowsForms.WaveformGraph()
        Me.WaveformPlot1 = New NationalInstruments.UI.WaveformPlot()
        Me.WaveformPlot2 = New NationalInstruments.UI.WaveformPlot()
        Me.WaveformPlot3 = New NationalInstruments.UI.WaveformPlot()
        Me.WaveformPlot4 = New NationalInstruments.UI.WaveformPlot()
        Me.WaveformPlot5 = New NationalInstruments.UI.WaveformPlot()
        Me.WaveformPlot6 = New NationalInstruments.UI.WaveformPlot()
        Me.WaveformPlot7 = New NationalInstruments.UI.WaveformPlot()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.TextBox48 = New System.Windows.Forms.TextBox()
        Me.TextBox49 = New System.Windows.Forms.TextBox()
        Me.TextBox50 = New System.Windows.Forms.TextBox()
        Me.TextBox51 = New System.Windows.Forms.TextBox()
        Me.TextBox52 = New System.Windows.Forms.TextBox()
        Me.TextBox53 = New System.Windows.Forms.TextBox()
        Me.TextBox54 = New System.Windows.Forms.TextBox()
        Me.TextBox55 = New System.Windows.Forms.TextBox()
        Me.TextBox56 = New System.Windows.Forms.TextBox()
        Me.TextBox57 = New System.Windows.Forms.TextBox()
        Me.TextBox58 = New System.Windows.Forms.TextBox()
        Me.TextBox59 = New System.Windows.Forms.TextBox()
        Me.TextBox60 = New System.Windows.Forms.TextBox()
        Me.TextBox61 = New System.Windows.Forms.TextBox()
        Me.TextBox62 = New System.Windows.Forms.TextBox()
        Me.TextBox63 = New System.Windows.Forms.TextBox()
        Me.TextBox64 = New System.Windows.Forms.TextBox()
        Me.TextBox65 = New System.Windows.Forms.TextBox()
        Me.TextBox66 = New System.Windows.Forms.TextBox()
        Me.TextBox67 = New System.Windows.Forms.TextBox()
        Me.TextBox68 = New System.Windows.Forms.TextBox()
        Me.TextBox69 = New System.Windows.Forms.TextBox()
        Me.TextBox70 = New System.Windows.Forms.TextBox()
        Me.TextBox71 = New System.Windows.Forms.TextBox()
        Me.TextBox72 = New System.Windows.Forms.TextBox()
        Me.TextBox73 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox74 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox75 = New System.Windows.Forms.TextBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Led2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Led10 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Led1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led3 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Led9 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led4 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Led5 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Led6 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led8 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Led7 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Toolstart = New System.Windows.Forms.ToolStripMenuItem()
        Me.Toolclose = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TimeSaveLed = New System.Windows.Forms.Timer(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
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
        Me.Labelshow = New System.Windows.Forms.Label()
        Me.ToolStripTextBox2 = New System.Windows.Forms.TextBox()
        CType(Me.XYGraph1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Numericdt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainMenu.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.WaveformGraph1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Led2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'YToolStripMenuItem
        '
        Me.YToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.自动ToolStripMenuItem, Me.指定范围ToolStripMenuItem1})
        Me.YToolStripMenuItem.Name = "YToolStripMenuItem"
        Me.YToolStripMenuItem.Size = New System.Drawing.Size(152, 28)
        Me.YToolStripMenuItem.Text = "Y轴"
        '
        '自动ToolStripMenuItem
        '
        Me.自动ToolStripMenuItem.Name = "自动ToolStripMenuItem"
        Me.自动ToolStripMenuItem.Size = New System.Drawing.Size(152, 28)
        Me.自动ToolStripMenuItem.Text = "自动范围"
        '
        '指定范围ToolStripMenuItem1
        '
        Me.指定范围ToolStripMenuItem1.Name = "指定范围ToolStripMenuItem1"
        Me.指定范围ToolStripMenuItem1.Size = New System.Drawing.Size(152, 28)
        Me.指定范围ToolStripMenuItem1.Text = "指定范围"
        '
        'XToolStripMenuItem
        '
        Me.XToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.自动范围ToolStripMenuItem, Me.指定范围ToolStripMenuItem})
        Me.XToolStripMenuItem.Name = "XToolStripMenuItem"
        Me.XToolStripMenuItem.Size = New System.Drawing.Size(152, 28)
        Me.XToolStripMenuItem.Text = "X轴"
        '
        '自动范围ToolStripMenuItem
        '
        Me.自动范围ToolStripMenuItem.Name = "自动范围ToolStripMenuItem"
        Me.自动范围ToolStripMenuItem.Size = New System.Drawing.Size(152, 28)
        Me.自动范围ToolStripMenuItem.Text = "自动范围"
        '
        '指定范围ToolStripMenuItem
        '
        Me.指定范围ToolStripMenuItem.Name = "指定范围ToolStripMenuItem"
        Me.指定范围ToolStripMenuItem.Size = New System.Drawing.Size(152, 28)
        Me.指定范围ToolStripMenuItem.Text = "指定范围"
        '
        'XToolStripMenuItem1
        '
        Me.XToolStripMenuItem1.Name = "XToolStripMenuItem1"
        Me.XToolStripMenuItem1.Size = New System.Drawing.Size(188, 28)
        Me.XToolStripMenuItem1.Text = "X方向平移"
        '
        'Y方向平移ToolStripMenuItem
        '
        Me.Y方向平移ToolStripMenuItem.Name = "Y方向平移ToolStripMenuItem"
        Me.Y方向平移ToolStripMenuItem.Size = New System.Drawing.Size(188, 28)
        Me.Y方向平移ToolStripMenuItem.Text = "Y方向平移"
        '
        'XY平移ToolStripMenuItem
        '
        Me.XY平移ToolStripMenuItem.Name = "XY平移ToolStripMenuItem"
        Me.XY平移ToolStripMenuItem.Size = New System.Drawing.Size(188, 28)
        Me.XY平移ToolStripMenuItem.Text = "XY方向平移"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(185, 6)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(188, 28)
        Me.ToolStripMenuItem4.Text = "十字光标取点"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(149, 6)
        '
        '网格开关ToolStripMenuItem
        '
        Me.网格开关ToolStripMenuItem.Name = "网格开关ToolStripMenuItem"
        Me.网格开关ToolStripMenuItem.Size = New System.Drawing.Size(152, 28)
        Me.网格开关ToolStripMenuItem.Text = "网格开关"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(152, 28)
        Me.ToolStripMenuItem5.Text = "清除曲线"
        '
        'XToolStripMenuItem2
        '
        Me.XToolStripMenuItem2.Name = "XToolStripMenuItem2"
        Me.XToolStripMenuItem2.Size = New System.Drawing.Size(188, 28)
        Me.XToolStripMenuItem2.Text = "X方向放大"
        '
        'Y放大ToolStripMenuItem
        '
        Me.Y放大ToolStripMenuItem.Name = "Y放大ToolStripMenuItem"
        Me.Y放大ToolStripMenuItem.Size = New System.Drawing.Size(188, 28)
        Me.Y放大ToolStripMenuItem.Text = "Y方向放大"
        '
        'XYToolStripMenuItem
        '
        Me.XYToolStripMenuItem.Name = "XYToolStripMenuItem"
        Me.XYToolStripMenuItem.Size = New System.Drawing.Size(188, 28)
        Me.XYToolStripMenuItem.Text = "XY方向放大"
        '
        'XAxis2
        '
        Me.XAxis2.Caption = "车 速 km/h"
        Me.XAxis2.CaptionFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XAxis2.MajorDivisions.GridColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.XAxis2.MajorDivisions.GridVisible = True
        Me.XAxis2.MinorDivisions.GridVisible = True
        '
        'YAxis2
        '
        Me.YAxis2.Caption = "平均转向盘转角"
        Me.YAxis2.CaptionFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YAxis2.LeftCaptionOrientation = CType(0, NationalInstruments.UI.VerticalCaptionOrientation)
        Me.YAxis2.MajorDivisions.GridColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.YAxis2.MajorDivisions.GridVisible = True
        Me.YAxis2.MinorDivisions.GridVisible = True
        '
        'ScatterPlot1
        '
        Me.ScatterPlot1.XAxis = Me.XAxis2
        Me.ScatterPlot1.YAxis = Me.YAxis2
        '
        'XYGraph1
        '
        Me.XYGraph1.Caption = "结果曲线"
        Me.XYGraph1.CaptionFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XYGraph1.Location = New System.Drawing.Point(15, 93)
        Me.XYGraph1.Margin = New System.Windows.Forms.Padding(4)
        Me.XYGraph1.Name = "XYGraph1"
        Me.XYGraph1.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot1})
        Me.XYGraph1.Size = New System.Drawing.Size(1094, 510)
        Me.XYGraph1.TabIndex = 107
        Me.XYGraph1.Visible = False
        Me.XYGraph1.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis2})
        Me.XYGraph1.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis2})
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(152, 28)
        Me.ToolStripMenuItem6.Text = "标准参考"
        '
        '关于ToolStripMenuItem
        '
        Me.关于ToolStripMenuItem.Name = "关于ToolStripMenuItem"
        Me.关于ToolStripMenuItem.Size = New System.Drawing.Size(152, 28)
        Me.关于ToolStripMenuItem.Text = "关于"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem6, Me.关于ToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(84, 28)
        Me.HelpToolStripMenuItem.Text = "帮助(&H)"
        '
        'TextBox225
        '
        Me.TextBox225.BackColor = System.Drawing.Color.Cyan
        Me.TextBox225.Location = New System.Drawing.Point(424, 630)
        Me.TextBox225.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox225.Name = "TextBox225"
        Me.TextBox225.ReadOnly = True
        Me.TextBox225.Size = New System.Drawing.Size(18, 28)
        Me.TextBox225.TabIndex = 96
        '
        'Numericdt
        '
        Me.Numericdt.FormatMode = NationalInstruments.UI.NumericFormatMode.CreateGenericMode("0.### 秒")
        Me.Numericdt.InteractionMode = CType(2, NationalInstruments.UI.NumericEditInteractionModes)
        Me.Numericdt.Location = New System.Drawing.Point(974, 630)
        Me.Numericdt.Margin = New System.Windows.Forms.Padding(4)
        Me.Numericdt.Name = "Numericdt"
        Me.Numericdt.Size = New System.Drawing.Size(92, 28)
        Me.Numericdt.TabIndex = 85
        Me.Numericdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Numericdt.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        Me.Numericdt.Value = 0.001R
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label70.Location = New System.Drawing.Point(450, 636)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(98, 18)
        Me.Label70.TabIndex = 98
        Me.Label70.Text = "车身侧倾角"
        '
        '满幅显示ToolStripMenuItem
        '
        Me.满幅显示ToolStripMenuItem.Name = "满幅显示ToolStripMenuItem"
        Me.满幅显示ToolStripMenuItem.Size = New System.Drawing.Size(188, 28)
        Me.满幅显示ToolStripMenuItem.Text = "满幅显示"
        '
        '平均橫摆角速度与车速关系图ToolStripMenuItem
        '
        Me.平均橫摆角速度与车速关系图ToolStripMenuItem.Name = "平均橫摆角速度与车速关系图ToolStripMenuItem"
        Me.平均橫摆角速度与车速关系图ToolStripMenuItem.Size = New System.Drawing.Size(456, 28)
        Me.平均橫摆角速度与车速关系图ToolStripMenuItem.Text = "a.橫摆角速度响应时间与稳态侧向加速度关系图"
        '
        '平均转向盘转角与车速关系图ToolStripMenuItem
        '
        Me.平均转向盘转角与车速关系图ToolStripMenuItem.Enabled = False
        Me.平均转向盘转角与车速关系图ToolStripMenuItem.Name = "平均转向盘转角与车速关系图ToolStripMenuItem"
        Me.平均转向盘转角与车速关系图ToolStripMenuItem.Size = New System.Drawing.Size(456, 28)
        Me.平均转向盘转角与车速关系图ToolStripMenuItem.Text = "b.侧向加速度稳态响应与转向盘转角关系图"
        '
        '平均ToolStripMenuItem
        '
        Me.平均ToolStripMenuItem.Enabled = False
        Me.平均ToolStripMenuItem.Name = "平均ToolStripMenuItem"
        Me.平均ToolStripMenuItem.Size = New System.Drawing.Size(456, 28)
        Me.平均ToolStripMenuItem.Text = "c.橫摆角速度稳态响应与转向盘转角关系图"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.平均橫摆角速度与车速关系图ToolStripMenuItem, Me.平均转向盘转角与车速关系图ToolStripMenuItem, Me.平均ToolStripMenuItem, Me.平均侧向加速度与车速关系图ToolStripMenuItem, Me.ToolStripMenuItem15, Me.ToolStripMenuItem16, Me.ToolStripMenuItem17, Me.ToolStripMenuItem18})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(80, 28)
        Me.ToolsToolStripMenuItem.Text = "工具(&T)"
        '
        '平均侧向加速度与车速关系图ToolStripMenuItem
        '
        Me.平均侧向加速度与车速关系图ToolStripMenuItem.Enabled = False
        Me.平均侧向加速度与车速关系图ToolStripMenuItem.Name = "平均侧向加速度与车速关系图ToolStripMenuItem"
        Me.平均侧向加速度与车速关系图ToolStripMenuItem.Size = New System.Drawing.Size(456, 28)
        Me.平均侧向加速度与车速关系图ToolStripMenuItem.Text = "d.侧向加速度响应时间与稳态侧向加速度关系图"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Enabled = False
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(456, 28)
        Me.ToolStripMenuItem15.Text = "e.汽车质心侧偏角与稳态侧向加速度关系图"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Enabled = False
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(456, 28)
        Me.ToolStripMenuItem16.Text = "f.""汽车因素""与稳态侧向加速度关系图"
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Enabled = False
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(456, 28)
        Me.ToolStripMenuItem17.Text = "g.橫摆角速度总方差与稳态侧向加速度关系图"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Enabled = False
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(456, 28)
        Me.ToolStripMenuItem18.Text = "h.侧向加速度总方差与稳态侧向加速度关系图"
        '
        '打印曲线ToolStripMenuItem
        '
        Me.打印曲线ToolStripMenuItem.Name = "打印曲线ToolStripMenuItem"
        Me.打印曲线ToolStripMenuItem.Size = New System.Drawing.Size(152, 28)
        Me.打印曲线ToolStripMenuItem.Text = "打印曲线"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(149, 6)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.满幅显示ToolStripMenuItem, Me.ToolStripSeparator3, Me.ToolStripMenuItem4, Me.XToolStripMenuItem1, Me.Y方向平移ToolStripMenuItem, Me.XY平移ToolStripMenuItem, Me.XToolStripMenuItem2, Me.Y放大ToolStripMenuItem, Me.XYToolStripMenuItem})
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(152, 28)
        Me.ToolStripMenuItem3.Text = "显示工具"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.复制曲线ToolStripMenuItem, Me.打印曲线ToolStripMenuItem, Me.ToolStripSeparator1, Me.ToolStripMenuItem3, Me.ToolStripSeparator2, Me.网格开关ToolStripMenuItem, Me.ToolStripMenuItem5, Me.XToolStripMenuItem, Me.YToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(84, 28)
        Me.ToolStripMenuItem1.Text = "显示(&D)"
        '
        '复制曲线ToolStripMenuItem
        '
        Me.复制曲线ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.黑色底ToolStripMenuItem, Me.白色底ToolStripMenuItem})
        Me.复制曲线ToolStripMenuItem.Name = "复制曲线ToolStripMenuItem"
        Me.复制曲线ToolStripMenuItem.Size = New System.Drawing.Size(152, 28)
        Me.复制曲线ToolStripMenuItem.Text = "复制曲线"
        '
        '黑色底ToolStripMenuItem
        '
        Me.黑色底ToolStripMenuItem.Name = "黑色底ToolStripMenuItem"
        Me.黑色底ToolStripMenuItem.Size = New System.Drawing.Size(152, 28)
        Me.黑色底ToolStripMenuItem.Text = "黑色背景"
        '
        '白色底ToolStripMenuItem
        '
        Me.白色底ToolStripMenuItem.Name = "白色底ToolStripMenuItem"
        Me.白色底ToolStripMenuItem.Size = New System.Drawing.Size(152, 28)
        Me.白色底ToolStripMenuItem.Text = "白色背景"
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.ToolStripMenuItem1, Me.曲线滤波ToolStripMenuItem, Me.参与评分ToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Padding = New System.Windows.Forms.Padding(9, 3, 0, 3)
        Me.MainMenu.Size = New System.Drawing.Size(1521, 34)
        Me.MainMenu.TabIndex = 105
        Me.MainMenu.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.所有数据ToolStripMenuItem, Me.ToolStripMenuItem11, Me.ToolStripMenuItem7, Me.读取当前车辆信息ToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(80, 28)
        Me.FileToolStripMenuItem.Text = "文件(&F)"
        '
        '所有数据ToolStripMenuItem
        '
        Me.所有数据ToolStripMenuItem.Name = "所有数据ToolStripMenuItem"
        Me.所有数据ToolStripMenuItem.Size = New System.Drawing.Size(224, 28)
        Me.所有数据ToolStripMenuItem.Text = "导入文件"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.INTESTs数据文件inToolStripMenuItem, Me.MicrosoftExcelxlsToolStripMenuItem})
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(224, 28)
        Me.ToolStripMenuItem11.Text = "导出数据到文件"
        Me.ToolStripMenuItem11.ToolTipText = "只导出光标间数据，没有显示光标则导出全部"
        '
        'INTESTs数据文件inToolStripMenuItem
        '
        Me.INTESTs数据文件inToolStripMenuItem.Name = "INTESTs数据文件inToolStripMenuItem"
        Me.INTESTs数据文件inToolStripMenuItem.Size = New System.Drawing.Size(255, 28)
        Me.INTESTs数据文件inToolStripMenuItem.Text = "intest数据文件(*.in)"
        Me.INTESTs数据文件inToolStripMenuItem.ToolTipText = "只导出光标间数据，没有显示光标则导出全部"
        '
        'MicrosoftExcelxlsToolStripMenuItem
        '
        Me.MicrosoftExcelxlsToolStripMenuItem.Name = "MicrosoftExcelxlsToolStripMenuItem"
        Me.MicrosoftExcelxlsToolStripMenuItem.Size = New System.Drawing.Size(255, 28)
        Me.MicrosoftExcelxlsToolStripMenuItem.Text = "microsoft Excel(*.xls)"
        Me.MicrosoftExcelxlsToolStripMenuItem.ToolTipText = "只导出光标间数据，没有显示光标则导出全部"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(221, 6)
        '
        '读取当前车辆信息ToolStripMenuItem
        '
        Me.读取当前车辆信息ToolStripMenuItem.Name = "读取当前车辆信息ToolStripMenuItem"
        Me.读取当前车辆信息ToolStripMenuItem.Size = New System.Drawing.Size(224, 28)
        Me.读取当前车辆信息ToolStripMenuItem.Text = "读取环境变量信息"
        '
        '曲线滤波ToolStripMenuItem
        '
        Me.曲线滤波ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.选择曲线ToolStripMenuItem})
        Me.曲线滤波ToolStripMenuItem.Name = "曲线滤波ToolStripMenuItem"
        Me.曲线滤波ToolStripMenuItem.Size = New System.Drawing.Size(124, 28)
        Me.曲线滤波ToolStripMenuItem.Text = "曲线处理(&W)"
        '
        '选择曲线ToolStripMenuItem
        '
        Me.选择曲线ToolStripMenuItem.Name = "选择曲线ToolStripMenuItem"
        Me.选择曲线ToolStripMenuItem.Size = New System.Drawing.Size(206, 28)
        Me.选择曲线ToolStripMenuItem.Text = "曲线计算及滤波"
        '
        '参与评分ToolStripMenuItem
        '
        Me.参与评分ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.保存ToolStripMenuItem, Me.另存为ToolStripMenuItem})
        Me.参与评分ToolStripMenuItem.Name = "参与评分ToolStripMenuItem"
        Me.参与评分ToolStripMenuItem.Size = New System.Drawing.Size(80, 28)
        Me.参与评分ToolStripMenuItem.Text = "评分(&S)"
        '
        '保存ToolStripMenuItem
        '
        Me.保存ToolStripMenuItem.Name = "保存ToolStripMenuItem"
        Me.保存ToolStripMenuItem.Size = New System.Drawing.Size(188, 28)
        Me.保存ToolStripMenuItem.Text = "保存评分参数"
        '
        '另存为ToolStripMenuItem
        '
        Me.另存为ToolStripMenuItem.Name = "另存为ToolStripMenuItem"
        Me.另存为ToolStripMenuItem.Size = New System.Drawing.Size(188, 28)
        Me.另存为ToolStripMenuItem.Text = "另存为"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label23.Location = New System.Drawing.Point(0, 0)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(107, 18)
        Me.Label23.TabIndex = 91
        Me.Label23.Text = "测 试 数 据"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 1021)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(2, 0, 21, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1521, 29)
        Me.StatusStrip1.TabIndex = 92
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(431, 24)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(836, 24)
        Me.ToolStripStatusLabel2.Spring = True
        Me.ToolStripStatusLabel2.Text = "示范仪表厂"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.AutoSize = False
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(231, 24)
        Me.ToolStripStatusLabel3.Text = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label3.Location = New System.Drawing.Point(318, 636)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 18)
        Me.Label3.TabIndex = 97
        Me.Label3.Text = "橫摆角速度"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.Location = New System.Drawing.Point(189, 636)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 18)
        Me.Label2.TabIndex = 99
        Me.Label2.Text = "转向盘转角"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.Yellow
        Me.TextBox3.Location = New System.Drawing.Point(164, 630)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(18, 28)
        Me.TextBox3.TabIndex = 93
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.Lime
        Me.TextBox2.Location = New System.Drawing.Point(14, 630)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(18, 28)
        Me.TextBox2.TabIndex = 94
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'TextBox99
        '
        Me.TextBox99.BackColor = System.Drawing.Color.Red
        Me.TextBox99.Location = New System.Drawing.Point(292, 630)
        Me.TextBox99.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox99.Name = "TextBox99"
        Me.TextBox99.ReadOnly = True
        Me.TextBox99.Size = New System.Drawing.Size(18, 28)
        Me.TextBox99.TabIndex = 95
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Location = New System.Drawing.Point(42, 636)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 18)
        Me.Label1.TabIndex = 100
        Me.Label1.Text = "汽车前进速度"
        '
        'plotTimer
        '
        Me.plotTimer.Enabled = True
        Me.plotTimer.Interval = 200
        '
        'XAxis1
        '
        Me.XAxis1.MajorDivisions.GridColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.XAxis1.MajorDivisions.GridVisible = True
        Me.XAxis1.MinorDivisions.GridVisible = True
        Me.XAxis1.MinorDivisions.TickVisible = True
        '
        'YAxis1
        '
        Me.YAxis1.MajorDivisions.GridColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.YAxis1.MajorDivisions.GridVisible = True
        Me.YAxis1.MinorDivisions.GridVisible = True
        '
        'WaveformGraph1
        '
        Me.WaveformGraph1.Caption = "测试数据曲线"
        Me.WaveformGraph1.CaptionFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WaveformGraph1.Location = New System.Drawing.Point(16, 93)
        Me.WaveformGraph1.Margin = New System.Windows.Forms.Padding(4)
        Me.WaveformGraph1.Name = "WaveformGraph1"
        Me.WaveformGraph1.Plots.AddRange(New NationalInstruments.UI.WaveformPlot() {Me.WaveformPlot1, Me.WaveformPlot2, Me.WaveformPlot3, Me.WaveformPlot4, Me.WaveformPlot5, Me.WaveformPlot6, Me.WaveformPlot7})
        Me.WaveformGraph1.Size = New System.Drawing.Size(1092, 510)
        Me.WaveformGraph1.TabIndex = 102
        Me.WaveformGraph1.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis1})
        Me.WaveformGraph1.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis1})
        '
        'WaveformPlot1
        '
        Me.WaveformPlot1.XAxis = Me.XAxis1
        Me.WaveformPlot1.YAxis = Me.YAxis1
        '
        'WaveformPlot2
        '
        Me.WaveformPlot2.LineColor = System.Drawing.Color.Yellow
        Me.WaveformPlot2.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.WaveformPlot2.XAxis = Me.XAxis1
        Me.WaveformPlot2.YAxis = Me.YAxis1
        '
        'WaveformPlot3
        '
        Me.WaveformPlot3.LineColor = System.Drawing.Color.Red
        Me.WaveformPlot3.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.WaveformPlot3.XAxis = Me.XAxis1
        Me.WaveformPlot3.YAxis = Me.YAxis1
        '
        'WaveformPlot4
        '
        Me.WaveformPlot4.LineColor = System.Drawing.Color.Cyan
        Me.WaveformPlot4.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.WaveformPlot4.XAxis = Me.XAxis1
        Me.WaveformPlot4.YAxis = Me.YAxis1
        '
        'WaveformPlot5
        '
        Me.WaveformPlot5.LineColor = System.Drawing.Color.Fuchsia
        Me.WaveformPlot5.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.WaveformPlot5.XAxis = Me.XAxis1
        Me.WaveformPlot5.YAxis = Me.YAxis1
        '
        'WaveformPlot6
        '
        Me.WaveformPlot6.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WaveformPlot6.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.WaveformPlot6.XAxis = Me.XAxis1
        Me.WaveformPlot6.YAxis = Me.YAxis1
        '
        'WaveformPlot7
        '
        Me.WaveformPlot7.LineColor = System.Drawing.Color.White
        Me.WaveformPlot7.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.WaveformPlot7.XAxis = Me.XAxis1
        Me.WaveformPlot7.YAxis = Me.YAxis1
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 675)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(1488, 364)
        Me.GroupBox2.TabIndex = 108
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "各周试验数据："
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 12
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.200001!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.200001!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.200001!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.200001!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.200001!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.200001!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.200001!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.200001!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.200001!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.200001!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label32, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label31, 11, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label30, 8, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label29, 7, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label28, 6, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label27, 5, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label26, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label25, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label24, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label22, 7, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label21, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label20, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 10, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label6, 9, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label7, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label9, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label10, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label11, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Label12, 0, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox4, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox5, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox6, 4, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox7, 5, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox8, 6, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox9, 7, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox10, 8, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox11, 9, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox12, 10, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox13, 11, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox14, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox15, 3, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox16, 4, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox17, 5, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox18, 6, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox19, 7, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox20, 8, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox21, 9, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox22, 10, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox23, 11, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox24, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox25, 3, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox26, 4, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox27, 5, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox28, 6, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox29, 7, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox30, 8, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox31, 9, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox32, 10, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox33, 11, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox34, 2, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox35, 3, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox36, 4, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox37, 5, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox38, 6, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox39, 7, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox40, 8, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox41, 9, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox42, 10, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox43, 11, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox44, 2, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox45, 3, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox46, 4, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox47, 5, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox48, 6, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox49, 7, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox50, 8, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox51, 9, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox52, 10, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox53, 11, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox54, 2, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox55, 3, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox56, 4, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox57, 5, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox58, 6, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox59, 7, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox60, 8, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox61, 9, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox62, 10, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox63, 11, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox64, 2, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox65, 3, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox66, 4, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox67, 5, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox68, 6, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox69, 7, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox70, 8, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox71, 9, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox72, 10, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox73, 11, 8)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(4, 25)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 9
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.5!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1480, 335)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label32, 2)
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label32.ForeColor = System.Drawing.Color.Blue
        Me.Label32.Location = New System.Drawing.Point(5, 66)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(403, 37)
        Me.Label32.TabIndex = 13
        Me.Label32.Text = "橫摆角速度响应时间tr,s"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label31.ForeColor = System.Drawing.Color.Blue
        Me.Label31.Location = New System.Drawing.Point(1371, 28)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(104, 37)
        Me.Label31.TabIndex = 12
        Me.Label31.Text = "3.0 m/s^2"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.SystemColors.Control
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label30.ForeColor = System.Drawing.Color.Blue
        Me.Label30.Location = New System.Drawing.Point(1053, 28)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(97, 37)
        Me.Label30.TabIndex = 11
        Me.Label30.Text = "1.5 m/s^2"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.SystemColors.Control
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label29.ForeColor = System.Drawing.Color.Blue
        Me.Label29.Location = New System.Drawing.Point(947, 28)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(97, 37)
        Me.Label29.TabIndex = 10
        Me.Label29.Text = "1.0 m/s^2"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.SystemColors.Control
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label28.ForeColor = System.Drawing.Color.Blue
        Me.Label28.Location = New System.Drawing.Point(841, 28)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(97, 37)
        Me.Label28.TabIndex = 9
        Me.Label28.Text = "3.0 m/s^2"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label27.ForeColor = System.Drawing.Color.Blue
        Me.Label27.Location = New System.Drawing.Point(735, 28)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(97, 37)
        Me.Label27.TabIndex = 8
        Me.Label27.Text = "2.5 m/s^2"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label26.ForeColor = System.Drawing.Color.Blue
        Me.Label26.Location = New System.Drawing.Point(629, 28)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(97, 37)
        Me.Label26.TabIndex = 7
        Me.Label26.Text = "2.0 m/s^2"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label25.ForeColor = System.Drawing.Color.Blue
        Me.Label25.Location = New System.Drawing.Point(523, 28)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(97, 37)
        Me.Label25.TabIndex = 6
        Me.Label25.Text = "1.5 m/s^2"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label24.ForeColor = System.Drawing.Color.Blue
        Me.Label24.Location = New System.Drawing.Point(417, 28)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(97, 37)
        Me.Label24.TabIndex = 5
        Me.Label24.Text = "1.0 m/s^2"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label4, 2)
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(5, 28)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(403, 37)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "试验次数"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label22, 5)
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label22.Location = New System.Drawing.Point(947, 1)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(528, 26)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "右    转"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label21, 5)
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label21.Location = New System.Drawing.Point(417, 1)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(521, 26)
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
        Me.Label20.Location = New System.Drawing.Point(5, 1)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(403, 26)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "方　　　向 >"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(1265, 28)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(97, 37)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "2.5 m/s^2"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(1159, 28)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(97, 37)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "2.0 m/s^2"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label7, 2)
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(5, 104)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(403, 37)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "橫摆角速度峰值响应时间trp,s"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label8, 2)
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(5, 142)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(403, 37)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "橫摆角速度超调量σ,%"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label9, 2)
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(5, 180)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(403, 37)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "侧向加速度响应时间tay,s"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label10, 2)
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(5, 218)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(403, 37)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "橫摆角速度总方差Er,s"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label11, 2)
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(5, 256)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(403, 37)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "侧向加速度总方差Eay,s"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label12, 2)
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(5, 294)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(403, 40)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = """汽车因素"" TB,(°•s)"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox4
        '
        Me.TextBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox4.Location = New System.Drawing.Point(417, 70)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(97, 28)
        Me.TextBox4.TabIndex = 14
        '
        'TextBox5
        '
        Me.TextBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox5.Location = New System.Drawing.Point(523, 70)
        Me.TextBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(97, 28)
        Me.TextBox5.TabIndex = 14
        '
        'TextBox6
        '
        Me.TextBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox6.Location = New System.Drawing.Point(629, 70)
        Me.TextBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(97, 28)
        Me.TextBox6.TabIndex = 14
        '
        'TextBox7
        '
        Me.TextBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox7.Location = New System.Drawing.Point(735, 70)
        Me.TextBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(97, 28)
        Me.TextBox7.TabIndex = 14
        '
        'TextBox8
        '
        Me.TextBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox8.Location = New System.Drawing.Point(841, 70)
        Me.TextBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(97, 28)
        Me.TextBox8.TabIndex = 14
        '
        'TextBox9
        '
        Me.TextBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox9.Location = New System.Drawing.Point(947, 70)
        Me.TextBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(97, 28)
        Me.TextBox9.TabIndex = 14
        '
        'TextBox10
        '
        Me.TextBox10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox10.Location = New System.Drawing.Point(1053, 70)
        Me.TextBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(97, 28)
        Me.TextBox10.TabIndex = 14
        '
        'TextBox11
        '
        Me.TextBox11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox11.Location = New System.Drawing.Point(1159, 70)
        Me.TextBox11.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(97, 28)
        Me.TextBox11.TabIndex = 14
        '
        'TextBox12
        '
        Me.TextBox12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox12.Location = New System.Drawing.Point(1265, 70)
        Me.TextBox12.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(97, 28)
        Me.TextBox12.TabIndex = 14
        '
        'TextBox13
        '
        Me.TextBox13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox13.Location = New System.Drawing.Point(1371, 70)
        Me.TextBox13.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(104, 28)
        Me.TextBox13.TabIndex = 14
        '
        'TextBox14
        '
        Me.TextBox14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox14.Location = New System.Drawing.Point(417, 108)
        Me.TextBox14.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(97, 28)
        Me.TextBox14.TabIndex = 14
        '
        'TextBox15
        '
        Me.TextBox15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox15.Location = New System.Drawing.Point(523, 108)
        Me.TextBox15.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(97, 28)
        Me.TextBox15.TabIndex = 14
        '
        'TextBox16
        '
        Me.TextBox16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox16.Location = New System.Drawing.Point(629, 108)
        Me.TextBox16.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(97, 28)
        Me.TextBox16.TabIndex = 14
        '
        'TextBox17
        '
        Me.TextBox17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox17.Location = New System.Drawing.Point(735, 108)
        Me.TextBox17.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(97, 28)
        Me.TextBox17.TabIndex = 14
        '
        'TextBox18
        '
        Me.TextBox18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox18.Location = New System.Drawing.Point(841, 108)
        Me.TextBox18.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(97, 28)
        Me.TextBox18.TabIndex = 14
        '
        'TextBox19
        '
        Me.TextBox19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox19.Location = New System.Drawing.Point(947, 108)
        Me.TextBox19.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(97, 28)
        Me.TextBox19.TabIndex = 14
        '
        'TextBox20
        '
        Me.TextBox20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox20.Location = New System.Drawing.Point(1053, 108)
        Me.TextBox20.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(97, 28)
        Me.TextBox20.TabIndex = 14
        '
        'TextBox21
        '
        Me.TextBox21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox21.Location = New System.Drawing.Point(1159, 108)
        Me.TextBox21.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(97, 28)
        Me.TextBox21.TabIndex = 14
        '
        'TextBox22
        '
        Me.TextBox22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox22.Location = New System.Drawing.Point(1265, 108)
        Me.TextBox22.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(97, 28)
        Me.TextBox22.TabIndex = 14
        '
        'TextBox23
        '
        Me.TextBox23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox23.Location = New System.Drawing.Point(1371, 108)
        Me.TextBox23.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(104, 28)
        Me.TextBox23.TabIndex = 14
        '
        'TextBox24
        '
        Me.TextBox24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox24.Location = New System.Drawing.Point(417, 146)
        Me.TextBox24.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(97, 28)
        Me.TextBox24.TabIndex = 14
        '
        'TextBox25
        '
        Me.TextBox25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox25.Location = New System.Drawing.Point(523, 146)
        Me.TextBox25.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(97, 28)
        Me.TextBox25.TabIndex = 14
        '
        'TextBox26
        '
        Me.TextBox26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox26.Location = New System.Drawing.Point(629, 146)
        Me.TextBox26.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(97, 28)
        Me.TextBox26.TabIndex = 14
        '
        'TextBox27
        '
        Me.TextBox27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox27.Location = New System.Drawing.Point(735, 146)
        Me.TextBox27.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(97, 28)
        Me.TextBox27.TabIndex = 14
        '
        'TextBox28
        '
        Me.TextBox28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox28.Location = New System.Drawing.Point(841, 146)
        Me.TextBox28.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(97, 28)
        Me.TextBox28.TabIndex = 14
        '
        'TextBox29
        '
        Me.TextBox29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox29.Location = New System.Drawing.Point(947, 146)
        Me.TextBox29.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(97, 28)
        Me.TextBox29.TabIndex = 14
        '
        'TextBox30
        '
        Me.TextBox30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox30.Location = New System.Drawing.Point(1053, 146)
        Me.TextBox30.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(97, 28)
        Me.TextBox30.TabIndex = 14
        '
        'TextBox31
        '
        Me.TextBox31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox31.Location = New System.Drawing.Point(1159, 146)
        Me.TextBox31.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(97, 28)
        Me.TextBox31.TabIndex = 14
        '
        'TextBox32
        '
        Me.TextBox32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox32.Location = New System.Drawing.Point(1265, 146)
        Me.TextBox32.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(97, 28)
        Me.TextBox32.TabIndex = 14
        '
        'TextBox33
        '
        Me.TextBox33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox33.Location = New System.Drawing.Point(1371, 146)
        Me.TextBox33.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(104, 28)
        Me.TextBox33.TabIndex = 14
        '
        'TextBox34
        '
        Me.TextBox34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox34.Location = New System.Drawing.Point(417, 184)
        Me.TextBox34.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(97, 28)
        Me.TextBox34.TabIndex = 14
        '
        'TextBox35
        '
        Me.TextBox35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox35.Location = New System.Drawing.Point(523, 184)
        Me.TextBox35.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(97, 28)
        Me.TextBox35.TabIndex = 14
        '
        'TextBox36
        '
        Me.TextBox36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox36.Location = New System.Drawing.Point(629, 184)
        Me.TextBox36.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(97, 28)
        Me.TextBox36.TabIndex = 14
        '
        'TextBox37
        '
        Me.TextBox37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox37.Location = New System.Drawing.Point(735, 184)
        Me.TextBox37.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(97, 28)
        Me.TextBox37.TabIndex = 14
        '
        'TextBox38
        '
        Me.TextBox38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox38.Location = New System.Drawing.Point(841, 184)
        Me.TextBox38.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(97, 28)
        Me.TextBox38.TabIndex = 14
        '
        'TextBox39
        '
        Me.TextBox39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox39.Location = New System.Drawing.Point(947, 184)
        Me.TextBox39.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(97, 28)
        Me.TextBox39.TabIndex = 14
        '
        'TextBox40
        '
        Me.TextBox40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox40.Location = New System.Drawing.Point(1053, 184)
        Me.TextBox40.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(97, 28)
        Me.TextBox40.TabIndex = 14
        '
        'TextBox41
        '
        Me.TextBox41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox41.Location = New System.Drawing.Point(1159, 184)
        Me.TextBox41.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(97, 28)
        Me.TextBox41.TabIndex = 14
        '
        'TextBox42
        '
        Me.TextBox42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox42.Location = New System.Drawing.Point(1265, 184)
        Me.TextBox42.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(97, 28)
        Me.TextBox42.TabIndex = 14
        '
        'TextBox43
        '
        Me.TextBox43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox43.Location = New System.Drawing.Point(1371, 184)
        Me.TextBox43.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(104, 28)
        Me.TextBox43.TabIndex = 14
        '
        'TextBox44
        '
        Me.TextBox44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox44.Location = New System.Drawing.Point(417, 222)
        Me.TextBox44.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(97, 28)
        Me.TextBox44.TabIndex = 14
        '
        'TextBox45
        '
        Me.TextBox45.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox45.Location = New System.Drawing.Point(523, 222)
        Me.TextBox45.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(97, 28)
        Me.TextBox45.TabIndex = 14
        '
        'TextBox46
        '
        Me.TextBox46.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox46.Location = New System.Drawing.Point(629, 222)
        Me.TextBox46.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(97, 28)
        Me.TextBox46.TabIndex = 14
        '
        'TextBox47
        '
        Me.TextBox47.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox47.Location = New System.Drawing.Point(735, 222)
        Me.TextBox47.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(97, 28)
        Me.TextBox47.TabIndex = 14
        '
        'TextBox48
        '
        Me.TextBox48.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox48.Location = New System.Drawing.Point(841, 222)
        Me.TextBox48.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(97, 28)
        Me.TextBox48.TabIndex = 14
        '
        'TextBox49
        '
        Me.TextBox49.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox49.Location = New System.Drawing.Point(947, 222)
        Me.TextBox49.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(97, 28)
        Me.TextBox49.TabIndex = 14
        '
        'TextBox50
        '
        Me.TextBox50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox50.Location = New System.Drawing.Point(1053, 222)
        Me.TextBox50.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(97, 28)
        Me.TextBox50.TabIndex = 14
        '
        'TextBox51
        '
        Me.TextBox51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox51.Location = New System.Drawing.Point(1159, 222)
        Me.TextBox51.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(97, 28)
        Me.TextBox51.TabIndex = 14
        '
        'TextBox52
        '
        Me.TextBox52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox52.Location = New System.Drawing.Point(1265, 222)
        Me.TextBox52.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Size = New System.Drawing.Size(97, 28)
        Me.TextBox52.TabIndex = 14
        '
        'TextBox53
        '
        Me.TextBox53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox53.Location = New System.Drawing.Point(1371, 222)
        Me.TextBox53.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.Size = New System.Drawing.Size(104, 28)
        Me.TextBox53.TabIndex = 14
        '
        'TextBox54
        '
        Me.TextBox54.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox54.Location = New System.Drawing.Point(417, 260)
        Me.TextBox54.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Size = New System.Drawing.Size(97, 28)
        Me.TextBox54.TabIndex = 14
        '
        'TextBox55
        '
        Me.TextBox55.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox55.Location = New System.Drawing.Point(523, 260)
        Me.TextBox55.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New System.Drawing.Size(97, 28)
        Me.TextBox55.TabIndex = 14
        '
        'TextBox56
        '
        Me.TextBox56.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox56.Location = New System.Drawing.Point(629, 260)
        Me.TextBox56.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.Size = New System.Drawing.Size(97, 28)
        Me.TextBox56.TabIndex = 14
        '
        'TextBox57
        '
        Me.TextBox57.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox57.Location = New System.Drawing.Point(735, 260)
        Me.TextBox57.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.Size = New System.Drawing.Size(97, 28)
        Me.TextBox57.TabIndex = 14
        '
        'TextBox58
        '
        Me.TextBox58.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox58.Location = New System.Drawing.Point(841, 260)
        Me.TextBox58.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.Size = New System.Drawing.Size(97, 28)
        Me.TextBox58.TabIndex = 14
        '
        'TextBox59
        '
        Me.TextBox59.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox59.Location = New System.Drawing.Point(947, 260)
        Me.TextBox59.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.Size = New System.Drawing.Size(97, 28)
        Me.TextBox59.TabIndex = 14
        '
        'TextBox60
        '
        Me.TextBox60.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox60.Location = New System.Drawing.Point(1053, 260)
        Me.TextBox60.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.Size = New System.Drawing.Size(97, 28)
        Me.TextBox60.TabIndex = 14
        '
        'TextBox61
        '
        Me.TextBox61.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox61.Location = New System.Drawing.Point(1159, 260)
        Me.TextBox61.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.Size = New System.Drawing.Size(97, 28)
        Me.TextBox61.TabIndex = 14
        '
        'TextBox62
        '
        Me.TextBox62.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox62.Location = New System.Drawing.Point(1265, 260)
        Me.TextBox62.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.Size = New System.Drawing.Size(97, 28)
        Me.TextBox62.TabIndex = 14
        '
        'TextBox63
        '
        Me.TextBox63.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox63.Location = New System.Drawing.Point(1371, 260)
        Me.TextBox63.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox63.Name = "TextBox63"
        Me.TextBox63.Size = New System.Drawing.Size(104, 28)
        Me.TextBox63.TabIndex = 14
        '
        'TextBox64
        '
        Me.TextBox64.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox64.Location = New System.Drawing.Point(417, 298)
        Me.TextBox64.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox64.Name = "TextBox64"
        Me.TextBox64.Size = New System.Drawing.Size(97, 28)
        Me.TextBox64.TabIndex = 14
        '
        'TextBox65
        '
        Me.TextBox65.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox65.Location = New System.Drawing.Point(523, 298)
        Me.TextBox65.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.Size = New System.Drawing.Size(97, 28)
        Me.TextBox65.TabIndex = 14
        '
        'TextBox66
        '
        Me.TextBox66.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox66.Location = New System.Drawing.Point(629, 298)
        Me.TextBox66.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.Size = New System.Drawing.Size(97, 28)
        Me.TextBox66.TabIndex = 14
        '
        'TextBox67
        '
        Me.TextBox67.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox67.Location = New System.Drawing.Point(735, 298)
        Me.TextBox67.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.Size = New System.Drawing.Size(97, 28)
        Me.TextBox67.TabIndex = 14
        '
        'TextBox68
        '
        Me.TextBox68.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox68.Location = New System.Drawing.Point(841, 298)
        Me.TextBox68.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.Size = New System.Drawing.Size(97, 28)
        Me.TextBox68.TabIndex = 14
        '
        'TextBox69
        '
        Me.TextBox69.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox69.Location = New System.Drawing.Point(947, 298)
        Me.TextBox69.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.Size = New System.Drawing.Size(97, 28)
        Me.TextBox69.TabIndex = 14
        '
        'TextBox70
        '
        Me.TextBox70.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox70.Location = New System.Drawing.Point(1053, 298)
        Me.TextBox70.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.Size = New System.Drawing.Size(97, 28)
        Me.TextBox70.TabIndex = 14
        '
        'TextBox71
        '
        Me.TextBox71.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox71.Location = New System.Drawing.Point(1159, 298)
        Me.TextBox71.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox71.Name = "TextBox71"
        Me.TextBox71.Size = New System.Drawing.Size(97, 28)
        Me.TextBox71.TabIndex = 14
        '
        'TextBox72
        '
        Me.TextBox72.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox72.Location = New System.Drawing.Point(1265, 298)
        Me.TextBox72.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox72.Name = "TextBox72"
        Me.TextBox72.Size = New System.Drawing.Size(97, 28)
        Me.TextBox72.TabIndex = 14
        '
        'TextBox73
        '
        Me.TextBox73.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox73.Location = New System.Drawing.Point(1371, 298)
        Me.TextBox73.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox73.Name = "TextBox73"
        Me.TextBox73.Size = New System.Drawing.Size(104, 28)
        Me.TextBox73.TabIndex = 14
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label13.Location = New System.Drawing.Point(579, 636)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(98, 18)
        Me.Label13.TabIndex = 98
        Me.Label13.Text = "侧向加速度"
        '
        'TextBox74
        '
        Me.TextBox74.BackColor = System.Drawing.Color.Fuchsia
        Me.TextBox74.Location = New System.Drawing.Point(554, 630)
        Me.TextBox74.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox74.Name = "TextBox74"
        Me.TextBox74.ReadOnly = True
        Me.TextBox74.Size = New System.Drawing.Size(18, 28)
        Me.TextBox74.TabIndex = 96
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label14.Location = New System.Drawing.Point(708, 636)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(98, 18)
        Me.Label14.TabIndex = 98
        Me.Label14.Text = "重心侧倾角"
        '
        'TextBox75
        '
        Me.TextBox75.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox75.Location = New System.Drawing.Point(682, 630)
        Me.TextBox75.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox75.Name = "TextBox75"
        Me.TextBox75.ReadOnly = True
        Me.TextBox75.Size = New System.Drawing.Size(18, 28)
        Me.TextBox75.TabIndex = 96
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(189, 32)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(188, 28)
        Me.ToolStripMenuItem2.Text = "返回原始数据"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button16)
        Me.GroupBox1.Controls.Add(Me.Led2)
        Me.GroupBox1.Controls.Add(Me.Button11)
        Me.GroupBox1.Controls.Add(Me.Button10)
        Me.GroupBox1.Controls.Add(Me.Led10)
        Me.GroupBox1.Controls.Add(Me.Button9)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.Led1)
        Me.GroupBox1.Controls.Add(Me.Led3)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.Led9)
        Me.GroupBox1.Controls.Add(Me.Led4)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.Led5)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.Led6)
        Me.GroupBox1.Controls.Add(Me.Led8)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Led7)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Location = New System.Drawing.Point(1118, 93)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(387, 432)
        Me.GroupBox1.TabIndex = 42
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "数据识别:"
        '
        'Button16
        '
        Me.Button16.Image = CType(resources.GetObject("Button16.Image"), System.Drawing.Image)
        Me.Button16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button16.Location = New System.Drawing.Point(27, 350)
        Me.Button16.Margin = New System.Windows.Forms.Padding(4)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(348, 69)
        Me.Button16.TabIndex = 43
        Me.Button16.Text = "    生成报告"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Led2
        '
        Me.Led2.InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led2.Location = New System.Drawing.Point(192, 28)
        Me.Led2.Margin = New System.Windows.Forms.Padding(4)
        Me.Led2.Name = "Led2"
        Me.Led2.Size = New System.Drawing.Size(50, 50)
        Me.Led2.TabIndex = 41
        '
        'Button11
        '
        Me.Button11.ForeColor = System.Drawing.Color.Black
        Me.Button11.Location = New System.Drawing.Point(244, 284)
        Me.Button11.Margin = New System.Windows.Forms.Padding(4)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(130, 44)
        Me.Button11.TabIndex = 0
        Me.Button11.Text = "右 3.0 试验"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.ForeColor = System.Drawing.Color.Black
        Me.Button10.Location = New System.Drawing.Point(54, 284)
        Me.Button10.Margin = New System.Windows.Forms.Padding(4)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(130, 44)
        Me.Button10.TabIndex = 0
        Me.Button10.Text = "左 3.0 试验"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Led10
        '
        Me.Led10.InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led10.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led10.Location = New System.Drawing.Point(192, 280)
        Me.Led10.Margin = New System.Windows.Forms.Padding(4)
        Me.Led10.Name = "Led10"
        Me.Led10.Size = New System.Drawing.Size(50, 50)
        Me.Led10.TabIndex = 41
        '
        'Button9
        '
        Me.Button9.ForeColor = System.Drawing.Color.Black
        Me.Button9.Location = New System.Drawing.Point(244, 218)
        Me.Button9.Margin = New System.Windows.Forms.Padding(4)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(130, 44)
        Me.Button9.TabIndex = 0
        Me.Button9.Text = "右 2.5 试验"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.ForeColor = System.Drawing.Color.Black
        Me.Button8.Location = New System.Drawing.Point(54, 218)
        Me.Button8.Margin = New System.Windows.Forms.Padding(4)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(130, 44)
        Me.Button8.TabIndex = 0
        Me.Button8.Text = "左 2.5 试验"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Led1
        '
        Me.Led1.InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led1.Location = New System.Drawing.Point(3, 28)
        Me.Led1.Margin = New System.Windows.Forms.Padding(4)
        Me.Led1.Name = "Led1"
        Me.Led1.Size = New System.Drawing.Size(50, 50)
        Me.Led1.TabIndex = 41
        '
        'Led3
        '
        Me.Led3.InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led3.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led3.Location = New System.Drawing.Point(3, 88)
        Me.Led3.Margin = New System.Windows.Forms.Padding(4)
        Me.Led3.Name = "Led3"
        Me.Led3.Size = New System.Drawing.Size(50, 50)
        Me.Led3.TabIndex = 41
        '
        'Button7
        '
        Me.Button7.ForeColor = System.Drawing.Color.Black
        Me.Button7.Location = New System.Drawing.Point(244, 158)
        Me.Button7.Margin = New System.Windows.Forms.Padding(4)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(130, 44)
        Me.Button7.TabIndex = 0
        Me.Button7.Text = "右 2.0 试验"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Led9
        '
        Me.Led9.InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led9.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led9.Location = New System.Drawing.Point(3, 280)
        Me.Led9.Margin = New System.Windows.Forms.Padding(4)
        Me.Led9.Name = "Led9"
        Me.Led9.Size = New System.Drawing.Size(50, 50)
        Me.Led9.TabIndex = 41
        '
        'Led4
        '
        Me.Led4.InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led4.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led4.Location = New System.Drawing.Point(192, 88)
        Me.Led4.Margin = New System.Windows.Forms.Padding(4)
        Me.Led4.Name = "Led4"
        Me.Led4.Size = New System.Drawing.Size(50, 50)
        Me.Led4.TabIndex = 41
        '
        'Button6
        '
        Me.Button6.ForeColor = System.Drawing.Color.Black
        Me.Button6.Location = New System.Drawing.Point(54, 158)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(130, 44)
        Me.Button6.TabIndex = 0
        Me.Button6.Text = "左 2.0 试验"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Led5
        '
        Me.Led5.InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led5.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led5.Location = New System.Drawing.Point(3, 154)
        Me.Led5.Margin = New System.Windows.Forms.Padding(4)
        Me.Led5.Name = "Led5"
        Me.Led5.Size = New System.Drawing.Size(50, 50)
        Me.Led5.TabIndex = 41
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(54, 32)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(130, 44)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "左 1.0 试验"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Location = New System.Drawing.Point(244, 92)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(130, 44)
        Me.Button5.TabIndex = 0
        Me.Button5.Text = "右 1.5 试验"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Led6
        '
        Me.Led6.InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led6.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led6.Location = New System.Drawing.Point(192, 154)
        Me.Led6.Margin = New System.Windows.Forms.Padding(4)
        Me.Led6.Name = "Led6"
        Me.Led6.Size = New System.Drawing.Size(50, 50)
        Me.Led6.TabIndex = 41
        '
        'Led8
        '
        Me.Led8.InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led8.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led8.Location = New System.Drawing.Point(192, 214)
        Me.Led8.Margin = New System.Windows.Forms.Padding(4)
        Me.Led8.Name = "Led8"
        Me.Led8.Size = New System.Drawing.Size(50, 50)
        Me.Led8.TabIndex = 41
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(54, 92)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(130, 44)
        Me.Button4.TabIndex = 0
        Me.Button4.Text = "左 1.5 试验"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Led7
        '
        Me.Led7.InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led7.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led7.Location = New System.Drawing.Point(3, 214)
        Me.Led7.Margin = New System.Windows.Forms.Padding(4)
        Me.Led7.Name = "Led7"
        Me.Led7.Size = New System.Drawing.Size(50, 50)
        Me.Led7.TabIndex = 41
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(244, 32)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(130, 44)
        Me.Button3.TabIndex = 0
        Me.Button3.Text = "右 1.0 试验"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Toolstart, Me.Toolclose})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(270, 60)
        '
        'Toolstart
        '
        Me.Toolstart.Name = "Toolstart"
        Me.Toolstart.Size = New System.Drawing.Size(269, 28)
        Me.Toolstart.Text = "ToolStripMenuItem11"
        '
        'Toolclose
        '
        Me.Toolclose.Name = "Toolclose"
        Me.Toolclose.Size = New System.Drawing.Size(269, 28)
        Me.Toolclose.Text = "ToolStripMenuItem12"
        '
        'Button15
        '
        Me.Button15.Image = CType(resources.GetObject("Button15.Image"), System.Drawing.Image)
        Me.Button15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button15.Location = New System.Drawing.Point(1118, 534)
        Me.Button15.Margin = New System.Windows.Forms.Padding(4)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(398, 69)
        Me.Button15.TabIndex = 110
        Me.Button15.Text = "          退出应用程序"
        Me.Button15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(831, 634)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(134, 18)
        Me.Label34.TabIndex = 111
        Me.Label34.Text = "采样时间间隔："
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(1262, 634)
        Me.CheckBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(196, 22)
        Me.CheckBox7.TabIndex = 119
        Me.CheckBox7.Text = "自动修正侧向加速度"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'Labelgb99
        '
        Me.Labelgb99.AutoSize = True
        Me.Labelgb99.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Labelgb99.ForeColor = System.Drawing.Color.White
        Me.Labelgb99.Location = New System.Drawing.Point(86, 158)
        Me.Labelgb99.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Labelgb99.Name = "Labelgb99"
        Me.Labelgb99.Size = New System.Drawing.Size(116, 18)
        Me.Labelgb99.TabIndex = 123
        Me.Labelgb99.Text = "各通道坐标值"
        Me.Labelgb99.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.打开OToolStripButton, Me.保存SToolStripButton, Me.ToolStripButton8, Me.toolStripSeparator, Me.复制CToolStripButton, Me.toolStripSeparator7, Me.ToolStripButton5, Me.ToolStripButton6, Me.ToolStripSplitButton1, Me.ToolStripButton1, Me.ToolStripSeparator9, Me.ToolStripButton7, Me.ToolStripSeparator8, Me.帮助LToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 34)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.ToolStrip1.Size = New System.Drawing.Size(1521, 25)
        Me.ToolStrip1.TabIndex = 124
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
        Me.ToolStripButton2.Size = New System.Drawing.Size(133, 28)
        Me.ToolStripButton2.Text = " X轴向放大"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(132, 28)
        Me.ToolStripButton3.Text = " Y轴向放大"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(144, 28)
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
        'Labelshow
        '
        Me.Labelshow.AutoSize = True
        Me.Labelshow.Location = New System.Drawing.Point(1142, 560)
        Me.Labelshow.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Labelshow.Name = "Labelshow"
        Me.Labelshow.Size = New System.Drawing.Size(71, 18)
        Me.Labelshow.TabIndex = 125
        Me.Labelshow.Text = "Label15"
        '
        'ToolStripTextBox2
        '
        Me.ToolStripTextBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStripTextBox2.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripTextBox2.Location = New System.Drawing.Point(777, 3)
        Me.ToolStripTextBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.ToolStripTextBox2.Name = "ToolStripTextBox2"
        Me.ToolStripTextBox2.Size = New System.Drawing.Size(742, 28)
        Me.ToolStripTextBox2.TabIndex = 126
        '
        'Frm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1521, 1050)
        Me.Controls.Add(Me.ToolStripTextBox2)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Labelshow)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Labelgb99)
        Me.Controls.Add(Me.CheckBox7)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TextBox75)
        Me.Controls.Add(Me.TextBox74)
        Me.Controls.Add(Me.TextBox225)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label70)
        Me.Controls.Add(Me.MainMenu)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox99)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Numericdt)
        Me.Controls.Add(Me.WaveformGraph1)
        Me.Controls.Add(Me.XYGraph1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "Frm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "汽车操纵稳定性试验系列－转向瞬态响应试验（转向盘转角阶跃输入）"
        CType(Me.XYGraph1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Numericdt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.WaveformGraph1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Led2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
