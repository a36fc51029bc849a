Partial Class Frm3
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm3))
        Me.Led6 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led5 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led4 = New NationalInstruments.UI.WindowsForms.Led()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Led3 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.MainMenu = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.所有数据ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.INTESTs数据文件inToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MicrosoftExcelxlsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator()
        Me.读取当前车辆信息ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.幅频相频特性图ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.幅频ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.左向ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.右向ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.相频特性图ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.左向ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.右先ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.幅频特性图ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.左向ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.右相ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.相频特性图ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.左向ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.右相ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.左向第一次ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.左向第二次ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.左向第三次ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.左向第四次ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.右向第二次ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.右向第三次ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.单次相频特性图ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.右向第一次ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.右向第一次ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.右向第一次ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.右向第一次ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.右向第一次ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.右向第一次ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripSeparator()
        Me.结果曲线的ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.线性ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.对数ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.线性ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.对数20logyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.导出结果数据到TXTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.复制曲线ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.黑背景曲线ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.白背景曲线ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.满幅显示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.XToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Y方向平移ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XY平移ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Y放大ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XYToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.网格开关ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.自动范围ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.指定范围ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.自动ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.指定范围ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.曲线滤波ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.选择曲线ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.参与评分ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.保存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.另存为ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.关于ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.WaveformGraph1 = New NationalInstruments.UI.WindowsForms.WaveformGraph()
        Me.WaveformPlot1 = New NationalInstruments.UI.WaveformPlot()
        Me.XAxis1 = New NationalInstruments.UI.XAxis()
        Me.YAxis1 = New NationalInstruments.UI.YAxis()
        Me.WaveformPlot2 = New NationalInstruments.UI.WaveformPlot()
        Me.WaveformPlot3 = New NationalInstruments.UI.WaveformPlot()
        Me.WaveformPlot4 = New NationalInstruments.UI.WaveformPlot()
        Me.WaveformPlot5 = New NationalInstruments.UI.WaveformPlot()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox300 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox400 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.plotTimer = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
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
        Me.TextBox74 = New System.Windows.Forms.TextBox()
        Me.TextBox75 = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Labelshow = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TextBox76 = New System.Windows.Forms.TextBox()
        Me.TextBox77 = New System.Windows.Forms.TextBox()
        Me.TextBox78 = New System.Windows.Forms.TextBox()
        Me.TextBox79 = New System.Windows.Forms.TextBox()
        Me.TextBox80 = New System.Windows.Forms.TextBox()
        Me.TextBox81 = New System.Windows.Forms.TextBox()
        Me.TextBox82 = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Numericdt = New NationalInstruments.UI.WindowsForms.NumericEdit()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Toolstart = New System.Windows.Forms.ToolStripMenuItem()
        Me.Toolclose = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimeSaveLed = New System.Windows.Forms.Timer(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.WaveformGraph2 = New NationalInstruments.UI.WindowsForms.WaveformGraph()
        Me.WaveformPlot6 = New NationalInstruments.UI.WaveformPlot()
        Me.Xf = New NationalInstruments.UI.XAxis()
        Me.Yamp = New NationalInstruments.UI.YAxis()
        Me.WaveformPlot7 = New NationalInstruments.UI.WaveformPlot()
        Me.WaveformPlot8 = New NationalInstruments.UI.WaveformPlot()
        Me.WaveformPlot12 = New NationalInstruments.UI.WaveformPlot()
        Me.XAxis2 = New NationalInstruments.UI.XAxis()
        Me.YAxis2 = New NationalInstruments.UI.YAxis()
        Me.WaveformPlot11 = New NationalInstruments.UI.WaveformPlot()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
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
        CType(Me.Led6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Led3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainMenu.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.WaveformGraph1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.Numericdt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        CType(Me.WaveformGraph2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Led6
        '
        CType(Me.Led6, NationalInstruments.UI.WindowsForms.Boolean).InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led6.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led6.Location = New System.Drawing.Point(27, 284)
        Me.Led6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Led6.Name = "Led6"
        Me.Led6.Size = New System.Drawing.Size(50, 50)
        Me.Led6.TabIndex = 41
        '
        'Led5
        '
        CType(Me.Led5, NationalInstruments.UI.WindowsForms.Boolean).InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led5.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led5.Location = New System.Drawing.Point(27, 230)
        Me.Led5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Led5.Name = "Led5"
        Me.Led5.Size = New System.Drawing.Size(50, 50)
        Me.Led5.TabIndex = 41
        '
        'Led4
        '
        CType(Me.Led4, NationalInstruments.UI.WindowsForms.Boolean).InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led4.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led4.Location = New System.Drawing.Point(27, 176)
        Me.Led4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Led4.Name = "Led4"
        Me.Led4.Size = New System.Drawing.Size(50, 50)
        Me.Led4.TabIndex = 41
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Led6)
        Me.GroupBox1.Controls.Add(Me.Led5)
        Me.GroupBox1.Controls.Add(Me.Led4)
        Me.GroupBox1.Controls.Add(Me.Led3)
        Me.GroupBox1.Controls.Add(Me.Led2)
        Me.GroupBox1.Controls.Add(Me.Led1)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Location = New System.Drawing.Point(1170, 82)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(342, 436)
        Me.GroupBox1.TabIndex = 77
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "数据识别:"
        '
        'Led3
        '
        CType(Me.Led3, NationalInstruments.UI.WindowsForms.Boolean).InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led3.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led3.Location = New System.Drawing.Point(27, 122)
        Me.Led3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Led3.Name = "Led3"
        Me.Led3.Size = New System.Drawing.Size(50, 50)
        Me.Led3.TabIndex = 41
        '
        'Led2
        '
        CType(Me.Led2, NationalInstruments.UI.WindowsForms.Boolean).InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led2.Location = New System.Drawing.Point(27, 68)
        Me.Led2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Led2.Name = "Led2"
        Me.Led2.Size = New System.Drawing.Size(50, 50)
        Me.Led2.TabIndex = 41
        '
        'Led1
        '
        CType(Me.Led1, NationalInstruments.UI.WindowsForms.Boolean).InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led1.Location = New System.Drawing.Point(27, 20)
        Me.Led1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Led1.Name = "Led1"
        Me.Led1.Size = New System.Drawing.Size(50, 50)
        Me.Led1.TabIndex = 41
        '
        'Button6
        '
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(9, 358)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(314, 69)
        Me.Button6.TabIndex = 38
        Me.Button6.Text = "    生成报告"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button8.Location = New System.Drawing.Point(110, 290)
        Me.Button8.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(212, 44)
        Me.Button8.TabIndex = 0
        Me.Button8.Text = "识别右向第三次数据"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button7.Location = New System.Drawing.Point(110, 236)
        Me.Button7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(212, 44)
        Me.Button7.TabIndex = 0
        Me.Button7.Text = "识别右向第二次数据"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button5.Location = New System.Drawing.Point(110, 182)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(212, 44)
        Me.Button5.TabIndex = 0
        Me.Button5.Text = "识别右向第一次数据"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(110, 128)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(212, 44)
        Me.Button4.TabIndex = 0
        Me.Button4.Text = "识别左向第三次数据"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(110, 74)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(212, 44)
        Me.Button3.TabIndex = 0
        Me.Button3.Text = "识别左向第二次数据"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(110, 20)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(212, 44)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "识别左向第一次数据"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.ToolStripMenuItem1, Me.曲线滤波ToolStripMenuItem, Me.参与评分ToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Padding = New System.Windows.Forms.Padding(9, 3, 0, 3)
        Me.MainMenu.Size = New System.Drawing.Size(1521, 34)
        Me.MainMenu.TabIndex = 62
        Me.MainMenu.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.所有数据ToolStripMenuItem, Me.ToolStripMenuItem11, Me.ToolStripMenuItem9, Me.读取当前车辆信息ToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(80, 28)
        Me.FileToolStripMenuItem.Text = "文件(&F)"
        '
        '所有数据ToolStripMenuItem
        '
        Me.所有数据ToolStripMenuItem.Name = "所有数据ToolStripMenuItem"
        Me.所有数据ToolStripMenuItem.Size = New System.Drawing.Size(224, 28)
        Me.所有数据ToolStripMenuItem.Text = "导入文件..."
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
        Me.INTESTs数据文件inToolStripMenuItem.Size = New System.Drawing.Size(256, 28)
        Me.INTESTs数据文件inToolStripMenuItem.Text = "intest数据文件(*.in)"
        Me.INTESTs数据文件inToolStripMenuItem.ToolTipText = "只导出光标间数据，没有显示光标则导出全部"
        '
        'MicrosoftExcelxlsToolStripMenuItem
        '
        Me.MicrosoftExcelxlsToolStripMenuItem.Name = "MicrosoftExcelxlsToolStripMenuItem"
        Me.MicrosoftExcelxlsToolStripMenuItem.Size = New System.Drawing.Size(256, 28)
        Me.MicrosoftExcelxlsToolStripMenuItem.Text = "Microsoft Excel(*.xls)"
        Me.MicrosoftExcelxlsToolStripMenuItem.ToolTipText = "只导出光标间数据，没有显示光标则导出全部"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(221, 6)
        '
        '读取当前车辆信息ToolStripMenuItem
        '
        Me.读取当前车辆信息ToolStripMenuItem.Name = "读取当前车辆信息ToolStripMenuItem"
        Me.读取当前车辆信息ToolStripMenuItem.Size = New System.Drawing.Size(224, 28)
        Me.读取当前车辆信息ToolStripMenuItem.Text = "读取环境变量信息"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.幅频相频特性图ToolStripMenuItem, Me.ToolStripMenuItem13, Me.ToolStripMenuItem2, Me.单次相频特性图ToolStripMenuItem, Me.ToolStripMenuItem12, Me.结果曲线的ToolStripMenuItem, Me.ToolStripMenuItem14, Me.导出结果数据到TXTToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(80, 28)
        Me.ToolsToolStripMenuItem.Text = "工具(&T)"
        '
        '幅频相频特性图ToolStripMenuItem
        '
        Me.幅频相频特性图ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.幅频ToolStripMenuItem, Me.相频特性图ToolStripMenuItem})
        Me.幅频相频特性图ToolStripMenuItem.Name = "幅频相频特性图ToolStripMenuItem"
        Me.幅频相频特性图ToolStripMenuItem.Size = New System.Drawing.Size(250, 28)
        Me.幅频相频特性图ToolStripMenuItem.Text = "平均幅频相频特性图"
        '
        '幅频ToolStripMenuItem
        '
        Me.幅频ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.左向ToolStripMenuItem, Me.右向ToolStripMenuItem})
        Me.幅频ToolStripMenuItem.Name = "幅频ToolStripMenuItem"
        Me.幅频ToolStripMenuItem.Size = New System.Drawing.Size(170, 28)
        Me.幅频ToolStripMenuItem.Text = "幅频特性图"
        '
        '左向ToolStripMenuItem
        '
        Me.左向ToolStripMenuItem.Name = "左向ToolStripMenuItem"
        Me.左向ToolStripMenuItem.Size = New System.Drawing.Size(116, 28)
        Me.左向ToolStripMenuItem.Text = "左向"
        '
        '右向ToolStripMenuItem
        '
        Me.右向ToolStripMenuItem.Name = "右向ToolStripMenuItem"
        Me.右向ToolStripMenuItem.Size = New System.Drawing.Size(116, 28)
        Me.右向ToolStripMenuItem.Text = "右向"
        '
        '相频特性图ToolStripMenuItem
        '
        Me.相频特性图ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.左向ToolStripMenuItem1, Me.右先ToolStripMenuItem})
        Me.相频特性图ToolStripMenuItem.Name = "相频特性图ToolStripMenuItem"
        Me.相频特性图ToolStripMenuItem.Size = New System.Drawing.Size(170, 28)
        Me.相频特性图ToolStripMenuItem.Text = "相频特性图"
        '
        '左向ToolStripMenuItem1
        '
        Me.左向ToolStripMenuItem1.Name = "左向ToolStripMenuItem1"
        Me.左向ToolStripMenuItem1.Size = New System.Drawing.Size(116, 28)
        Me.左向ToolStripMenuItem1.Text = "左向"
        '
        '右先ToolStripMenuItem
        '
        Me.右先ToolStripMenuItem.Name = "右先ToolStripMenuItem"
        Me.右先ToolStripMenuItem.Size = New System.Drawing.Size(116, 28)
        Me.右先ToolStripMenuItem.Text = "右向"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.幅频特性图ToolStripMenuItem, Me.相频特性图ToolStripMenuItem1})
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(250, 28)
        Me.ToolStripMenuItem13.Text = "三次幅频相频特性图"
        '
        '幅频特性图ToolStripMenuItem
        '
        Me.幅频特性图ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.左向ToolStripMenuItem2, Me.右相ToolStripMenuItem})
        Me.幅频特性图ToolStripMenuItem.Name = "幅频特性图ToolStripMenuItem"
        Me.幅频特性图ToolStripMenuItem.Size = New System.Drawing.Size(170, 28)
        Me.幅频特性图ToolStripMenuItem.Text = "幅频特性图"
        '
        '左向ToolStripMenuItem2
        '
        Me.左向ToolStripMenuItem2.Name = "左向ToolStripMenuItem2"
        Me.左向ToolStripMenuItem2.Size = New System.Drawing.Size(116, 28)
        Me.左向ToolStripMenuItem2.Text = "左向"
        '
        '右相ToolStripMenuItem
        '
        Me.右相ToolStripMenuItem.Name = "右相ToolStripMenuItem"
        Me.右相ToolStripMenuItem.Size = New System.Drawing.Size(116, 28)
        Me.右相ToolStripMenuItem.Text = "右相"
        '
        '相频特性图ToolStripMenuItem1
        '
        Me.相频特性图ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.左向ToolStripMenuItem3, Me.右相ToolStripMenuItem1})
        Me.相频特性图ToolStripMenuItem1.Name = "相频特性图ToolStripMenuItem1"
        Me.相频特性图ToolStripMenuItem1.Size = New System.Drawing.Size(170, 28)
        Me.相频特性图ToolStripMenuItem1.Text = "相频特性图"
        '
        '左向ToolStripMenuItem3
        '
        Me.左向ToolStripMenuItem3.Name = "左向ToolStripMenuItem3"
        Me.左向ToolStripMenuItem3.Size = New System.Drawing.Size(116, 28)
        Me.左向ToolStripMenuItem3.Text = "左向"
        '
        '右相ToolStripMenuItem1
        '
        Me.右相ToolStripMenuItem1.Name = "右相ToolStripMenuItem1"
        Me.右相ToolStripMenuItem1.Size = New System.Drawing.Size(116, 28)
        Me.右相ToolStripMenuItem1.Text = "右相"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.左向第一次ToolStripMenuItem, Me.左向第二次ToolStripMenuItem, Me.左向第三次ToolStripMenuItem, Me.左向第四次ToolStripMenuItem, Me.右向第二次ToolStripMenuItem, Me.右向第三次ToolStripMenuItem})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(250, 28)
        Me.ToolStripMenuItem2.Text = "单次幅频特性图"
        '
        '左向第一次ToolStripMenuItem
        '
        Me.左向第一次ToolStripMenuItem.Name = "左向第一次ToolStripMenuItem"
        Me.左向第一次ToolStripMenuItem.Size = New System.Drawing.Size(170, 28)
        Me.左向第一次ToolStripMenuItem.Text = "左向第一次"
        '
        '左向第二次ToolStripMenuItem
        '
        Me.左向第二次ToolStripMenuItem.Name = "左向第二次ToolStripMenuItem"
        Me.左向第二次ToolStripMenuItem.Size = New System.Drawing.Size(170, 28)
        Me.左向第二次ToolStripMenuItem.Text = "左向第二次"
        '
        '左向第三次ToolStripMenuItem
        '
        Me.左向第三次ToolStripMenuItem.Name = "左向第三次ToolStripMenuItem"
        Me.左向第三次ToolStripMenuItem.Size = New System.Drawing.Size(170, 28)
        Me.左向第三次ToolStripMenuItem.Text = "左向第三次"
        '
        '左向第四次ToolStripMenuItem
        '
        Me.左向第四次ToolStripMenuItem.Name = "左向第四次ToolStripMenuItem"
        Me.左向第四次ToolStripMenuItem.Size = New System.Drawing.Size(170, 28)
        Me.左向第四次ToolStripMenuItem.Text = "右向第一次"
        '
        '右向第二次ToolStripMenuItem
        '
        Me.右向第二次ToolStripMenuItem.Name = "右向第二次ToolStripMenuItem"
        Me.右向第二次ToolStripMenuItem.Size = New System.Drawing.Size(170, 28)
        Me.右向第二次ToolStripMenuItem.Text = "右向第二次"
        '
        '右向第三次ToolStripMenuItem
        '
        Me.右向第三次ToolStripMenuItem.Name = "右向第三次ToolStripMenuItem"
        Me.右向第三次ToolStripMenuItem.Size = New System.Drawing.Size(170, 28)
        Me.右向第三次ToolStripMenuItem.Text = "右向第三次"
        '
        '单次相频特性图ToolStripMenuItem
        '
        Me.单次相频特性图ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.右向第一次ToolStripMenuItem, Me.右向第一次ToolStripMenuItem1, Me.右向第一次ToolStripMenuItem2, Me.右向第一次ToolStripMenuItem3, Me.右向第一次ToolStripMenuItem4, Me.右向第一次ToolStripMenuItem5})
        Me.单次相频特性图ToolStripMenuItem.Name = "单次相频特性图ToolStripMenuItem"
        Me.单次相频特性图ToolStripMenuItem.Size = New System.Drawing.Size(250, 28)
        Me.单次相频特性图ToolStripMenuItem.Text = "单次相频特性图"
        '
        '右向第一次ToolStripMenuItem
        '
        Me.右向第一次ToolStripMenuItem.Name = "右向第一次ToolStripMenuItem"
        Me.右向第一次ToolStripMenuItem.Size = New System.Drawing.Size(170, 28)
        Me.右向第一次ToolStripMenuItem.Text = "左向第一次"
        '
        '右向第一次ToolStripMenuItem1
        '
        Me.右向第一次ToolStripMenuItem1.Name = "右向第一次ToolStripMenuItem1"
        Me.右向第一次ToolStripMenuItem1.Size = New System.Drawing.Size(170, 28)
        Me.右向第一次ToolStripMenuItem1.Text = "左向第二次"
        '
        '右向第一次ToolStripMenuItem2
        '
        Me.右向第一次ToolStripMenuItem2.Name = "右向第一次ToolStripMenuItem2"
        Me.右向第一次ToolStripMenuItem2.Size = New System.Drawing.Size(170, 28)
        Me.右向第一次ToolStripMenuItem2.Text = "左向第三次"
        '
        '右向第一次ToolStripMenuItem3
        '
        Me.右向第一次ToolStripMenuItem3.Name = "右向第一次ToolStripMenuItem3"
        Me.右向第一次ToolStripMenuItem3.Size = New System.Drawing.Size(170, 28)
        Me.右向第一次ToolStripMenuItem3.Text = "右向第一次"
        '
        '右向第一次ToolStripMenuItem4
        '
        Me.右向第一次ToolStripMenuItem4.Name = "右向第一次ToolStripMenuItem4"
        Me.右向第一次ToolStripMenuItem4.Size = New System.Drawing.Size(170, 28)
        Me.右向第一次ToolStripMenuItem4.Text = "右向第二次"
        '
        '右向第一次ToolStripMenuItem5
        '
        Me.右向第一次ToolStripMenuItem5.Name = "右向第一次ToolStripMenuItem5"
        Me.右向第一次ToolStripMenuItem5.Size = New System.Drawing.Size(170, 28)
        Me.右向第一次ToolStripMenuItem5.Text = "右向第三次"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(247, 6)
        '
        '结果曲线的ToolStripMenuItem
        '
        Me.结果曲线的ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.线性ToolStripMenuItem, Me.对数ToolStripMenuItem})
        Me.结果曲线的ToolStripMenuItem.Name = "结果曲线的ToolStripMenuItem"
        Me.结果曲线的ToolStripMenuItem.Size = New System.Drawing.Size(250, 28)
        Me.结果曲线的ToolStripMenuItem.Text = "结果曲线的X轴设置"
        '
        '线性ToolStripMenuItem
        '
        Me.线性ToolStripMenuItem.Checked = True
        Me.线性ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.线性ToolStripMenuItem.Name = "线性ToolStripMenuItem"
        Me.线性ToolStripMenuItem.Size = New System.Drawing.Size(116, 28)
        Me.线性ToolStripMenuItem.Text = "线性"
        '
        '对数ToolStripMenuItem
        '
        Me.对数ToolStripMenuItem.Name = "对数ToolStripMenuItem"
        Me.对数ToolStripMenuItem.Size = New System.Drawing.Size(116, 28)
        Me.对数ToolStripMenuItem.Text = "对数"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.线性ToolStripMenuItem1, Me.对数20logyToolStripMenuItem})
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(250, 28)
        Me.ToolStripMenuItem14.Text = "结果曲线的Y轴设置"
        '
        '线性ToolStripMenuItem1
        '
        Me.线性ToolStripMenuItem1.Name = "线性ToolStripMenuItem1"
        Me.线性ToolStripMenuItem1.Size = New System.Drawing.Size(196, 28)
        Me.线性ToolStripMenuItem1.Text = "线性"
        '
        '对数20logyToolStripMenuItem
        '
        Me.对数20logyToolStripMenuItem.Name = "对数20logyToolStripMenuItem"
        Me.对数20logyToolStripMenuItem.Size = New System.Drawing.Size(196, 28)
        Me.对数20logyToolStripMenuItem.Text = "对数20*log(y)"
        '
        '导出结果数据到TXTToolStripMenuItem
        '
        Me.导出结果数据到TXTToolStripMenuItem.Name = "导出结果数据到TXTToolStripMenuItem"
        Me.导出结果数据到TXTToolStripMenuItem.Size = New System.Drawing.Size(250, 28)
        Me.导出结果数据到TXTToolStripMenuItem.Text = "导出结果数据到TXT..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.复制曲线ToolStripMenuItem, Me.ToolStripSeparator1, Me.ToolStripMenuItem3, Me.ToolStripSeparator2, Me.网格开关ToolStripMenuItem, Me.ToolStripMenuItem5, Me.XToolStripMenuItem, Me.YToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(84, 28)
        Me.ToolStripMenuItem1.Text = "显示(&D)"
        '
        '复制曲线ToolStripMenuItem
        '
        Me.复制曲线ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.黑背景曲线ToolStripMenuItem, Me.白背景曲线ToolStripMenuItem})
        Me.复制曲线ToolStripMenuItem.Name = "复制曲线ToolStripMenuItem"
        Me.复制曲线ToolStripMenuItem.Size = New System.Drawing.Size(152, 28)
        Me.复制曲线ToolStripMenuItem.Text = "复制曲线"
        '
        '黑背景曲线ToolStripMenuItem
        '
        Me.黑背景曲线ToolStripMenuItem.Name = "黑背景曲线ToolStripMenuItem"
        Me.黑背景曲线ToolStripMenuItem.Size = New System.Drawing.Size(170, 28)
        Me.黑背景曲线ToolStripMenuItem.Text = "黑背景曲线"
        '
        '白背景曲线ToolStripMenuItem
        '
        Me.白背景曲线ToolStripMenuItem.Name = "白背景曲线ToolStripMenuItem"
        Me.白背景曲线ToolStripMenuItem.Size = New System.Drawing.Size(170, 28)
        Me.白背景曲线ToolStripMenuItem.Text = "白背景曲线"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(149, 6)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.满幅显示ToolStripMenuItem, Me.ToolStripSeparator3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem10, Me.ToolStripSeparator4, Me.XToolStripMenuItem1, Me.Y方向平移ToolStripMenuItem, Me.XY平移ToolStripMenuItem, Me.XToolStripMenuItem2, Me.Y放大ToolStripMenuItem, Me.XYToolStripMenuItem})
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(152, 28)
        Me.ToolStripMenuItem3.Text = "显示工具"
        '
        '满幅显示ToolStripMenuItem
        '
        Me.满幅显示ToolStripMenuItem.Name = "满幅显示ToolStripMenuItem"
        Me.满幅显示ToolStripMenuItem.Size = New System.Drawing.Size(268, 28)
        Me.满幅显示ToolStripMenuItem.Text = "满幅显示"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(265, 6)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(268, 28)
        Me.ToolStripMenuItem4.Text = "打开/关闭十字光标取点"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(268, 28)
        Me.ToolStripMenuItem10.Text = "显示/关闭光标坐标提示"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(265, 6)
        '
        'XToolStripMenuItem1
        '
        Me.XToolStripMenuItem1.Name = "XToolStripMenuItem1"
        Me.XToolStripMenuItem1.Size = New System.Drawing.Size(268, 28)
        Me.XToolStripMenuItem1.Text = "X方向平移"
        '
        'Y方向平移ToolStripMenuItem
        '
        Me.Y方向平移ToolStripMenuItem.Name = "Y方向平移ToolStripMenuItem"
        Me.Y方向平移ToolStripMenuItem.Size = New System.Drawing.Size(268, 28)
        Me.Y方向平移ToolStripMenuItem.Text = "Y方向平移"
        '
        'XY平移ToolStripMenuItem
        '
        Me.XY平移ToolStripMenuItem.Name = "XY平移ToolStripMenuItem"
        Me.XY平移ToolStripMenuItem.Size = New System.Drawing.Size(268, 28)
        Me.XY平移ToolStripMenuItem.Text = "XY方向平移"
        '
        'XToolStripMenuItem2
        '
        Me.XToolStripMenuItem2.Name = "XToolStripMenuItem2"
        Me.XToolStripMenuItem2.Size = New System.Drawing.Size(268, 28)
        Me.XToolStripMenuItem2.Text = "X方向放大"
        '
        'Y放大ToolStripMenuItem
        '
        Me.Y放大ToolStripMenuItem.Name = "Y放大ToolStripMenuItem"
        Me.Y放大ToolStripMenuItem.Size = New System.Drawing.Size(268, 28)
        Me.Y放大ToolStripMenuItem.Text = "Y方向放大"
        '
        'XYToolStripMenuItem
        '
        Me.XYToolStripMenuItem.Name = "XYToolStripMenuItem"
        Me.XYToolStripMenuItem.Size = New System.Drawing.Size(268, 28)
        Me.XYToolStripMenuItem.Text = "XY方向放大"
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
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem6, Me.关于ToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(84, 28)
        Me.HelpToolStripMenuItem.Text = "帮助(&H)"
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
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 1021)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(2, 0, 21, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1521, 29)
        Me.StatusStrip1.TabIndex = 63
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
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(907, 24)
        Me.ToolStripStatusLabel2.Spring = True
        Me.ToolStripStatusLabel2.Text = "示例测试设备厂"
        Me.ToolStripStatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.AutoSize = False
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(160, 24)
        Me.ToolStripStatusLabel3.Text = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label3.Location = New System.Drawing.Point(392, 628)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(134, 18)
        Me.Label3.TabIndex = 67
        Me.Label3.Text = "汽车侧向加速度"
        '
        'WaveformGraph1
        '
        Me.WaveformGraph1.Caption = "测试数据曲线"
        Me.WaveformGraph1.CaptionFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WaveformGraph1.Location = New System.Drawing.Point(9, 78)
        Me.WaveformGraph1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.WaveformGraph1.Name = "WaveformGraph1"
        Me.WaveformGraph1.Plots.AddRange(New NationalInstruments.UI.WaveformPlot() {Me.WaveformPlot1, Me.WaveformPlot2, Me.WaveformPlot3, Me.WaveformPlot4, Me.WaveformPlot5})
        Me.WaveformGraph1.Size = New System.Drawing.Size(1138, 519)
        Me.WaveformGraph1.TabIndex = 76
        Me.WaveformGraph1.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis1})
        Me.WaveformGraph1.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis1})
        '
        'WaveformPlot1
        '
        Me.WaveformPlot1.XAxis = Me.XAxis1
        Me.WaveformPlot1.YAxis = Me.YAxis1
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
        Me.YAxis1.LeftCaptionOrientation = CType(0, NationalInstruments.UI.VerticalCaptionOrientation)
        Me.YAxis1.MajorDivisions.GridColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.YAxis1.MajorDivisions.GridVisible = True
        Me.YAxis1.MinorDivisions.GridVisible = True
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
        Me.WaveformPlot4.LineColor = System.Drawing.Color.Fuchsia
        Me.WaveformPlot4.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.WaveformPlot4.XAxis = Me.XAxis1
        Me.WaveformPlot4.YAxis = Me.YAxis1
        '
        'WaveformPlot5
        '
        Me.WaveformPlot5.LineColor = System.Drawing.Color.White
        Me.WaveformPlot5.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.WaveformPlot5.XAxis = Me.XAxis1
        Me.WaveformPlot5.YAxis = Me.YAxis1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.Location = New System.Drawing.Point(234, 628)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 18)
        Me.Label2.TabIndex = 68
        Me.Label2.Text = "转向盘转角"
        '
        'TextBox300
        '
        Me.TextBox300.BackColor = System.Drawing.Color.Yellow
        Me.TextBox300.Location = New System.Drawing.Point(189, 615)
        Me.TextBox300.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox300.Name = "TextBox300"
        Me.TextBox300.ReadOnly = True
        Me.TextBox300.Size = New System.Drawing.Size(34, 28)
        Me.TextBox300.TabIndex = 64
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.Lime
        Me.TextBox2.Location = New System.Drawing.Point(18, 615)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(34, 28)
        Me.TextBox2.TabIndex = 65
        '
        'TextBox400
        '
        Me.TextBox400.BackColor = System.Drawing.Color.Red
        Me.TextBox400.Location = New System.Drawing.Point(346, 615)
        Me.TextBox400.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox400.Name = "TextBox400"
        Me.TextBox400.ReadOnly = True
        Me.TextBox400.Size = New System.Drawing.Size(34, 28)
        Me.TextBox400.TabIndex = 66
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Location = New System.Drawing.Point(63, 628)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 18)
        Me.Label1.TabIndex = 69
        Me.Label1.Text = "汽车前进速度"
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
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 662)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(874, 372)
        Me.GroupBox2.TabIndex = 73
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "各次试验数据："
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(4, 25)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(866, 343)
        Me.Panel1.TabIndex = 0
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 9
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.64592!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.54628!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.40022!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.57019!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.56748!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.56748!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.56748!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.56748!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.56748!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label23, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label22, 6, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label21, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label20, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label33, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Label7, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label9, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label10, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label11, 7, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label12, 8, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label35, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox3, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label34, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label13, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label14, 1, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Label15, 1, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Label16, 1, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.Label17, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label18, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label19, 2, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label24, 2, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Label25, 2, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Label26, 2, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.Label27, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label28, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label29, 2, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label30, 2, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Label31, 2, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.Label32, 2, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox4, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox5, 5, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox6, 6, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox7, 7, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox8, 8, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox9, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox10, 4, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox11, 5, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox12, 6, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox13, 7, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox14, 8, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox16, 3, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox17, 4, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox18, 5, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox19, 6, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox20, 7, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox21, 8, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox22, 3, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox23, 4, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox24, 5, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox25, 6, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox26, 7, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox27, 8, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox28, 3, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox29, 4, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox30, 5, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox31, 6, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox32, 7, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox33, 8, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox34, 3, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox35, 4, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox36, 5, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox37, 6, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox38, 7, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox39, 8, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox40, 3, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox41, 4, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox42, 5, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox43, 6, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox44, 7, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox45, 8, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox46, 3, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox47, 4, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox48, 5, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox49, 6, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox50, 7, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox51, 8, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox52, 3, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox53, 4, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox54, 5, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox55, 6, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox56, 7, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox57, 8, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox58, 3, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox59, 4, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox60, 5, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox61, 6, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox62, 7, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox63, 8, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox64, 3, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox65, 4, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox66, 5, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox67, 6, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox68, 7, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox69, 8, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox70, 3, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox71, 4, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox72, 5, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox73, 6, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox74, 7, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox75, 8, 12)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(6, -9)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 13
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.5!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(831, 492)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.Location = New System.Drawing.Point(5, 49)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.TableLayoutPanel2.SetRowSpan(Me.Label23, 6)
        Me.Label23.Size = New System.Drawing.Size(95, 215)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "向  左"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label22.Location = New System.Drawing.Point(567, 1)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(78, 47)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "2.0Hz"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label21.Location = New System.Drawing.Point(109, 1)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(86, 47)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "次  数"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label20.Location = New System.Drawing.Point(5, 1)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(95, 47)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "方　向"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.SystemColors.Control
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label33.ForeColor = System.Drawing.Color.Blue
        Me.Label33.Location = New System.Drawing.Point(5, 265)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.TableLayoutPanel2.SetRowSpan(Me.Label33, 6)
        Me.Label33.Size = New System.Drawing.Size(95, 226)
        Me.Label33.TabIndex = 14
        Me.Label33.Text = "向  右"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label7.Location = New System.Drawing.Point(204, 1)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(93, 47)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "参  数"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label8.Location = New System.Drawing.Point(306, 1)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 47)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "0.5Hz"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label9.Location = New System.Drawing.Point(393, 1)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(78, 47)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "1.0Hz"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label10.Location = New System.Drawing.Point(480, 1)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 47)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "1.5Hz"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label11.Location = New System.Drawing.Point(654, 1)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(78, 47)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "2.5Hz"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label12.Location = New System.Drawing.Point(741, 1)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 47)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "3.0Hz"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.SystemColors.Control
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label35.ForeColor = System.Drawing.Color.Blue
        Me.Label35.Location = New System.Drawing.Point(109, 121)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.TableLayoutPanel2.SetRowSpan(Me.Label35, 2)
        Me.Label35.Size = New System.Drawing.Size(86, 71)
        Me.Label35.TabIndex = 16
        Me.Label35.Text = "2"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox3
        '
        Me.TextBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox3.Location = New System.Drawing.Point(306, 53)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(78, 28)
        Me.TextBox3.TabIndex = 17
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.SystemColors.Control
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label34.ForeColor = System.Drawing.Color.Blue
        Me.Label34.Location = New System.Drawing.Point(109, 49)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.TableLayoutPanel2.SetRowSpan(Me.Label34, 2)
        Me.Label34.Size = New System.Drawing.Size(86, 71)
        Me.Label34.TabIndex = 15
        Me.Label34.Text = "1"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(109, 193)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.TableLayoutPanel2.SetRowSpan(Me.Label13, 2)
        Me.Label13.Size = New System.Drawing.Size(86, 71)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "3"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(109, 265)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.TableLayoutPanel2.SetRowSpan(Me.Label14, 2)
        Me.Label14.Size = New System.Drawing.Size(86, 71)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "1"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(109, 337)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.TableLayoutPanel2.SetRowSpan(Me.Label15, 2)
        Me.Label15.Size = New System.Drawing.Size(86, 71)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "2"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(109, 409)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.TableLayoutPanel2.SetRowSpan(Me.Label16, 2)
        Me.Label16.Size = New System.Drawing.Size(86, 82)
        Me.Label16.TabIndex = 15
        Me.Label16.Text = "3"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.Location = New System.Drawing.Point(204, 49)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(93, 35)
        Me.Label17.TabIndex = 18
        Me.Label17.Text = "r/θ"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Location = New System.Drawing.Point(204, 121)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(93, 35)
        Me.Label18.TabIndex = 18
        Me.Label18.Text = "r/θ"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Location = New System.Drawing.Point(204, 193)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(93, 35)
        Me.Label19.TabIndex = 18
        Me.Label19.Text = "r/θ"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label24.Location = New System.Drawing.Point(204, 265)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(93, 35)
        Me.Label24.TabIndex = 18
        Me.Label24.Text = "r/θ"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label25.Location = New System.Drawing.Point(204, 337)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(93, 35)
        Me.Label25.TabIndex = 18
        Me.Label25.Text = "r/θ"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label26.Location = New System.Drawing.Point(204, 409)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(93, 35)
        Me.Label26.TabIndex = 18
        Me.Label26.Text = "r/θ"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label27.Location = New System.Drawing.Point(204, 85)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(93, 35)
        Me.Label27.TabIndex = 18
        Me.Label27.Text = "а"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label28.Location = New System.Drawing.Point(204, 157)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(93, 35)
        Me.Label28.TabIndex = 18
        Me.Label28.Text = "а"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label29.Location = New System.Drawing.Point(204, 229)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(93, 35)
        Me.Label29.TabIndex = 18
        Me.Label29.Text = "а"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label30.Location = New System.Drawing.Point(204, 301)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(93, 35)
        Me.Label30.TabIndex = 18
        Me.Label30.Text = "а"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label31.Location = New System.Drawing.Point(204, 373)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(93, 35)
        Me.Label31.TabIndex = 18
        Me.Label31.Text = "а"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label32.Location = New System.Drawing.Point(204, 445)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(93, 46)
        Me.Label32.TabIndex = 18
        Me.Label32.Text = "а"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox4
        '
        Me.TextBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox4.Location = New System.Drawing.Point(393, 53)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(78, 28)
        Me.TextBox4.TabIndex = 17
        '
        'TextBox5
        '
        Me.TextBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox5.Location = New System.Drawing.Point(480, 53)
        Me.TextBox5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(78, 28)
        Me.TextBox5.TabIndex = 17
        '
        'TextBox6
        '
        Me.TextBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox6.Location = New System.Drawing.Point(567, 53)
        Me.TextBox6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(78, 28)
        Me.TextBox6.TabIndex = 17
        '
        'TextBox7
        '
        Me.TextBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox7.Location = New System.Drawing.Point(654, 53)
        Me.TextBox7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(78, 28)
        Me.TextBox7.TabIndex = 17
        '
        'TextBox8
        '
        Me.TextBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox8.Location = New System.Drawing.Point(741, 53)
        Me.TextBox8.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(85, 28)
        Me.TextBox8.TabIndex = 17
        '
        'TextBox9
        '
        Me.TextBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox9.Location = New System.Drawing.Point(306, 89)
        Me.TextBox9.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(78, 28)
        Me.TextBox9.TabIndex = 17
        '
        'TextBox10
        '
        Me.TextBox10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox10.Location = New System.Drawing.Point(393, 89)
        Me.TextBox10.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(78, 28)
        Me.TextBox10.TabIndex = 17
        '
        'TextBox11
        '
        Me.TextBox11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox11.Location = New System.Drawing.Point(480, 89)
        Me.TextBox11.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(78, 28)
        Me.TextBox11.TabIndex = 17
        '
        'TextBox12
        '
        Me.TextBox12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox12.Location = New System.Drawing.Point(567, 89)
        Me.TextBox12.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(78, 28)
        Me.TextBox12.TabIndex = 17
        '
        'TextBox13
        '
        Me.TextBox13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox13.Location = New System.Drawing.Point(654, 89)
        Me.TextBox13.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(78, 28)
        Me.TextBox13.TabIndex = 17
        '
        'TextBox14
        '
        Me.TextBox14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox14.Location = New System.Drawing.Point(741, 89)
        Me.TextBox14.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(85, 28)
        Me.TextBox14.TabIndex = 17
        '
        'TextBox16
        '
        Me.TextBox16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox16.Location = New System.Drawing.Point(306, 125)
        Me.TextBox16.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(78, 28)
        Me.TextBox16.TabIndex = 17
        '
        'TextBox17
        '
        Me.TextBox17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox17.Location = New System.Drawing.Point(393, 125)
        Me.TextBox17.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(78, 28)
        Me.TextBox17.TabIndex = 17
        '
        'TextBox18
        '
        Me.TextBox18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox18.Location = New System.Drawing.Point(480, 125)
        Me.TextBox18.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(78, 28)
        Me.TextBox18.TabIndex = 17
        '
        'TextBox19
        '
        Me.TextBox19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox19.Location = New System.Drawing.Point(567, 125)
        Me.TextBox19.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(78, 28)
        Me.TextBox19.TabIndex = 17
        '
        'TextBox20
        '
        Me.TextBox20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox20.Location = New System.Drawing.Point(654, 125)
        Me.TextBox20.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(78, 28)
        Me.TextBox20.TabIndex = 17
        '
        'TextBox21
        '
        Me.TextBox21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox21.Location = New System.Drawing.Point(741, 125)
        Me.TextBox21.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(85, 28)
        Me.TextBox21.TabIndex = 17
        '
        'TextBox22
        '
        Me.TextBox22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox22.Location = New System.Drawing.Point(306, 161)
        Me.TextBox22.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(78, 28)
        Me.TextBox22.TabIndex = 17
        '
        'TextBox23
        '
        Me.TextBox23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox23.Location = New System.Drawing.Point(393, 161)
        Me.TextBox23.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(78, 28)
        Me.TextBox23.TabIndex = 17
        '
        'TextBox24
        '
        Me.TextBox24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox24.Location = New System.Drawing.Point(480, 161)
        Me.TextBox24.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(78, 28)
        Me.TextBox24.TabIndex = 17
        '
        'TextBox25
        '
        Me.TextBox25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox25.Location = New System.Drawing.Point(567, 161)
        Me.TextBox25.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(78, 28)
        Me.TextBox25.TabIndex = 17
        '
        'TextBox26
        '
        Me.TextBox26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox26.Location = New System.Drawing.Point(654, 161)
        Me.TextBox26.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(78, 28)
        Me.TextBox26.TabIndex = 17
        '
        'TextBox27
        '
        Me.TextBox27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox27.Location = New System.Drawing.Point(741, 161)
        Me.TextBox27.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(85, 28)
        Me.TextBox27.TabIndex = 17
        '
        'TextBox28
        '
        Me.TextBox28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox28.Location = New System.Drawing.Point(306, 197)
        Me.TextBox28.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(78, 28)
        Me.TextBox28.TabIndex = 17
        '
        'TextBox29
        '
        Me.TextBox29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox29.Location = New System.Drawing.Point(393, 197)
        Me.TextBox29.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(78, 28)
        Me.TextBox29.TabIndex = 17
        '
        'TextBox30
        '
        Me.TextBox30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox30.Location = New System.Drawing.Point(480, 197)
        Me.TextBox30.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(78, 28)
        Me.TextBox30.TabIndex = 17
        '
        'TextBox31
        '
        Me.TextBox31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox31.Location = New System.Drawing.Point(567, 197)
        Me.TextBox31.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(78, 28)
        Me.TextBox31.TabIndex = 17
        '
        'TextBox32
        '
        Me.TextBox32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox32.Location = New System.Drawing.Point(654, 197)
        Me.TextBox32.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(78, 28)
        Me.TextBox32.TabIndex = 17
        '
        'TextBox33
        '
        Me.TextBox33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox33.Location = New System.Drawing.Point(741, 197)
        Me.TextBox33.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(85, 28)
        Me.TextBox33.TabIndex = 17
        '
        'TextBox34
        '
        Me.TextBox34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox34.Location = New System.Drawing.Point(306, 233)
        Me.TextBox34.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(78, 28)
        Me.TextBox34.TabIndex = 17
        '
        'TextBox35
        '
        Me.TextBox35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox35.Location = New System.Drawing.Point(393, 233)
        Me.TextBox35.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(78, 28)
        Me.TextBox35.TabIndex = 17
        '
        'TextBox36
        '
        Me.TextBox36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox36.Location = New System.Drawing.Point(480, 233)
        Me.TextBox36.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(78, 28)
        Me.TextBox36.TabIndex = 17
        '
        'TextBox37
        '
        Me.TextBox37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox37.Location = New System.Drawing.Point(567, 233)
        Me.TextBox37.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(78, 28)
        Me.TextBox37.TabIndex = 17
        '
        'TextBox38
        '
        Me.TextBox38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox38.Location = New System.Drawing.Point(654, 233)
        Me.TextBox38.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(78, 28)
        Me.TextBox38.TabIndex = 17
        '
        'TextBox39
        '
        Me.TextBox39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox39.Location = New System.Drawing.Point(741, 233)
        Me.TextBox39.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(85, 28)
        Me.TextBox39.TabIndex = 17
        '
        'TextBox40
        '
        Me.TextBox40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox40.Location = New System.Drawing.Point(306, 269)
        Me.TextBox40.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(78, 28)
        Me.TextBox40.TabIndex = 17
        '
        'TextBox41
        '
        Me.TextBox41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox41.Location = New System.Drawing.Point(393, 269)
        Me.TextBox41.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(78, 28)
        Me.TextBox41.TabIndex = 17
        '
        'TextBox42
        '
        Me.TextBox42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox42.Location = New System.Drawing.Point(480, 269)
        Me.TextBox42.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(78, 28)
        Me.TextBox42.TabIndex = 17
        '
        'TextBox43
        '
        Me.TextBox43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox43.Location = New System.Drawing.Point(567, 269)
        Me.TextBox43.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(78, 28)
        Me.TextBox43.TabIndex = 17
        '
        'TextBox44
        '
        Me.TextBox44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox44.Location = New System.Drawing.Point(654, 269)
        Me.TextBox44.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(78, 28)
        Me.TextBox44.TabIndex = 17
        '
        'TextBox45
        '
        Me.TextBox45.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox45.Location = New System.Drawing.Point(741, 269)
        Me.TextBox45.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(85, 28)
        Me.TextBox45.TabIndex = 17
        '
        'TextBox46
        '
        Me.TextBox46.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox46.Location = New System.Drawing.Point(306, 305)
        Me.TextBox46.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(78, 28)
        Me.TextBox46.TabIndex = 17
        '
        'TextBox47
        '
        Me.TextBox47.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox47.Location = New System.Drawing.Point(393, 305)
        Me.TextBox47.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(78, 28)
        Me.TextBox47.TabIndex = 17
        '
        'TextBox48
        '
        Me.TextBox48.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox48.Location = New System.Drawing.Point(480, 305)
        Me.TextBox48.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(78, 28)
        Me.TextBox48.TabIndex = 17
        '
        'TextBox49
        '
        Me.TextBox49.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox49.Location = New System.Drawing.Point(567, 305)
        Me.TextBox49.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(78, 28)
        Me.TextBox49.TabIndex = 17
        '
        'TextBox50
        '
        Me.TextBox50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox50.Location = New System.Drawing.Point(654, 305)
        Me.TextBox50.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(78, 28)
        Me.TextBox50.TabIndex = 17
        '
        'TextBox51
        '
        Me.TextBox51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox51.Location = New System.Drawing.Point(741, 305)
        Me.TextBox51.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(85, 28)
        Me.TextBox51.TabIndex = 17
        '
        'TextBox52
        '
        Me.TextBox52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox52.Location = New System.Drawing.Point(306, 341)
        Me.TextBox52.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Size = New System.Drawing.Size(78, 28)
        Me.TextBox52.TabIndex = 17
        '
        'TextBox53
        '
        Me.TextBox53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox53.Location = New System.Drawing.Point(393, 341)
        Me.TextBox53.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.Size = New System.Drawing.Size(78, 28)
        Me.TextBox53.TabIndex = 17
        '
        'TextBox54
        '
        Me.TextBox54.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox54.Location = New System.Drawing.Point(480, 341)
        Me.TextBox54.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Size = New System.Drawing.Size(78, 28)
        Me.TextBox54.TabIndex = 17
        '
        'TextBox55
        '
        Me.TextBox55.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox55.Location = New System.Drawing.Point(567, 341)
        Me.TextBox55.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New System.Drawing.Size(78, 28)
        Me.TextBox55.TabIndex = 17
        '
        'TextBox56
        '
        Me.TextBox56.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox56.Location = New System.Drawing.Point(654, 341)
        Me.TextBox56.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.Size = New System.Drawing.Size(78, 28)
        Me.TextBox56.TabIndex = 17
        '
        'TextBox57
        '
        Me.TextBox57.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox57.Location = New System.Drawing.Point(741, 341)
        Me.TextBox57.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.Size = New System.Drawing.Size(85, 28)
        Me.TextBox57.TabIndex = 17
        '
        'TextBox58
        '
        Me.TextBox58.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox58.Location = New System.Drawing.Point(306, 377)
        Me.TextBox58.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.Size = New System.Drawing.Size(78, 28)
        Me.TextBox58.TabIndex = 17
        '
        'TextBox59
        '
        Me.TextBox59.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox59.Location = New System.Drawing.Point(393, 377)
        Me.TextBox59.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.Size = New System.Drawing.Size(78, 28)
        Me.TextBox59.TabIndex = 17
        '
        'TextBox60
        '
        Me.TextBox60.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox60.Location = New System.Drawing.Point(480, 377)
        Me.TextBox60.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.Size = New System.Drawing.Size(78, 28)
        Me.TextBox60.TabIndex = 17
        '
        'TextBox61
        '
        Me.TextBox61.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox61.Location = New System.Drawing.Point(567, 377)
        Me.TextBox61.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.Size = New System.Drawing.Size(78, 28)
        Me.TextBox61.TabIndex = 17
        '
        'TextBox62
        '
        Me.TextBox62.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox62.Location = New System.Drawing.Point(654, 377)
        Me.TextBox62.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.Size = New System.Drawing.Size(78, 28)
        Me.TextBox62.TabIndex = 17
        '
        'TextBox63
        '
        Me.TextBox63.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox63.Location = New System.Drawing.Point(741, 377)
        Me.TextBox63.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox63.Name = "TextBox63"
        Me.TextBox63.Size = New System.Drawing.Size(85, 28)
        Me.TextBox63.TabIndex = 17
        '
        'TextBox64
        '
        Me.TextBox64.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox64.Location = New System.Drawing.Point(306, 413)
        Me.TextBox64.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox64.Name = "TextBox64"
        Me.TextBox64.Size = New System.Drawing.Size(78, 28)
        Me.TextBox64.TabIndex = 17
        '
        'TextBox65
        '
        Me.TextBox65.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox65.Location = New System.Drawing.Point(393, 413)
        Me.TextBox65.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.Size = New System.Drawing.Size(78, 28)
        Me.TextBox65.TabIndex = 17
        '
        'TextBox66
        '
        Me.TextBox66.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox66.Location = New System.Drawing.Point(480, 413)
        Me.TextBox66.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.Size = New System.Drawing.Size(78, 28)
        Me.TextBox66.TabIndex = 17
        '
        'TextBox67
        '
        Me.TextBox67.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox67.Location = New System.Drawing.Point(567, 413)
        Me.TextBox67.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.Size = New System.Drawing.Size(78, 28)
        Me.TextBox67.TabIndex = 17
        '
        'TextBox68
        '
        Me.TextBox68.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox68.Location = New System.Drawing.Point(654, 413)
        Me.TextBox68.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.Size = New System.Drawing.Size(78, 28)
        Me.TextBox68.TabIndex = 17
        '
        'TextBox69
        '
        Me.TextBox69.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox69.Location = New System.Drawing.Point(741, 413)
        Me.TextBox69.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.Size = New System.Drawing.Size(85, 28)
        Me.TextBox69.TabIndex = 17
        '
        'TextBox70
        '
        Me.TextBox70.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox70.Location = New System.Drawing.Point(306, 449)
        Me.TextBox70.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.Size = New System.Drawing.Size(78, 28)
        Me.TextBox70.TabIndex = 17
        '
        'TextBox71
        '
        Me.TextBox71.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox71.Location = New System.Drawing.Point(393, 449)
        Me.TextBox71.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox71.Name = "TextBox71"
        Me.TextBox71.Size = New System.Drawing.Size(78, 28)
        Me.TextBox71.TabIndex = 17
        '
        'TextBox72
        '
        Me.TextBox72.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox72.Location = New System.Drawing.Point(480, 449)
        Me.TextBox72.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox72.Name = "TextBox72"
        Me.TextBox72.Size = New System.Drawing.Size(78, 28)
        Me.TextBox72.TabIndex = 17
        '
        'TextBox73
        '
        Me.TextBox73.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox73.Location = New System.Drawing.Point(567, 449)
        Me.TextBox73.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox73.Name = "TextBox73"
        Me.TextBox73.Size = New System.Drawing.Size(78, 28)
        Me.TextBox73.TabIndex = 17
        '
        'TextBox74
        '
        Me.TextBox74.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox74.Location = New System.Drawing.Point(654, 449)
        Me.TextBox74.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox74.Name = "TextBox74"
        Me.TextBox74.Size = New System.Drawing.Size(78, 28)
        Me.TextBox74.TabIndex = 17
        '
        'TextBox75
        '
        Me.TextBox75.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox75.Location = New System.Drawing.Point(741, 449)
        Me.TextBox75.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox75.Name = "TextBox75"
        Me.TextBox75.Size = New System.Drawing.Size(85, 28)
        Me.TextBox75.TabIndex = 17
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'Button11
        '
        Me.Button11.Image = CType(resources.GetObject("Button11.Image"), System.Drawing.Image)
        Me.Button11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button11.Location = New System.Drawing.Point(1174, 532)
        Me.Button11.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(338, 64)
        Me.Button11.TabIndex = 39
        Me.Button11.Text = "          退出应用程序"
        Me.Button11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Labelshow
        '
        Me.Labelshow.AutoSize = True
        Me.Labelshow.Location = New System.Drawing.Point(1358, 555)
        Me.Labelshow.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Labelshow.Name = "Labelshow"
        Me.Labelshow.Size = New System.Drawing.Size(62, 18)
        Me.Labelshow.TabIndex = 40
        Me.Labelshow.Text = "Label5"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox4.Location = New System.Drawing.Point(915, 795)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox4.Size = New System.Drawing.Size(588, 238)
        Me.GroupBox4.TabIndex = 81
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "统计结果（表3）："
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label36, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label37, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label38, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label39, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label40, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label41, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox76, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox77, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox78, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox79, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox80, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox81, 2, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(4, 25)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(580, 209)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label36.Location = New System.Drawing.Point(5, 1)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(280, 51)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "参数"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label37.Location = New System.Drawing.Point(294, 1)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(136, 51)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "左  向"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label38.Location = New System.Drawing.Point(439, 1)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(136, 51)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "右  向"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label39.Location = New System.Drawing.Point(5, 53)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(280, 51)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "谐振频率fp,Hz"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label40.Location = New System.Drawing.Point(5, 105)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(280, 51)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "相位角а,(°)"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label41.Location = New System.Drawing.Point(5, 157)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(280, 51)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "谐振峰值水平D"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox76
        '
        Me.TextBox76.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox76.Location = New System.Drawing.Point(294, 57)
        Me.TextBox76.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox76.Name = "TextBox76"
        Me.TextBox76.Size = New System.Drawing.Size(136, 28)
        Me.TextBox76.TabIndex = 1
        '
        'TextBox77
        '
        Me.TextBox77.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox77.Location = New System.Drawing.Point(439, 57)
        Me.TextBox77.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox77.Name = "TextBox77"
        Me.TextBox77.Size = New System.Drawing.Size(136, 28)
        Me.TextBox77.TabIndex = 1
        '
        'TextBox78
        '
        Me.TextBox78.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox78.Location = New System.Drawing.Point(294, 109)
        Me.TextBox78.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox78.Name = "TextBox78"
        Me.TextBox78.Size = New System.Drawing.Size(136, 28)
        Me.TextBox78.TabIndex = 1
        '
        'TextBox79
        '
        Me.TextBox79.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox79.Location = New System.Drawing.Point(439, 109)
        Me.TextBox79.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox79.Name = "TextBox79"
        Me.TextBox79.Size = New System.Drawing.Size(136, 28)
        Me.TextBox79.TabIndex = 1
        '
        'TextBox80
        '
        Me.TextBox80.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox80.Location = New System.Drawing.Point(294, 161)
        Me.TextBox80.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox80.Name = "TextBox80"
        Me.TextBox80.Size = New System.Drawing.Size(136, 28)
        Me.TextBox80.TabIndex = 1
        '
        'TextBox81
        '
        Me.TextBox81.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox81.Location = New System.Drawing.Point(439, 161)
        Me.TextBox81.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox81.Name = "TextBox81"
        Me.TextBox81.Size = New System.Drawing.Size(136, 28)
        Me.TextBox81.TabIndex = 1
        '
        'TextBox82
        '
        Me.TextBox82.BackColor = System.Drawing.Color.Fuchsia
        Me.TextBox82.Location = New System.Drawing.Point(544, 615)
        Me.TextBox82.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox82.Name = "TextBox82"
        Me.TextBox82.ReadOnly = True
        Me.TextBox82.Size = New System.Drawing.Size(34, 28)
        Me.TextBox82.TabIndex = 66
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label42.Location = New System.Drawing.Point(590, 628)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(134, 18)
        Me.Label42.TabIndex = 67
        Me.Label42.Text = "汽车橫摆角速度"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(756, 628)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(134, 18)
        Me.Label69.TabIndex = 86
        Me.Label69.Text = "采样时间间隔："
        '
        'Numericdt
        '
        Me.Numericdt.FormatMode = NationalInstruments.UI.NumericFormatMode.CreateGenericMode("0.### 秒")
        Me.Numericdt.InteractionMode = CType(2, NationalInstruments.UI.NumericEditInteractionModes)
        Me.Numericdt.Location = New System.Drawing.Point(910, 621)
        Me.Numericdt.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Numericdt.Name = "Numericdt"
        Me.Numericdt.Size = New System.Drawing.Size(92, 28)
        Me.Numericdt.TabIndex = 87
        Me.Numericdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Numericdt.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        Me.Numericdt.Value = 0.001R
        '
        'ComboBox1
        '
        Me.ComboBox1.Enabled = False
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"1.侧向加速度计测量方法(g=9.8m/s^2)", "2.橫摆角速度乘以汽车前进速度", "3.直接读取，无需计算"})
        Me.ComboBox1.Location = New System.Drawing.Point(1224, 724)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(264, 26)
        Me.ComboBox1.TabIndex = 90
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(1221, 693)
        Me.Label73.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(152, 18)
        Me.Label73.TabIndex = 89
        Me.Label73.Text = "侧向加速度计算："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(912, 687)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 18)
        Me.Label4.TabIndex = 89
        Me.Label4.Text = "测试车型："
        '
        'ComboBox2
        '
        Me.ComboBox2.Enabled = False
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"1.轿车", "2.客车和货车(最大总质量<2.5t)", "3.客车和货车(2. 5t<最大总质量<6t)", "4.客车和货车(6t<最大总质量<15 t)", "5.客车和货车(最大总质量>15t)"})
        Me.ComboBox2.Location = New System.Drawing.Point(910, 724)
        Me.ComboBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(302, 26)
        Me.ComboBox2.TabIndex = 90
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem18})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(207, 32)
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(206, 28)
        Me.ToolStripMenuItem18.Text = "返回到原始数据"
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
        Me.Toolstart.Text = "ToolStripMenuItem10"
        '
        'Toolclose
        '
        Me.Toolclose.Name = "Toolclose"
        Me.Toolclose.Size = New System.Drawing.Size(269, 28)
        Me.Toolclose.Text = "ToolStripMenuItem11"
        '
        'WaveformGraph2
        '
        Me.WaveformGraph2.Caption = "幅频特性曲线"
        Me.WaveformGraph2.CaptionFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WaveformGraph2.ContextMenuStrip = Me.ContextMenuStrip1
        Me.WaveformGraph2.InteractionMode = CType((((((((NationalInstruments.UI.GraphInteractionModes.ZoomX Or NationalInstruments.UI.GraphInteractionModes.ZoomY) Or NationalInstruments.UI.GraphInteractionModes.ZoomAroundPoint) Or NationalInstruments.UI.GraphInteractionModes.PanX) Or NationalInstruments.UI.GraphInteractionModes.PanY) Or NationalInstruments.UI.GraphInteractionModes.DragCursor) Or NationalInstruments.UI.GraphInteractionModes.DragAnnotationCaption) Or NationalInstruments.UI.GraphInteractionModes.EditRange), NationalInstruments.UI.GraphInteractionModes)
        Me.WaveformGraph2.Location = New System.Drawing.Point(9, 78)
        Me.WaveformGraph2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.WaveformGraph2.Name = "WaveformGraph2"
        Me.WaveformGraph2.Plots.AddRange(New NationalInstruments.UI.WaveformPlot() {Me.WaveformPlot6, Me.WaveformPlot7, Me.WaveformPlot8})
        Me.WaveformGraph2.Size = New System.Drawing.Size(1138, 519)
        Me.WaveformGraph2.TabIndex = 118
        Me.WaveformGraph2.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.Xf})
        Me.WaveformGraph2.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.Yamp})
        '
        'WaveformPlot6
        '
        Me.WaveformPlot6.XAxis = Me.Xf
        Me.WaveformPlot6.YAxis = Me.Yamp
        '
        'Xf
        '
        Me.Xf.Caption = "频率 Hz"
        Me.Xf.InteractionMode = CType(0, NationalInstruments.UI.ScaleInteractionMode)
        Me.Xf.MajorDivisions.GridColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Xf.MajorDivisions.GridVisible = True
        Me.Xf.MajorDivisions.Interval = 0.2R
        Me.Xf.MinorDivisions.GridColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Xf.MinorDivisions.GridVisible = True
        Me.Xf.MinorDivisions.Interval = 0.2R
        Me.Xf.MinorDivisions.TickVisible = True
        '
        'Yamp
        '
        Me.Yamp.Caption = "r/θ 幅值比"
        Me.Yamp.LeftCaptionOrientation = CType(0, NationalInstruments.UI.VerticalCaptionOrientation)
        Me.Yamp.MajorDivisions.GridColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Yamp.MajorDivisions.GridVisible = True
        Me.Yamp.MinorDivisions.GridColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Yamp.MinorDivisions.GridVisible = True
        Me.Yamp.MinorDivisions.TickVisible = True
        '
        'WaveformPlot7
        '
        Me.WaveformPlot7.LineColor = System.Drawing.Color.Cyan
        Me.WaveformPlot7.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.WaveformPlot7.XAxis = Me.Xf
        Me.WaveformPlot7.YAxis = Me.Yamp
        '
        'WaveformPlot8
        '
        Me.WaveformPlot8.LineColor = System.Drawing.Color.Red
        Me.WaveformPlot8.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.WaveformPlot8.XAxis = Me.Xf
        Me.WaveformPlot8.YAxis = Me.Yamp
        '
        'WaveformPlot12
        '
        Me.WaveformPlot12.LineColor = System.Drawing.Color.Red
        Me.WaveformPlot12.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.WaveformPlot12.XAxis = Me.XAxis2
        Me.WaveformPlot12.YAxis = Me.YAxis2
        '
        'XAxis2
        '
        Me.XAxis2.MajorDivisions.GridColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.XAxis2.MajorDivisions.GridVisible = True
        Me.XAxis2.MinorDivisions.GridVisible = True
        Me.XAxis2.MinorDivisions.TickVisible = True
        '
        'YAxis2
        '
        Me.YAxis2.LeftCaptionOrientation = CType(0, NationalInstruments.UI.VerticalCaptionOrientation)
        Me.YAxis2.MajorDivisions.GridColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.YAxis2.MajorDivisions.GridVisible = True
        Me.YAxis2.MinorDivisions.GridVisible = True
        '
        'WaveformPlot11
        '
        Me.WaveformPlot11.XAxis = Me.XAxis2
        Me.WaveformPlot11.YAxis = Me.YAxis2
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(152, 22)
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItem8.Text = "鼠标取点"
        '
        'Labelgb99
        '
        Me.Labelgb99.AutoSize = True
        Me.Labelgb99.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Labelgb99.ForeColor = System.Drawing.Color.White
        Me.Labelgb99.Location = New System.Drawing.Point(80, 140)
        Me.Labelgb99.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Labelgb99.Name = "Labelgb99"
        Me.Labelgb99.Size = New System.Drawing.Size(116, 18)
        Me.Labelgb99.TabIndex = 122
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
        Me.ToolStrip1.TabIndex = 123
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
        'ToolStripTextBox2
        '
        Me.ToolStripTextBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStripTextBox2.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripTextBox2.Location = New System.Drawing.Point(783, 3)
        Me.ToolStripTextBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ToolStripTextBox2.Name = "ToolStripTextBox2"
        Me.ToolStripTextBox2.Size = New System.Drawing.Size(736, 28)
        Me.ToolStripTextBox2.TabIndex = 124
        '
        'Frm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1521, 1050)
        Me.Controls.Add(Me.ToolStripTextBox2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Labelgb99)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Labelshow)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label73)
        Me.Controls.Add(Me.Label69)
        Me.Controls.Add(Me.Numericdt)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.MainMenu)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox300)
        Me.Controls.Add(Me.TextBox82)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox400)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.WaveformGraph2)
        Me.Controls.Add(Me.WaveformGraph1)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.Name = "Frm3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "汽车操纵稳定性试验方法－转向瞬态响应试验（转向盘转角脉冲输入）"
        CType(Me.Led6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Led3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.WaveformGraph1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.Numericdt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        CType(Me.WaveformGraph2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
