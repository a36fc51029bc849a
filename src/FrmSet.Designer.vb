Option Compare Text
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSet
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NameLineNum = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DataLineNum = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DtLineNum = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DtColNum = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.FgCombo = New System.Windows.Forms.ComboBox()
        Me.FgText = New System.Windows.Forms.TextBox()
        Me.AutoReadCheck = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SamplerateNum = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.AutoNameText = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.AutoTypeCombo = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.AutoWeightText = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.AutoMaxVText = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.AutoFXPText = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.AutoZhouJuText = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBoxA_cs = New System.Windows.Forms.TextBox()
        Me.TextBoxB_cs = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBoxA_cxjsd = New System.Windows.Forms.TextBox()
        Me.TextBoxB_cxjsd = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBoxA_zxpzj = New System.Windows.Forms.TextBox()
        Me.TextBoxB_zxpzj = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBoxA_hbjsd = New System.Windows.Forms.TextBox()
        Me.TextBoxB_hbjsd = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBoxA_cscqj = New System.Windows.Forms.TextBox()
        Me.TextBoxB_cscqj = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBoxA_zxcpj = New System.Windows.Forms.TextBox()
        Me.TextBoxB_zxcpj = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBoxA_zxpLJ = New System.Windows.Forms.TextBox()
        Me.TextBoxB_zxpLJ = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBoxA_zxjsd = New System.Windows.Forms.TextBox()
        Me.TextBoxB_zxjsd = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBoxA_fyj = New System.Windows.Forms.TextBox()
        Me.TextBoxB_fyj = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.NameLineNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLineNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtLineNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtColNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SamplerateNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(498, 494)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "确定"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "取消"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.NameLineNum)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.DataLineNum)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.DtLineNum)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.DtColNum)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.FgCombo)
        Me.GroupBox1.Controls.Add(Me.FgText)
        Me.GroupBox1.Controls.Add(Me.AutoReadCheck)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.SamplerateNum)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(320, 250)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "数据文件格式"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.AutoNameText)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.AutoTypeCombo)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.AutoWeightText)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.AutoMaxVText)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.AutoFXPText)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.AutoZhouJuText)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 270)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(320, 214)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "车辆参数"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.TextBoxA_cs)
        Me.GroupBox3.Controls.Add(Me.TextBoxB_cs)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.TextBoxA_cxjsd)
        Me.GroupBox3.Controls.Add(Me.TextBoxB_cxjsd)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.TextBoxA_zxpzj)
        Me.GroupBox3.Controls.Add(Me.TextBoxB_zxpzj)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.TextBoxA_hbjsd)
        Me.GroupBox3.Controls.Add(Me.TextBoxB_hbjsd)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.TextBoxA_cscqj)
        Me.GroupBox3.Controls.Add(Me.TextBoxB_cscqj)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.TextBoxA_zxcpj)
        Me.GroupBox3.Controls.Add(Me.TextBoxB_zxcpj)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.TextBoxA_zxpLJ)
        Me.GroupBox3.Controls.Add(Me.TextBoxB_zxpLJ)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.TextBoxA_zxjsd)
        Me.GroupBox3.Controls.Add(Me.TextBoxB_zxjsd)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.TextBoxA_fyj)
        Me.GroupBox3.Controls.Add(Me.TextBoxB_fyj)
        Me.GroupBox3.Location = New System.Drawing.Point(344, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(300, 472)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "传感器标定：值 = 原始值×A + B"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "通道名称所在行："
        '
        'NameLineNum
        '
        Me.NameLineNum.Location = New System.Drawing.Point(214, 26)
        Me.NameLineNum.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NameLineNum.Name = "NameLineNum"
        Me.NameLineNum.Size = New System.Drawing.Size(90, 21)
        Me.NameLineNum.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "数据开始前的行数："
        '
        'DataLineNum
        '
        Me.DataLineNum.Location = New System.Drawing.Point(214, 56)
        Me.DataLineNum.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.DataLineNum.Name = "DataLineNum"
        Me.DataLineNum.Size = New System.Drawing.Size(90, 21)
        Me.DataLineNum.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(185, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "采样率所在行(0=由时间列计算)："
        '
        'DtLineNum
        '
        Me.DtLineNum.Location = New System.Drawing.Point(214, 86)
        Me.DtLineNum.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.DtLineNum.Name = "DtLineNum"
        Me.DtLineNum.Size = New System.Drawing.Size(90, 21)
        Me.DtLineNum.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "采样率所在列："
        '
        'DtColNum
        '
        Me.DtColNum.Location = New System.Drawing.Point(214, 116)
        Me.DtColNum.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.DtColNum.Name = "DtColNum"
        Me.DtColNum.Size = New System.Drawing.Size(90, 21)
        Me.DtColNum.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 150)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "列分隔符："
        '
        'FgCombo
        '
        Me.FgCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FgCombo.FormattingEnabled = True
        Me.FgCombo.Items.AddRange(New Object() {"Tab", "逗号", "空格", "其他"})
        Me.FgCombo.Location = New System.Drawing.Point(114, 146)
        Me.FgCombo.Name = "FgCombo"
        Me.FgCombo.Size = New System.Drawing.Size(90, 20)
        Me.FgCombo.TabIndex = 9
        '
        'FgText
        '
        Me.FgText.Location = New System.Drawing.Point(214, 146)
        Me.FgText.Name = "FgText"
        Me.FgText.Size = New System.Drawing.Size(90, 21)
        Me.FgText.TabIndex = 10
        Me.FgText.MaxLength = 1
        '
        'AutoReadCheck
        '
        Me.AutoReadCheck.AutoSize = True
        Me.AutoReadCheck.Location = New System.Drawing.Point(16, 178)
        Me.AutoReadCheck.Name = "AutoReadCheck"
        Me.AutoReadCheck.Size = New System.Drawing.Size(186, 16)
        Me.AutoReadCheck.TabIndex = 11
        Me.AutoReadCheck.Text = "从文件读取采样间隔"
        Me.AutoReadCheck.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(14, 210)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(149, 12)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "不读取时的采样间隔(ms)："
        '
        'SamplerateNum
        '
        Me.SamplerateNum.Location = New System.Drawing.Point(214, 206)
        Me.SamplerateNum.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.SamplerateNum.Name = "SamplerateNum"
        Me.SamplerateNum.Size = New System.Drawing.Size(90, 21)
        Me.SamplerateNum.TabIndex = 13
        Me.SamplerateNum.DecimalPlaces = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(14, 30)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 12)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "车辆名称："
        '
        'AutoNameText
        '
        Me.AutoNameText.Location = New System.Drawing.Point(134, 26)
        Me.AutoNameText.Name = "AutoNameText"
        Me.AutoNameText.Size = New System.Drawing.Size(170, 21)
        Me.AutoNameText.TabIndex = 15
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(14, 60)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "车辆类型："
        '
        'AutoTypeCombo
        '
        Me.AutoTypeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AutoTypeCombo.FormattingEnabled = True
        Me.AutoTypeCombo.Items.AddRange(New Object() {"轿车", "客车、货车"})
        Me.AutoTypeCombo.Location = New System.Drawing.Point(134, 56)
        Me.AutoTypeCombo.Name = "AutoTypeCombo"
        Me.AutoTypeCombo.Size = New System.Drawing.Size(170, 20)
        Me.AutoTypeCombo.TabIndex = 17
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(14, 90)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(71, 12)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "总质量(t)："
        '
        'AutoWeightText
        '
        Me.AutoWeightText.Location = New System.Drawing.Point(134, 86)
        Me.AutoWeightText.Name = "AutoWeightText"
        Me.AutoWeightText.Size = New System.Drawing.Size(170, 21)
        Me.AutoWeightText.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(14, 120)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(101, 12)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "最高车速(km/h)："
        '
        'AutoMaxVText
        '
        Me.AutoMaxVText.Location = New System.Drawing.Point(134, 116)
        Me.AutoMaxVText.Name = "AutoMaxVText"
        Me.AutoMaxVText.Size = New System.Drawing.Size(170, 21)
        Me.AutoMaxVText.TabIndex = 21
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(14, 150)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(101, 12)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "转向盘直径(cm)："
        '
        'AutoFXPText
        '
        Me.AutoFXPText.Location = New System.Drawing.Point(134, 146)
        Me.AutoFXPText.Name = "AutoFXPText"
        Me.AutoFXPText.Size = New System.Drawing.Size(170, 21)
        Me.AutoFXPText.TabIndex = 23
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(14, 180)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 12)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "轴距(m)："
        '
        'AutoZhouJuText
        '
        Me.AutoZhouJuText.Location = New System.Drawing.Point(134, 176)
        Me.AutoZhouJuText.Name = "AutoZhouJuText"
        Me.AutoZhouJuText.Size = New System.Drawing.Size(170, 21)
        Me.AutoZhouJuText.TabIndex = 25
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(150, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(12, 12)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "A"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(230, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(12, 12)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "B"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(14, 48)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(89, 12)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "汽车前进速度："
        '
        'TextBoxA_cs
        '
        Me.TextBoxA_cs.Location = New System.Drawing.Point(120, 44)
        Me.TextBoxA_cs.Name = "TextBoxA_cs"
        Me.TextBoxA_cs.Size = New System.Drawing.Size(74, 21)
        Me.TextBoxA_cs.TabIndex = 29
        '
        'TextBoxB_cs
        '
        Me.TextBoxB_cs.Location = New System.Drawing.Point(204, 44)
        Me.TextBoxB_cs.Name = "TextBoxB_cs"
        Me.TextBoxB_cs.Size = New System.Drawing.Size(74, 21)
        Me.TextBoxB_cs.TabIndex = 30
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(14, 78)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(77, 12)
        Me.Label16.TabIndex = 31
        Me.Label16.Text = "侧向加速度："
        '
        'TextBoxA_cxjsd
        '
        Me.TextBoxA_cxjsd.Location = New System.Drawing.Point(120, 74)
        Me.TextBoxA_cxjsd.Name = "TextBoxA_cxjsd"
        Me.TextBoxA_cxjsd.Size = New System.Drawing.Size(74, 21)
        Me.TextBoxA_cxjsd.TabIndex = 32
        '
        'TextBoxB_cxjsd
        '
        Me.TextBoxB_cxjsd.Location = New System.Drawing.Point(204, 74)
        Me.TextBoxB_cxjsd.Name = "TextBoxB_cxjsd"
        Me.TextBoxB_cxjsd.Size = New System.Drawing.Size(74, 21)
        Me.TextBoxB_cxjsd.TabIndex = 33
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(14, 108)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 12)
        Me.Label17.TabIndex = 34
        Me.Label17.Text = "转向盘转角："
        '
        'TextBoxA_zxpzj
        '
        Me.TextBoxA_zxpzj.Location = New System.Drawing.Point(120, 104)
        Me.TextBoxA_zxpzj.Name = "TextBoxA_zxpzj"
        Me.TextBoxA_zxpzj.Size = New System.Drawing.Size(74, 21)
        Me.TextBoxA_zxpzj.TabIndex = 35
        '
        'TextBoxB_zxpzj
        '
        Me.TextBoxB_zxpzj.Location = New System.Drawing.Point(204, 104)
        Me.TextBoxB_zxpzj.Name = "TextBoxB_zxpzj"
        Me.TextBoxB_zxpzj.Size = New System.Drawing.Size(74, 21)
        Me.TextBoxB_zxpzj.TabIndex = 36
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(14, 138)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(77, 12)
        Me.Label18.TabIndex = 37
        Me.Label18.Text = "横摆角速度："
        '
        'TextBoxA_hbjsd
        '
        Me.TextBoxA_hbjsd.Location = New System.Drawing.Point(120, 134)
        Me.TextBoxA_hbjsd.Name = "TextBoxA_hbjsd"
        Me.TextBoxA_hbjsd.Size = New System.Drawing.Size(74, 21)
        Me.TextBoxA_hbjsd.TabIndex = 38
        '
        'TextBoxB_hbjsd
        '
        Me.TextBoxB_hbjsd.Location = New System.Drawing.Point(204, 134)
        Me.TextBoxB_hbjsd.Name = "TextBoxB_hbjsd"
        Me.TextBoxB_hbjsd.Size = New System.Drawing.Size(74, 21)
        Me.TextBoxB_hbjsd.TabIndex = 39
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(14, 168)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(77, 12)
        Me.Label19.TabIndex = 40
        Me.Label19.Text = "车身侧倾角："
        '
        'TextBoxA_cscqj
        '
        Me.TextBoxA_cscqj.Location = New System.Drawing.Point(120, 164)
        Me.TextBoxA_cscqj.Name = "TextBoxA_cscqj"
        Me.TextBoxA_cscqj.Size = New System.Drawing.Size(74, 21)
        Me.TextBoxA_cscqj.TabIndex = 41
        '
        'TextBoxB_cscqj
        '
        Me.TextBoxB_cscqj.Location = New System.Drawing.Point(204, 164)
        Me.TextBoxB_cscqj.Name = "TextBoxB_cscqj"
        Me.TextBoxB_cscqj.Size = New System.Drawing.Size(74, 21)
        Me.TextBoxB_cscqj.TabIndex = 42
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(14, 198)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(77, 12)
        Me.Label20.TabIndex = 43
        Me.Label20.Text = "重心侧偏角："
        '
        'TextBoxA_zxcpj
        '
        Me.TextBoxA_zxcpj.Location = New System.Drawing.Point(120, 194)
        Me.TextBoxA_zxcpj.Name = "TextBoxA_zxcpj"
        Me.TextBoxA_zxcpj.Size = New System.Drawing.Size(74, 21)
        Me.TextBoxA_zxcpj.TabIndex = 44
        '
        'TextBoxB_zxcpj
        '
        Me.TextBoxB_zxcpj.Location = New System.Drawing.Point(204, 194)
        Me.TextBoxB_zxcpj.Name = "TextBoxB_zxcpj"
        Me.TextBoxB_zxcpj.Size = New System.Drawing.Size(74, 21)
        Me.TextBoxB_zxcpj.TabIndex = 45
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(14, 228)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(77, 12)
        Me.Label21.TabIndex = 46
        Me.Label21.Text = "转向盘力矩："
        '
        'TextBoxA_zxpLJ
        '
        Me.TextBoxA_zxpLJ.Location = New System.Drawing.Point(120, 224)
        Me.TextBoxA_zxpLJ.Name = "TextBoxA_zxpLJ"
        Me.TextBoxA_zxpLJ.Size = New System.Drawing.Size(74, 21)
        Me.TextBoxA_zxpLJ.TabIndex = 47
        '
        'TextBoxB_zxpLJ
        '
        Me.TextBoxB_zxpLJ.Location = New System.Drawing.Point(204, 224)
        Me.TextBoxB_zxpLJ.Name = "TextBoxB_zxpLJ"
        Me.TextBoxB_zxpLJ.Size = New System.Drawing.Size(74, 21)
        Me.TextBoxB_zxpLJ.TabIndex = 48
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(14, 258)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(77, 12)
        Me.Label22.TabIndex = 49
        Me.Label22.Text = "纵向加速度："
        '
        'TextBoxA_zxjsd
        '
        Me.TextBoxA_zxjsd.Location = New System.Drawing.Point(120, 254)
        Me.TextBoxA_zxjsd.Name = "TextBoxA_zxjsd"
        Me.TextBoxA_zxjsd.Size = New System.Drawing.Size(74, 21)
        Me.TextBoxA_zxjsd.TabIndex = 50
        '
        'TextBoxB_zxjsd
        '
        Me.TextBoxB_zxjsd.Location = New System.Drawing.Point(204, 254)
        Me.TextBoxB_zxjsd.Name = "TextBoxB_zxjsd"
        Me.TextBoxB_zxjsd.Size = New System.Drawing.Size(74, 21)
        Me.TextBoxB_zxjsd.TabIndex = 51
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(14, 288)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(53, 12)
        Me.Label23.TabIndex = 52
        Me.Label23.Text = "俯仰角："
        '
        'TextBoxA_fyj
        '
        Me.TextBoxA_fyj.Location = New System.Drawing.Point(120, 284)
        Me.TextBoxA_fyj.Name = "TextBoxA_fyj"
        Me.TextBoxA_fyj.Size = New System.Drawing.Size(74, 21)
        Me.TextBoxA_fyj.TabIndex = 53
        '
        'TextBoxB_fyj
        '
        Me.TextBoxB_fyj.Location = New System.Drawing.Point(204, 284)
        Me.TextBoxB_fyj.Name = "TextBoxB_fyj"
        Me.TextBoxB_fyj.Size = New System.Drawing.Size(74, 21)
        Me.TextBoxB_fyj.TabIndex = 54
        '
        'FrmSet
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(656, 532)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSet"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "环境变量设置"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.NameLineNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLineNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtLineNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtColNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SamplerateNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NameLineNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DataLineNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DtLineNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DtColNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents FgCombo As System.Windows.Forms.ComboBox
    Friend WithEvents FgText As System.Windows.Forms.TextBox
    Friend WithEvents AutoReadCheck As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents SamplerateNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents AutoNameText As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents AutoTypeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents AutoWeightText As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents AutoMaxVText As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents AutoFXPText As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents AutoZhouJuText As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBoxA_cs As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxB_cs As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBoxA_cxjsd As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxB_cxjsd As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBoxA_zxpzj As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxB_zxpzj As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBoxA_hbjsd As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxB_hbjsd As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBoxA_cscqj As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxB_cscqj As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBoxA_zxcpj As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxB_zxcpj As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBoxA_zxpLJ As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxB_zxpLJ As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBoxA_zxjsd As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxB_zxjsd As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextBoxA_fyj As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxB_fyj As System.Windows.Forms.TextBox

End Class
