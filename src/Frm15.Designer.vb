<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm15
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm15))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.WaveformGraph1 = New NationalInstruments.UI.WindowsForms.WaveformGraph()
        Me.WaveformPlot1 = New NationalInstruments.UI.WaveformPlot()
        Me.XAxis1 = New NationalInstruments.UI.XAxis()
        Me.YAxis1 = New NationalInstruments.UI.YAxis()
        Me.WaveformPlot2 = New NationalInstruments.UI.WaveformPlot()
        Me.WaveformPlot4 = New NationalInstruments.UI.WaveformPlot()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Led3 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Labelgb99 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainMenu = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.所有数据ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.INTESTs数据文件inToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MicrosoftExcelxlsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.读取当前车辆信息ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.俯仰角随着纵向加速度的变化曲线ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.第一次ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.第二次ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.第三次ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.复制曲线ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.黑色底ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.白色底ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.打印曲线ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.自动范围ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.指定范围ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.自动ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.指定范围ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.曲线滤波ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.选择曲线ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.关于ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.参与评分ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.保存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.另存为ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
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
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.TextBox225 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.WaveformPlot10 = New NationalInstruments.UI.WaveformPlot()
        Me.XAxis2 = New NationalInstruments.UI.XAxis()
        Me.YAxis2 = New NationalInstruments.UI.YAxis()
        Me.WaveformPlot9 = New NationalInstruments.UI.WaveformPlot()
        Me.WaveformPlot8 = New NationalInstruments.UI.WaveformPlot()
        Me.WaveformPlot7 = New NationalInstruments.UI.WaveformPlot()
        Me.YAxis5 = New NationalInstruments.UI.YAxis()
        Me.YAxis4 = New NationalInstruments.UI.YAxis()
        Me.YAxis3 = New NationalInstruments.UI.YAxis()
        Me.Numericdt = New NationalInstruments.UI.WindowsForms.NumericEdit()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.WaveformGraph1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Led3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.MainMenu.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Numericdt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 655)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(982, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(413, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(420, 17)
        Me.ToolStripStatusLabel2.Spring = True
        Me.ToolStripStatusLabel2.Text = "示例测控技术有限公司"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(134, 17)
        Me.ToolStripStatusLabel3.Text = "ToolStripStatusLabel3"
        '
        'WaveformGraph1
        '
        Me.WaveformGraph1.Caption = "测试数据曲线"
        Me.WaveformGraph1.CaptionFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WaveformGraph1.Location = New System.Drawing.Point(12, 53)
        Me.WaveformGraph1.Name = "WaveformGraph1"
        Me.WaveformGraph1.Plots.AddRange(New NationalInstruments.UI.WaveformPlot() {Me.WaveformPlot1, Me.WaveformPlot2, Me.WaveformPlot4})
        Me.WaveformGraph1.Size = New System.Drawing.Size(674, 256)
        Me.WaveformGraph1.TabIndex = 146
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
        Me.YAxis1.MajorDivisions.GridColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.YAxis1.MajorDivisions.GridVisible = True
        Me.YAxis1.MinorDivisions.GridVisible = True
        '
        'WaveformPlot2
        '
        Me.WaveformPlot2.LineColor = System.Drawing.Color.Blue
        Me.WaveformPlot2.LineColorPrecedence = CType(1, NationalInstruments.UI.ColorPrecedence)
        Me.WaveformPlot2.XAxis = Me.XAxis1
        Me.WaveformPlot2.YAxis = Me.YAxis1
        '
        'WaveformPlot4
        '
        Me.WaveformPlot4.LineColor = System.Drawing.Color.Red
        Me.WaveformPlot4.LineColorPrecedence = CType(1, NationalInstruments.UI.ColorPrecedence)
        Me.WaveformPlot4.XAxis = Me.XAxis1
        Me.WaveformPlot4.YAxis = Me.YAxis1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Led3)
        Me.GroupBox1.Controls.Add(Me.Led2)
        Me.GroupBox1.Controls.Add(Me.Led1)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Location = New System.Drawing.Point(713, 53)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(258, 197)
        Me.GroupBox1.TabIndex = 170
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "数据识别:"
        '
        'Led3
        '
        Me.Led3.InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led3.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led3.Location = New System.Drawing.Point(2, 133)
        Me.Led3.Name = "Led3"
        Me.Led3.Size = New System.Drawing.Size(35, 35)
        Me.Led3.TabIndex = 41
        '
        'Led2
        '
        Me.Led2.InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led2.Location = New System.Drawing.Point(2, 75)
        Me.Led2.Name = "Led2"
        Me.Led2.Size = New System.Drawing.Size(35, 35)
        Me.Led2.TabIndex = 41
        '
        'Led1
        '
        Me.Led1.InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led1.Location = New System.Drawing.Point(2, 19)
        Me.Led1.Name = "Led1"
        Me.Led1.Size = New System.Drawing.Size(35, 35)
        Me.Led1.TabIndex = 41
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(45, 135)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(192, 35)
        Me.Button3.TabIndex = 0
        Me.Button3.Text = "第三次"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(45, 77)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(192, 35)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "第二次"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(45, 21)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(192, 35)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "第一次"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Image = CType(resources.GetObject("Button16.Image"), System.Drawing.Image)
        Me.Button16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button16.Location = New System.Drawing.Point(708, 264)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(263, 45)
        Me.Button16.TabIndex = 43
        Me.Button16.Text = "    生成报告"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Image = CType(resources.GetObject("Button15.Image"), System.Drawing.Image)
        Me.Button15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button15.Location = New System.Drawing.Point(708, 326)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(263, 45)
        Me.Button15.TabIndex = 148
        Me.Button15.Text = "                 退出应用程序"
        Me.Button15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Labelgb99
        '
        Me.Labelgb99.AutoSize = True
        Me.Labelgb99.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Labelgb99.ForeColor = System.Drawing.Color.White
        Me.Labelgb99.Location = New System.Drawing.Point(49, 97)
        Me.Labelgb99.Name = "Labelgb99"
        Me.Labelgb99.Size = New System.Drawing.Size(77, 12)
        Me.Labelgb99.TabIndex = 151
        Me.Labelgb99.Text = "各通道坐标值"
        Me.Labelgb99.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(149, 26)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(148, 22)
        Me.ToolStripMenuItem2.Text = "返回原始数据"
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.ToolStripMenuItem1, Me.曲线滤波ToolStripMenuItem, Me.HelpToolStripMenuItem, Me.参与评分ToolStripMenuItem})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(982, 25)
        Me.MainMenu.TabIndex = 172
        Me.MainMenu.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.所有数据ToolStripMenuItem, Me.ToolStripMenuItem11, Me.ToolStripMenuItem7, Me.读取当前车辆信息ToolStripMenuItem})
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
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.INTESTs数据文件inToolStripMenuItem, Me.MicrosoftExcelxlsToolStripMenuItem})
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItem11.Text = "导出数据到文件"
        Me.ToolStripMenuItem11.ToolTipText = "只导出光标间数据，没有显示光标则导出全部"
        '
        'INTESTs数据文件inToolStripMenuItem
        '
        Me.INTESTs数据文件inToolStripMenuItem.Name = "INTESTs数据文件inToolStripMenuItem"
        Me.INTESTs数据文件inToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.INTESTs数据文件inToolStripMenuItem.Text = "intest数据文件(*.in)"
        Me.INTESTs数据文件inToolStripMenuItem.ToolTipText = "只导出光标间数据，没有显示光标则导出全部"
        '
        'MicrosoftExcelxlsToolStripMenuItem
        '
        Me.MicrosoftExcelxlsToolStripMenuItem.Name = "MicrosoftExcelxlsToolStripMenuItem"
        Me.MicrosoftExcelxlsToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.MicrosoftExcelxlsToolStripMenuItem.Text = "microsoft Excel(*.xls)"
        Me.MicrosoftExcelxlsToolStripMenuItem.ToolTipText = "只导出光标间数据，没有显示光标则导出全部"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(169, 6)
        '
        '读取当前车辆信息ToolStripMenuItem
        '
        Me.读取当前车辆信息ToolStripMenuItem.Name = "读取当前车辆信息ToolStripMenuItem"
        Me.读取当前车辆信息ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.读取当前车辆信息ToolStripMenuItem.Text = "读取环境变量信息"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.俯仰角随着纵向加速度的变化曲线ToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(59, 21)
        Me.ToolsToolStripMenuItem.Text = "工具(&T)"
        '
        '俯仰角随着纵向加速度的变化曲线ToolStripMenuItem
        '
        Me.俯仰角随着纵向加速度的变化曲线ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.第一次ToolStripMenuItem, Me.第二次ToolStripMenuItem, Me.第三次ToolStripMenuItem})
        Me.俯仰角随着纵向加速度的变化曲线ToolStripMenuItem.Name = "俯仰角随着纵向加速度的变化曲线ToolStripMenuItem"
        Me.俯仰角随着纵向加速度的变化曲线ToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.俯仰角随着纵向加速度的变化曲线ToolStripMenuItem.Text = "俯仰角随着纵向加速度的变化曲线"
        '
        '第一次ToolStripMenuItem
        '
        Me.第一次ToolStripMenuItem.Name = "第一次ToolStripMenuItem"
        Me.第一次ToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.第一次ToolStripMenuItem.Text = "第一次"
        '
        '第二次ToolStripMenuItem
        '
        Me.第二次ToolStripMenuItem.Name = "第二次ToolStripMenuItem"
        Me.第二次ToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.第二次ToolStripMenuItem.Text = "第二次"
        '
        '第三次ToolStripMenuItem
        '
        Me.第三次ToolStripMenuItem.Name = "第三次ToolStripMenuItem"
        Me.第三次ToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.第三次ToolStripMenuItem.Text = "第三次"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.复制曲线ToolStripMenuItem, Me.打印曲线ToolStripMenuItem, Me.ToolStripSeparator1, Me.ToolStripMenuItem3, Me.ToolStripSeparator2, Me.网格开关ToolStripMenuItem, Me.ToolStripMenuItem5, Me.XToolStripMenuItem, Me.YToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(61, 21)
        Me.ToolStripMenuItem1.Text = "显示(&D)"
        '
        '复制曲线ToolStripMenuItem
        '
        Me.复制曲线ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.黑色底ToolStripMenuItem, Me.白色底ToolStripMenuItem})
        Me.复制曲线ToolStripMenuItem.Name = "复制曲线ToolStripMenuItem"
        Me.复制曲线ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.复制曲线ToolStripMenuItem.Text = "复制曲线"
        '
        '黑色底ToolStripMenuItem
        '
        Me.黑色底ToolStripMenuItem.Name = "黑色底ToolStripMenuItem"
        Me.黑色底ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.黑色底ToolStripMenuItem.Text = "黑色背景"
        '
        '白色底ToolStripMenuItem
        '
        Me.白色底ToolStripMenuItem.Name = "白色底ToolStripMenuItem"
        Me.白色底ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.白色底ToolStripMenuItem.Text = "白色背景"
        '
        '打印曲线ToolStripMenuItem
        '
        Me.打印曲线ToolStripMenuItem.Name = "打印曲线ToolStripMenuItem"
        Me.打印曲线ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.打印曲线ToolStripMenuItem.Text = "打印曲线"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(121, 6)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.满幅显示ToolStripMenuItem, Me.ToolStripSeparator3, Me.ToolStripMenuItem4, Me.XToolStripMenuItem1, Me.Y方向平移ToolStripMenuItem, Me.XY平移ToolStripMenuItem, Me.XToolStripMenuItem2, Me.Y放大ToolStripMenuItem, Me.XYToolStripMenuItem})
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(124, 22)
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
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(121, 6)
        '
        '网格开关ToolStripMenuItem
        '
        Me.网格开关ToolStripMenuItem.Name = "网格开关ToolStripMenuItem"
        Me.网格开关ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.网格开关ToolStripMenuItem.Text = "网格开关"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(124, 22)
        Me.ToolStripMenuItem5.Text = "清除曲线"
        '
        'XToolStripMenuItem
        '
        Me.XToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.自动范围ToolStripMenuItem, Me.指定范围ToolStripMenuItem})
        Me.XToolStripMenuItem.Name = "XToolStripMenuItem"
        Me.XToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.XToolStripMenuItem.Text = "X轴"
        '
        '自动范围ToolStripMenuItem
        '
        Me.自动范围ToolStripMenuItem.Name = "自动范围ToolStripMenuItem"
        Me.自动范围ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.自动范围ToolStripMenuItem.Text = "自动范围"
        '
        '指定范围ToolStripMenuItem
        '
        Me.指定范围ToolStripMenuItem.Name = "指定范围ToolStripMenuItem"
        Me.指定范围ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.指定范围ToolStripMenuItem.Text = "指定范围"
        '
        'YToolStripMenuItem
        '
        Me.YToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.自动ToolStripMenuItem, Me.指定范围ToolStripMenuItem1})
        Me.YToolStripMenuItem.Name = "YToolStripMenuItem"
        Me.YToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.YToolStripMenuItem.Text = "Y轴"
        '
        '自动ToolStripMenuItem
        '
        Me.自动ToolStripMenuItem.Name = "自动ToolStripMenuItem"
        Me.自动ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.自动ToolStripMenuItem.Text = "自动范围"
        '
        '指定范围ToolStripMenuItem1
        '
        Me.指定范围ToolStripMenuItem1.Name = "指定范围ToolStripMenuItem1"
        Me.指定范围ToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.指定范围ToolStripMenuItem1.Text = "指定范围"
        '
        '曲线滤波ToolStripMenuItem
        '
        Me.曲线滤波ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.选择曲线ToolStripMenuItem})
        Me.曲线滤波ToolStripMenuItem.Name = "曲线滤波ToolStripMenuItem"
        Me.曲线滤波ToolStripMenuItem.Size = New System.Drawing.Size(88, 21)
        Me.曲线滤波ToolStripMenuItem.Text = "曲线处理(&W)"
        '
        '选择曲线ToolStripMenuItem
        '
        Me.选择曲线ToolStripMenuItem.Name = "选择曲线ToolStripMenuItem"
        Me.选择曲线ToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.选择曲线ToolStripMenuItem.Text = "曲线计算及滤波"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem6, Me.关于ToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(61, 21)
        Me.HelpToolStripMenuItem.Text = "帮助(&H)"
        Me.HelpToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(124, 22)
        Me.ToolStripMenuItem6.Text = "标准参考"
        '
        '关于ToolStripMenuItem
        '
        Me.关于ToolStripMenuItem.Name = "关于ToolStripMenuItem"
        Me.关于ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.关于ToolStripMenuItem.Text = "关于"
        '
        '参与评分ToolStripMenuItem
        '
        Me.参与评分ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.保存ToolStripMenuItem, Me.另存为ToolStripMenuItem})
        Me.参与评分ToolStripMenuItem.Enabled = False
        Me.参与评分ToolStripMenuItem.Name = "参与评分ToolStripMenuItem"
        Me.参与评分ToolStripMenuItem.Size = New System.Drawing.Size(59, 21)
        Me.参与评分ToolStripMenuItem.Text = "评分(&S)"
        Me.参与评分ToolStripMenuItem.Visible = False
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
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.打开OToolStripButton, Me.保存SToolStripButton, Me.ToolStripButton8, Me.toolStripSeparator, Me.复制CToolStripButton, Me.toolStripSeparator7, Me.ToolStripButton5, Me.ToolStripButton6, Me.ToolStripSplitButton1, Me.ToolStripButton1, Me.ToolStripSeparator9, Me.ToolStripButton7, Me.ToolStripSeparator8, Me.帮助LToolStripButton})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 25)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(982, 25)
        Me.ToolStrip2.TabIndex = 173
        Me.ToolStrip2.Text = "ToolStrip2"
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
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label70.Location = New System.Drawing.Point(227, 328)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(65, 12)
        Me.Label70.TabIndex = 181
        Me.Label70.Text = "纵向加速度"
        '
        'TextBox225
        '
        Me.TextBox225.BackColor = System.Drawing.Color.Red
        Me.TextBox225.Location = New System.Drawing.Point(202, 324)
        Me.TextBox225.Name = "TextBox225"
        Me.TextBox225.ReadOnly = True
        Me.TextBox225.Size = New System.Drawing.Size(21, 21)
        Me.TextBox225.TabIndex = 177
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label5.Location = New System.Drawing.Point(155, 328)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 182
        Me.Label5.Text = "俯仰角"
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.Blue
        Me.TextBox4.Location = New System.Drawing.Point(127, 324)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(21, 21)
        Me.TextBox4.TabIndex = 174
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Location = New System.Drawing.Point(44, 328)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 12)
        Me.Label1.TabIndex = 185
        Me.Label1.Text = "汽车前进车速"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.Lime
        Me.TextBox2.Location = New System.Drawing.Point(17, 324)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(21, 21)
        Me.TextBox2.TabIndex = 184
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 353)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(674, 292)
        Me.TabControl1.TabIndex = 186
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.DataGridView1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(666, 266)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "参数表格："
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.Size = New System.Drawing.Size(660, 260)
        Me.DataGridView1.TabIndex = 1
        '
        'Column1
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column1.FillWeight = 230.0!
        Me.Column1.HeaderText = "指标"
        Me.Column1.Name = "Column1"
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 230
        '
        'Column2
        '
        Me.Column2.FillWeight = 80.0!
        Me.Column2.HeaderText = "值"
        Me.Column2.Name = "Column2"
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 80
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Chart1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(666, 266)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "计算曲线"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Chart1
        '
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Me.Chart1.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.DockedToChartArea = "ChartArea1"
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Left
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(3, 3)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Legend = "Legend1"
        Series1.Name = "原始数据"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Legend = "Legend1"
        Series2.Name = "拟合数据"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Series.Add(Series2)
        Me.Chart1.Size = New System.Drawing.Size(660, 260)
        Me.Chart1.TabIndex = 0
        Me.Chart1.Text = "Chart1"
        Title1.Name = "Title1"
        Me.Chart1.Titles.Add(Title1)
        '
        'WaveformPlot10
        '
        Me.WaveformPlot10.XAxis = Me.XAxis2
        Me.WaveformPlot10.YAxis = Me.YAxis2
        '
        'XAxis2
        '
        Me.XAxis2.Caption = "频率 Hz"
        Me.XAxis2.MajorDivisions.GridVisible = True
        '
        'YAxis2
        '
        Me.YAxis2.LeftCaptionOrientation = CType(0, NationalInstruments.UI.VerticalCaptionOrientation)
        Me.YAxis2.MajorDivisions.GridVisible = True
        Me.YAxis2.MinorDivisions.GridVisible = True
        '
        'WaveformPlot9
        '
        Me.WaveformPlot9.LineColor = System.Drawing.Color.Yellow
        Me.WaveformPlot9.LineColorPrecedence = CType(1, NationalInstruments.UI.ColorPrecedence)
        Me.WaveformPlot9.XAxis = Me.XAxis2
        Me.WaveformPlot9.YAxis = Me.YAxis2
        '
        'WaveformPlot8
        '
        Me.WaveformPlot8.LineColor = System.Drawing.Color.Red
        Me.WaveformPlot8.LineColorPrecedence = CType(1, NationalInstruments.UI.ColorPrecedence)
        Me.WaveformPlot8.XAxis = Me.XAxis2
        Me.WaveformPlot8.YAxis = Me.YAxis2
        '
        'WaveformPlot7
        '
        Me.WaveformPlot7.LineColor = System.Drawing.Color.Blue
        Me.WaveformPlot7.LineColorPrecedence = CType(1, NationalInstruments.UI.ColorPrecedence)
        Me.WaveformPlot7.XAxis = Me.XAxis2
        Me.WaveformPlot7.YAxis = Me.YAxis2
        '
        'Numericdt
        '
        Me.Numericdt.FormatMode = NationalInstruments.UI.NumericFormatMode.CreateGenericMode("0.### 秒")
        Me.Numericdt.InteractionMode = CType(2, NationalInstruments.UI.NumericEditInteractionModes)
        Me.Numericdt.Location = New System.Drawing.Point(507, 324)
        Me.Numericdt.Name = "Numericdt"
        Me.Numericdt.Size = New System.Drawing.Size(117, 21)
        Me.Numericdt.TabIndex = 169
        Me.Numericdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Numericdt.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        Me.Numericdt.Value = 0.001R
        Me.Numericdt.Visible = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(412, 328)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(89, 12)
        Me.Label34.TabIndex = 170
        Me.Label34.Text = "采样时间间隔："
        Me.Label34.Visible = False
        '
        'Frm15
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(982, 677)
        Me.Controls.Add(Me.Numericdt)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label70)
        Me.Controls.Add(Me.TextBox225)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.MainMenu)
        Me.Controls.Add(Me.Labelgb99)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.WaveformGraph1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.MaximizeBox = False
        Me.Name = "Frm15"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "  汽车操纵稳定性试验系列－斜坡制动-测试版"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.WaveformGraph1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Led3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Numericdt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Private WithEvents WaveformGraph1 As NationalInstruments.UI.WindowsForms.WaveformGraph
    Private WithEvents XAxis1 As NationalInstruments.UI.XAxis
    Private WithEvents YAxis1 As NationalInstruments.UI.YAxis
    Private WithEvents WaveformPlot2 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Public WithEvents Led1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Labelgb99 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 所有数据ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents INTESTs数据文件inToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MicrosoftExcelxlsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 读取当前车辆信息ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 复制曲线ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 黑色底ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 白色底ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 打印曲线ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 满幅显示ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Y方向平移ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XY平移ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Y放大ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XYToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 网格开关ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 自动范围ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 指定范围ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 自动ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 指定范围ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 曲线滤波ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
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
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents TextBox225 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents WaveformPlot4 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents WaveformPlot1 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents WaveformPlot10 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents XAxis2 As NationalInstruments.UI.XAxis
    Friend WithEvents YAxis2 As NationalInstruments.UI.YAxis
    Friend WithEvents WaveformPlot9 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents WaveformPlot8 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents WaveformPlot7 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents YAxis5 As NationalInstruments.UI.YAxis
    Friend WithEvents YAxis4 As NationalInstruments.UI.YAxis
    Friend WithEvents YAxis3 As NationalInstruments.UI.YAxis
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents Numericdt As NationalInstruments.UI.WindowsForms.NumericEdit
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Public WithEvents Led3 As NationalInstruments.UI.WindowsForms.Led
    Public WithEvents Led2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents 俯仰角随着纵向加速度的变化曲线ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第一次ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第二次ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 第三次ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
End Class
