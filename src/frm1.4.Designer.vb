Partial Class Frm1
    Inherits System.Windows.Forms.Form

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm1))
        '
        'TextBox207
        '
        Me.TextBox207.Size = New System.Drawing.Size(45, 21)
        Me.TextBox207.TabIndex = 19
        '
        'TextBox208
        '
        Me.TextBox208.Location = New System.Drawing.Point(450, 982)
        Me.TextBox208.Name = "TextBox208"
        Me.TextBox208.Size = New System.Drawing.Size(45, 21)
        Me.TextBox208.TabIndex = 19
        '
        'TextBox209
        '
        Me.TextBox209.Location = New System.Drawing.Point(506, 982)
        Me.TextBox209.Name = "TextBox209"
        Me.TextBox209.Size = New System.Drawing.Size(45, 21)
        Me.TextBox209.TabIndex = 19
        '
        'TextBox210
        '
        Me.TextBox210.Location = New System.Drawing.Point(282, 1008)
        Me.TextBox210.Name = "TextBox210"
        Me.TextBox210.Size = New System.Drawing.Size(45, 21)
        Me.TextBox210.TabIndex = 19
        '
        'TextBox211
        '
        Me.TextBox211.Location = New System.Drawing.Point(338, 1008)
        Me.TextBox211.Name = "TextBox211"
        Me.TextBox211.Size = New System.Drawing.Size(45, 21)
        Me.TextBox211.TabIndex = 19
        '
        'TextBox212
        '
        Me.TextBox212.Location = New System.Drawing.Point(394, 1008)
        Me.TextBox212.Name = "TextBox212"
        Me.TextBox212.Size = New System.Drawing.Size(45, 21)
        Me.TextBox212.TabIndex = 19
        '
        'TextBox213
        '
        Me.TextBox213.Location = New System.Drawing.Point(450, 1008)
        Me.TextBox213.Name = "TextBox213"
        Me.TextBox213.Size = New System.Drawing.Size(45, 21)
        Me.TextBox213.TabIndex = 19
        '
        'TextBox214
        '
        Me.TextBox214.Location = New System.Drawing.Point(506, 1008)
        Me.TextBox214.Name = "TextBox214"
        Me.TextBox214.Size = New System.Drawing.Size(45, 21)
        Me.TextBox214.TabIndex = 19
        '
        'TextBox215
        '
        Me.TextBox215.Location = New System.Drawing.Point(282, 1034)
        Me.TextBox215.Name = "TextBox215"
        Me.TextBox215.Size = New System.Drawing.Size(45, 21)
        Me.TextBox215.TabIndex = 19
        '
        'TextBox216
        '
        Me.TextBox216.Location = New System.Drawing.Point(338, 1034)
        Me.TextBox216.Name = "TextBox216"
        Me.TextBox216.Size = New System.Drawing.Size(45, 21)
        Me.TextBox216.TabIndex = 19
        '
        'TextBox217
        '
        Me.TextBox217.Location = New System.Drawing.Point(394, 1034)
        Me.TextBox217.Name = "TextBox217"
        Me.TextBox217.Size = New System.Drawing.Size(45, 21)
        Me.TextBox217.TabIndex = 19
        '
        'TextBox218
        '
        Me.TextBox218.Location = New System.Drawing.Point(450, 1034)
        Me.TextBox218.Name = "TextBox218"
        Me.TextBox218.Size = New System.Drawing.Size(45, 21)
        Me.TextBox218.TabIndex = 19
        '
        'TextBox219
        '
        Me.TextBox219.Location = New System.Drawing.Point(506, 1034)
        Me.TextBox219.Name = "TextBox219"
        Me.TextBox219.Size = New System.Drawing.Size(45, 21)
        Me.TextBox219.TabIndex = 19
        '
        'TextBox220
        '
        Me.TextBox220.Location = New System.Drawing.Point(282, 1060)
        Me.TextBox220.Name = "TextBox220"
        Me.TextBox220.Size = New System.Drawing.Size(45, 21)
        Me.TextBox220.TabIndex = 19
        '
        'TextBox221
        '
        Me.TextBox221.Location = New System.Drawing.Point(338, 1060)
        Me.TextBox221.Name = "TextBox221"
        Me.TextBox221.Size = New System.Drawing.Size(45, 21)
        Me.TextBox221.TabIndex = 19
        '
        'TextBox222
        '
        Me.TextBox222.Location = New System.Drawing.Point(394, 1060)
        Me.TextBox222.Name = "TextBox222"
        Me.TextBox222.Size = New System.Drawing.Size(45, 21)
        Me.TextBox222.TabIndex = 19
        '
        'TextBox223
        '
        Me.TextBox223.Location = New System.Drawing.Point(450, 1060)
        Me.TextBox223.Name = "TextBox223"
        Me.TextBox223.Size = New System.Drawing.Size(45, 21)
        Me.TextBox223.TabIndex = 19
        '
        'TextBox224
        '
        Me.TextBox224.Location = New System.Drawing.Point(506, 1060)
        Me.TextBox224.Name = "TextBox224"
        Me.TextBox224.Size = New System.Drawing.Size(45, 21)
        Me.TextBox224.TabIndex = 19
        '
        'TextBox59
        '
        Me.TextBox59.Location = New System.Drawing.Point(115, 982)
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.Size = New System.Drawing.Size(56, 21)
        Me.TextBox59.TabIndex = 19
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 9
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.890459!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.89753!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.30742!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.55124!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.07067!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.07067!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.07067!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.07067!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.07067!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label20, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label22, 2, 2)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Silver
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.Location = New System.Drawing.Point(65, 43)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 20)
        Me.Label20.TabIndex = 15
        Me.Label20.Text = "Ø,(°)"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Silver
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.Location = New System.Drawing.Point(43, 43)
        Me.Label22.Name = "Label22"
        Me.TableLayoutPanel2.SetRowSpan(Me.Label22, 4)
        Me.Label22.Size = New System.Drawing.Size(15, 83)
        Me.Label22.TabIndex = 14
        Me.Label22.Text = "1"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label23.Location = New System.Drawing.Point(26, 1)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(19, 1)
        Me.Label23.TabIndex = 7
        Me.Label23.Text = "测 试 数 据"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.评分ToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MainMenu.Size = New System.Drawing.Size(1013, 25)
        Me.MainMenu.TabIndex = 82
        Me.MainMenu.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.所有数据ToolStripMenuItem, Me.ToolStripMenuItem11, Me.ToolStripMenuItem8, Me.读取当前车辆信息ToolStripMenuItem})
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
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(169, 6)
        '
        '读取当前车辆信息ToolStripMenuItem
        '
        Me.读取当前车辆信息ToolStripMenuItem.Name = "读取当前车辆信息ToolStripMenuItem"
        Me.读取当前车辆信息ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.读取当前车辆信息ToolStripMenuItem.Text = "读取环境变量信息"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.平均橫摆角速度与车速关系图ToolStripMenuItem, Me.平均转向盘转角与车速关系图ToolStripMenuItem, Me.平均ToolStripMenuItem, Me.平均侧向加速度与车速关系图ToolStripMenuItem, Me.ToolStripMenuItem7, Me.切换到数据曲线示波器ToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(59, 21)
        Me.ToolsToolStripMenuItem.Text = "工具(&T)"
        '
        '平均橫摆角速度与车速关系图ToolStripMenuItem
        '
        Me.平均橫摆角速度与车速关系图ToolStripMenuItem.Name = "平均橫摆角速度与车速关系图ToolStripMenuItem"
        Me.平均橫摆角速度与车速关系图ToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.平均橫摆角速度与车速关系图ToolStripMenuItem.Text = "平均橫摆角速度与车速关系图"
        '
        '平均转向盘转角与车速关系图ToolStripMenuItem
        '
        Me.平均转向盘转角与车速关系图ToolStripMenuItem.Name = "平均转向盘转角与车速关系图ToolStripMenuItem"
        Me.平均转向盘转角与车速关系图ToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.平均转向盘转角与车速关系图ToolStripMenuItem.Text = "平均转向盘转角与车速关系图"
        '
        '平均ToolStripMenuItem
        '
        Me.平均ToolStripMenuItem.Name = "平均ToolStripMenuItem"
        Me.平均ToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.平均ToolStripMenuItem.Text = "平均车身侧倾角与车速关系图"
        '
        '平均侧向加速度与车速关系图ToolStripMenuItem
        '
        Me.平均侧向加速度与车速关系图ToolStripMenuItem.Name = "平均侧向加速度与车速关系图ToolStripMenuItem"
        Me.平均侧向加速度与车速关系图ToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.平均侧向加速度与车速关系图ToolStripMenuItem.Text = "平均侧向加速度与车速关系图"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(229, 6)
        '
        '切换到数据曲线示波器ToolStripMenuItem
        '
        Me.切换到数据曲线示波器ToolStripMenuItem.Name = "切换到数据曲线示波器ToolStripMenuItem"
        Me.切换到数据曲线示波器ToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.切换到数据曲线示波器ToolStripMenuItem.Text = "切换到数据曲线示波器"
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
        Me.复制曲线ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.黑底曲线ToolStripMenuItem, Me.白底曲线ToolStripMenuItem})
        Me.复制曲线ToolStripMenuItem.Name = "复制曲线ToolStripMenuItem"
        Me.复制曲线ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.复制曲线ToolStripMenuItem.Text = "复制曲线"
        '
        '黑底曲线ToolStripMenuItem
        '
        Me.黑底曲线ToolStripMenuItem.Name = "黑底曲线ToolStripMenuItem"
        Me.黑底曲线ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.黑底曲线ToolStripMenuItem.Text = "黑底曲线"
        '
        '白底曲线ToolStripMenuItem
        '
        Me.白底曲线ToolStripMenuItem.Name = "白底曲线ToolStripMenuItem"
        Me.白底曲线ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.白底曲线ToolStripMenuItem.Text = "白底曲线"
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
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.选择曲线ToolStripMenuItem})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(88, 21)
        Me.ToolStripMenuItem2.Text = "曲线处理(&W)"
        '
        '选择曲线ToolStripMenuItem
        '
        Me.选择曲线ToolStripMenuItem.Name = "选择曲线ToolStripMenuItem"
        Me.选择曲线ToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.选择曲线ToolStripMenuItem.Text = "曲线计算及滤波"
        '
        '评分ToolStripMenuItem
        '
        Me.评分ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.保存ToolStripMenuItem, Me.另存为ToolStripMenuItem})
        Me.评分ToolStripMenuItem.Name = "评分ToolStripMenuItem"
        Me.评分ToolStripMenuItem.Size = New System.Drawing.Size(59, 21)
        Me.评分ToolStripMenuItem.Text = "评分(&S)"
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
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem6, Me.关于ToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(61, 21)
        Me.HelpToolStripMenuItem.Text = "帮助(&H)"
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
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(6, 36)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(89, 12)
        Me.Label69.TabIndex = 83
        Me.Label69.Text = "采样时间间隔："
        '
        'Numericdt
        '
        Me.Numericdt.FormatMode = NationalInstruments.UI.NumericFormatMode.CreateGenericMode("0.### 秒")
        Me.Numericdt.InteractionMode = NationalInstruments.UI.NumericEditInteractionModes.DragMouse
        Me.Numericdt.Location = New System.Drawing.Point(101, 32)
        Me.Numericdt.Name = "Numericdt"
        Me.Numericdt.Size = New System.Drawing.Size(61, 21)
        Me.Numericdt.TabIndex = 85
        Me.Numericdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Numericdt.Value = 0.01R
        '
        'TextBox225
        '
        Me.TextBox225.BackColor = System.Drawing.Color.Cyan
        Me.TextBox225.Location = New System.Drawing.Point(209, 418)
        Me.TextBox225.Name = "TextBox225"
        Me.TextBox225.ReadOnly = True
        Me.TextBox225.Size = New System.Drawing.Size(13, 21)
        Me.TextBox225.TabIndex = 66
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label70.Location = New System.Drawing.Point(228, 422)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(65, 12)
        Me.Label70.TabIndex = 67
        Me.Label70.Text = "侧向加速度"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ComboBox2)
        Me.GroupBox2.Controls.Add(Me.CheckBox5)
        Me.GroupBox2.Controls.Add(Me.ComboBox1)
        Me.GroupBox2.Controls.Add(Me.Label72)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label73)
        Me.GroupBox2.Controls.Add(Me.Label71)
        Me.GroupBox2.Controls.Add(Me.Label69)
        Me.GroupBox2.Controls.Add(Me.NumericEdit2)
        Me.GroupBox2.Controls.Add(Me.NumericEdit1)
        Me.GroupBox2.Controls.Add(Me.Numericdt)
        Me.GroupBox2.Location = New System.Drawing.Point(18, 456)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(381, 235)
        Me.GroupBox2.TabIndex = 86
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "设置试验参数："
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"轿车、轻型客车及最大总质量小于或等于2.5t的纲车和越野汽车", "中型客车及最大总质量大于2.5t而小于或等于6t的货车和越野汽车", "大型客车及最大总质量大于6t而小于或等于15t的货车和越野汽车", "特大型客车及最大总质量大于15t的货车和越野汽车"})
        Me.ComboBox2.Location = New System.Drawing.Point(6, 99)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(369, 20)
        Me.ComboBox2.TabIndex = 90
        Me.ToolTip1.SetToolTip(Me.ComboBox2, "可以为不选，选择的原因是为了快捷的输入标桩距离和基准车速")
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(221, 33)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(132, 16)
        Me.CheckBox5.TabIndex = 89
        Me.CheckBox5.Text = "自动修正侧向加速度"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.Enabled = False
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"1.侧向加速度计测量方法(g=9.8m/s^2)", "2.橫摆角速度乘以汽车前进速度", "3.直接测量"})
        Me.ComboBox1.Location = New System.Drawing.Point(129, 195)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(245, 20)
        Me.ComboBox1.TabIndex = 88
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(218, 147)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(65, 12)
        Me.Label72.TabIndex = 87
        Me.Label72.Text = "基准车速："
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 79)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 12)
        Me.Label6.TabIndex = 87
        Me.Label6.Text = "车型选择："
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(6, 202)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(125, 12)
        Me.Label73.TabIndex = 87
        Me.Label73.Text = "侧向加速度计算方法："
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(6, 147)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(65, 12)
        Me.Label71.TabIndex = 87
        Me.Label71.Text = "标桩距离："
        '
        'NumericEdit2
        '
        Me.NumericEdit2.FormatMode = NationalInstruments.UI.NumericFormatMode.CreateGenericMode("0 km/h")
        Me.NumericEdit2.InteractionMode = NationalInstruments.UI.NumericEditInteractionModes.DragMouse
        Me.NumericEdit2.Location = New System.Drawing.Point(313, 143)
        Me.NumericEdit2.Name = "NumericEdit2"
        Me.NumericEdit2.Size = New System.Drawing.Size(61, 21)
        Me.NumericEdit2.TabIndex = 85
        Me.NumericEdit2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericEdit2.Value = 50.0R
        '
        'NumericEdit1
        '
        Me.NumericEdit1.FormatMode = NationalInstruments.UI.NumericFormatMode.CreateGenericMode("0 米")
        Me.NumericEdit1.InteractionMode = NationalInstruments.UI.NumericEditInteractionModes.DragMouse
        Me.NumericEdit1.Location = New System.Drawing.Point(77, 143)
        Me.NumericEdit1.Name = "NumericEdit1"
        Me.NumericEdit1.Size = New System.Drawing.Size(61, 21)
        Me.NumericEdit1.TabIndex = 85
        Me.NumericEdit1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericEdit1.Value = 30.0R
        '
        'XYGraph1
        '
        Me.XYGraph1.Caption = "结果曲线"
        Me.XYGraph1.CaptionFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XYGraph1.Location = New System.Drawing.Point(5, 52)
        Me.XYGraph1.Name = "XYGraph1"
        Me.XYGraph1.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot1})
        Me.XYGraph1.Size = New System.Drawing.Size(734, 346)
        Me.XYGraph1.TabIndex = 88
        Me.XYGraph1.Visible = False
        Me.XYGraph1.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis2})
        Me.XYGraph1.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis2})
        '
        'ScatterPlot1
        '
        Me.ScatterPlot1.XAxis = Me.XAxis2
        Me.ScatterPlot1.YAxis = Me.YAxis2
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
        Me.YAxis2.LeftCaptionOrientation = NationalInstruments.UI.VerticalCaptionOrientation.Clockwise
        Me.YAxis2.MajorDivisions.GridColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.YAxis2.MajorDivisions.GridVisible = True
        Me.YAxis2.MinorDivisions.GridVisible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem18})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(161, 26)
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItem18.Text = "返回到原始数据"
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
        'Labelshow
        '
        Me.Labelshow.AutoSize = True
        Me.Labelshow.Location = New System.Drawing.Point(847, 369)
        Me.Labelshow.Name = "Labelshow"
        Me.Labelshow.Size = New System.Drawing.Size(47, 12)
        Me.Labelshow.TabIndex = 83
        Me.Labelshow.Text = "Label82"
        '
        'Labelgb99
        '
        Me.Labelgb99.AutoSize = True
        Me.Labelgb99.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Labelgb99.ForeColor = System.Drawing.Color.White
        Me.Labelgb99.Location = New System.Drawing.Point(61, 92)
        Me.Labelgb99.Name = "Labelgb99"
        Me.Labelgb99.Size = New System.Drawing.Size(77, 12)
        Me.Labelgb99.TabIndex = 124
        Me.Labelgb99.Text = "各通道坐标值"
        Me.Labelgb99.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.CanOverflow = False
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.打开OToolStripButton, Me.保存SToolStripButton, Me.ToolStripButton8, Me.toolStripSeparator, Me.复制CToolStripButton, Me.toolStripSeparator7, Me.ToolStripButton5, Me.ToolStripButton6, Me.ToolStripSplitButton1, Me.ToolStripButton1, Me.ToolStripSeparator9, Me.ToolStripButton7, Me.ToolStripSeparator8, Me.帮助LToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 25)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(1013, 25)
        Me.ToolStrip1.TabIndex = 125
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
        Me.ToolStripTextBox2.Location = New System.Drawing.Point(616, 1)
        Me.ToolStripTextBox2.Name = "ToolStripTextBox2"
        Me.ToolStripTextBox2.Size = New System.Drawing.Size(397, 21)
        Me.ToolStripTextBox2.TabIndex = 126
        '
        'Frm1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1013, 730)
        Me.Controls.Add(Me.ToolStripTextBox2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Labelgb99)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label70)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox225)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Labelshow)
        Me.Controls.Add(Me.WaveformGraph1)
        Me.Controls.Add(Me.XYGraph1)
        Me.Controls.Add(Me.MainMenu)
        Me.MaximizeBox = False
        Me.Name = "Frm1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "汽车操作稳定性试验系列－蛇形试验"
        CType(Me.Led6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Led10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.WaveformGraph1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        CType(Me.Numericdt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.NumericEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XYGraph1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
