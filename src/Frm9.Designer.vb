<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm9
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.WaveformGraph1 = New NationalInstruments.UI.WindowsForms.WaveformGraph()
        Me.WaveformPlot1 = New NationalInstruments.UI.WaveformPlot()
        Me.WaveformPlot2 = New NationalInstruments.UI.WaveformPlot()
        Me.XAxis1 = New NationalInstruments.UI.XAxis()
        Me.YAxis1 = New NationalInstruments.UI.YAxis()
        Me.YAxis2 = New NationalInstruments.UI.YAxis()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Led3 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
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
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.复制曲线ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.黑色底ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.白色底ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Numericdt = New NationalInstruments.UI.WindowsForms.NumericEdit()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.WaveformGraph1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Led3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.MainMenu.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.WaveformGraph1.Plots.AddRange(New NationalInstruments.UI.WaveformPlot() {Me.WaveformPlot1, Me.WaveformPlot2})
        Me.WaveformGraph1.Size = New System.Drawing.Size(674, 300)
        Me.WaveformGraph1.TabIndex = 146
        Me.WaveformGraph1.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis1})
        Me.WaveformGraph1.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis1, Me.YAxis2})
        '
        'WaveformPlot1
        '
        Me.WaveformPlot1.LineColor = System.Drawing.Color.Lime
        Me.WaveformPlot1.LineColorPrecedence = CType(1, NationalInstruments.UI.ColorPrecedence)
        Me.WaveformPlot1.XAxis = Me.XAxis1
        Me.WaveformPlot1.YAxis = Me.YAxis1
        '
        'WaveformPlot2
        '
        Me.WaveformPlot2.LineColor = System.Drawing.Color.Red
        Me.WaveformPlot2.LineColorPrecedence = CType(1, NationalInstruments.UI.ColorPrecedence)
        Me.WaveformPlot2.XAxis = Me.XAxis1
        Me.WaveformPlot2.YAxis = Me.YAxis2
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
        Me.YAxis1.Caption = "转向盘转角(°)"
        Me.YAxis1.MajorDivisions.GridColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.YAxis1.MajorDivisions.GridVisible = True
        Me.YAxis1.MinorDivisions.GridVisible = True
        '
        'YAxis2
        '
        Me.YAxis2.Caption = "转向盘力矩(N.m)"
        Me.YAxis2.CaptionPosition = NationalInstruments.UI.YAxisPosition.Right
        Me.YAxis2.Position = NationalInstruments.UI.YAxisPosition.Right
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
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(708, 326)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(263, 45)
        Me.Button15.TabIndex = 148
        Me.Button15.Text = "退出应用程序"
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
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolStripMenuItem1, Me.曲线滤波ToolStripMenuItem})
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
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.复制曲线ToolStripMenuItem, Me.ToolStripSeparator1, Me.ToolStripMenuItem3, Me.ToolStripSeparator2, Me.网格开关ToolStripMenuItem, Me.ToolStripMenuItem5, Me.XToolStripMenuItem, Me.YToolStripMenuItem})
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
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.打开OToolStripButton, Me.保存SToolStripButton, Me.ToolStripButton8, Me.toolStripSeparator, Me.复制CToolStripButton, Me.toolStripSeparator7, Me.ToolStripButton5, Me.ToolStripButton6, Me.ToolStripSplitButton1, Me.ToolStripButton1, Me.ToolStripSeparator9, Me.ToolStripButton7})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 25)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(982, 25)
        Me.ToolStrip2.TabIndex = 173
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        '打开OToolStripButton
        '
        Me.打开OToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.打开OToolStripButton.Name = "打开OToolStripButton"
        Me.打开OToolStripButton.Text = "打开"
        Me.打开OToolStripButton.ToolTipText = "打开(&O)"
        '
        '保存SToolStripButton
        '
        Me.保存SToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.保存SToolStripButton.Name = "保存SToolStripButton"
        Me.保存SToolStripButton.Text = "保存"
        Me.保存SToolStripButton.ToolTipText = "保存为(*.in)"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Text = "Excel"
        Me.ToolStripButton8.ToolTipText = "导出至Excel文件"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        '
        '复制CToolStripButton
        '
        Me.复制CToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.复制CToolStripButton.Name = "复制CToolStripButton"
        Me.复制CToolStripButton.Text = "复制"
        Me.复制CToolStripButton.ToolTipText = "复制黑色背景曲线图(&C)"
        '
        'toolStripSeparator7
        '
        Me.toolStripSeparator7.Name = "toolStripSeparator7"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Text = "光标"
        Me.ToolStripButton5.ToolTipText = "显示光标"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Text = "平移"
        Me.ToolStripButton6.ToolTipText = "移动曲线"
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripButton4})
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Text = "放大"
        Me.ToolStripSplitButton1.ToolTipText = "选择放大的方式"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(109, 23)
        Me.ToolStripButton2.Text = " X轴向放大"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(109, 23)
        Me.ToolStripButton3.Text = " Y轴向放大"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(109, 23)
        Me.ToolStripButton4.Text = " XY轴向放大"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Text = "满幅"
        Me.ToolStripButton1.ToolTipText = "整幅显示"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Text = "滤波"
        Me.ToolStripButton7.ToolTipText = "曲线平滑"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.Lime
        Me.TextBox2.Location = New System.Drawing.Point(17, 362)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(21, 21)
        Me.TextBox2.TabIndex = 184
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Location = New System.Drawing.Point(44, 366)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 185
        Me.Label1.Text = "转向盘转角"
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.Red
        Me.TextBox4.Location = New System.Drawing.Point(127, 362)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(21, 21)
        Me.TextBox4.TabIndex = 174
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label5.Location = New System.Drawing.Point(154, 366)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 175
        Me.Label5.Text = "转向盘力矩"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(412, 366)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(89, 12)
        Me.Label34.TabIndex = 170
        Me.Label34.Text = "采样时间间隔："
        '
        'Numericdt
        '
        Me.Numericdt.FormatMode = NationalInstruments.UI.NumericFormatMode.CreateGenericMode("0.### 秒")
        Me.Numericdt.InteractionMode = CType(2, NationalInstruments.UI.NumericEditInteractionModes)
        Me.Numericdt.Location = New System.Drawing.Point(507, 362)
        Me.Numericdt.Name = "Numericdt"
        Me.Numericdt.Size = New System.Drawing.Size(117, 21)
        Me.Numericdt.TabIndex = 169
        Me.Numericdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Numericdt.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        Me.Numericdt.Value = 0.001R
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(716, 280)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 12)
        Me.Label3.TabIndex = 171
        Me.Label3.Text = "转向盘直径："
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 392)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.Size = New System.Drawing.Size(674, 255)
        Me.DataGridView1.TabIndex = 1
        '
        'Column1
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column1.HeaderText = "指标"
        Me.Column1.Name = "Column1"
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 230
        '
        'Column2
        '
        Me.Column2.HeaderText = "第一次"
        Me.Column2.Name = "Column2"
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 105
        '
        'Column3
        '
        Me.Column3.HeaderText = "第二次"
        Me.Column3.Name = "Column3"
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column3.Width = 105
        '
        'Column4
        '
        Me.Column4.HeaderText = "第三次"
        Me.Column4.Name = "Column4"
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column4.Width = 105
        '
        'Column5
        '
        Me.Column5.HeaderText = "平均值"
        Me.Column5.Name = "Column5"
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column5.Width = 105
        '
        'Frm9
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(982, 677)
        Me.Controls.Add(Me.Numericdt)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.MainMenu)
        Me.Controls.Add(Me.Labelgb99)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.WaveformGraph1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.MaximizeBox = False
        Me.Name = "Frm9"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "  汽车操纵稳定性试验系列－原地转向"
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
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Numericdt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents WaveformGraph1 As NationalInstruments.UI.WindowsForms.WaveformGraph
    Private WithEvents WaveformPlot1 As NationalInstruments.UI.WaveformPlot
    Private WithEvents WaveformPlot2 As NationalInstruments.UI.WaveformPlot
    Private WithEvents XAxis1 As NationalInstruments.UI.XAxis
    Private WithEvents YAxis1 As NationalInstruments.UI.YAxis
    Private WithEvents YAxis2 As NationalInstruments.UI.YAxis
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents Led3 As NationalInstruments.UI.WindowsForms.Led
    Public WithEvents Led2 As NationalInstruments.UI.WindowsForms.Led
    Public WithEvents Led1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Labelgb99 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 所有数据ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents INTESTs数据文件inToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MicrosoftExcelxlsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 读取当前车辆信息ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 复制曲线ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 黑色底ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 白色底ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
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
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents Numericdt As NationalInstruments.UI.WindowsForms.NumericEdit
End Class
