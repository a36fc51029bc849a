Partial Class Frm1
    Inherits System.Windows.Forms.Form

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        Me.TableLayoutPanel1.Controls.Add(Me.Label54, 3, 20)
        Me.TableLayoutPanel1.Controls.Add(Me.Label55, 3, 24)
        Me.TableLayoutPanel1.Controls.Add(Me.Label56, 3, 28)
        Me.TableLayoutPanel1.Controls.Add(Me.Label57, 3, 32)
        Me.TableLayoutPanel1.Controls.Add(Me.Label58, 3, 36)
        Me.TableLayoutPanel1.Controls.Add(Me.Label59, 3, 40)
        Me.TableLayoutPanel1.Controls.Add(Me.Label60, 3, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label61, 3, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.Label62, 3, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.Label63, 3, 21)
        Me.TableLayoutPanel1.Controls.Add(Me.Label64, 3, 25)
        Me.TableLayoutPanel1.Controls.Add(Me.Label65, 3, 29)
        Me.TableLayoutPanel1.Controls.Add(Me.Label66, 3, 33)
        Me.TableLayoutPanel1.Controls.Add(Me.Label67, 3, 37)
        Me.TableLayoutPanel1.Controls.Add(Me.Label68, 3, 41)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox60, 4, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox61, 5, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox62, 6, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox63, 7, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox64, 8, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox65, 4, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox66, 5, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox67, 6, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox68, 7, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox69, 8, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox70, 4, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox71, 5, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox72, 6, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox73, 7, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox74, 8, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox75, 4, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox76, 5, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox77, 6, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox78, 7, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox79, 8, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox80, 4, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox81, 5, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox82, 6, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox83, 7, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox84, 8, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox85, 4, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox86, 5, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox87, 6, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox88, 7, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox89, 8, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox90, 4, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox91, 5, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox92, 6, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox93, 7, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox94, 8, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox95, 4, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox96, 5, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox97, 6, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox98, 7, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox99, 8, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox100, 4, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox101, 5, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox102, 6, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox103, 7, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox104, 8, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox105, 4, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox106, 5, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox107, 6, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox108, 7, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox109, 8, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox110, 4, 19)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox111, 5, 19)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox112, 6, 19)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox113, 7, 19)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox114, 8, 19)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox115, 4, 20)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox116, 5, 20)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox117, 6, 20)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox118, 7, 20)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox119, 8, 20)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox120, 4, 21)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox121, 5, 21)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox122, 6, 21)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox123, 7, 21)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox124, 8, 21)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox125, 4, 22)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox126, 5, 22)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox127, 6, 22)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox128, 7, 22)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox129, 8, 22)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox130, 4, 23)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox131, 5, 23)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox132, 6, 23)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox133, 7, 23)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox134, 8, 23)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox135, 4, 24)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox136, 5, 24)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox137, 6, 24)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox138, 7, 24)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox139, 8, 24)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox140, 4, 25)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox141, 5, 25)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox142, 6, 25)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox143, 7, 25)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox144, 8, 25)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox145, 4, 26)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox146, 5, 26)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox147, 6, 26)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox148, 7, 26)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox149, 8, 26)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox150, 4, 27)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox151, 5, 27)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox152, 6, 27)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox153, 7, 27)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox154, 8, 27)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox155, 4, 28)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox156, 5, 28)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox157, 6, 28)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox158, 7, 28)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox159, 8, 28)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox160, 4, 29)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox161, 5, 29)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox162, 6, 29)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox163, 7, 29)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox164, 8, 29)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox165, 4, 30)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox166, 5, 30)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox167, 6, 30)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox168, 7, 30)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox169, 8, 30)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox170, 4, 31)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox171, 5, 31)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox172, 6, 31)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox173, 7, 31)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox174, 8, 31)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox175, 4, 32)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox176, 5, 32)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox177, 6, 32)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox178, 7, 32)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox179, 8, 32)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox180, 4, 33)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox181, 5, 33)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox182, 6, 33)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox183, 7, 33)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox184, 8, 33)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox185, 4, 34)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox186, 5, 34)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox187, 6, 34)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox188, 7, 34)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox189, 8, 34)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox190, 4, 35)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox191, 5, 35)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox192, 6, 35)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox193, 7, 35)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox194, 8, 35)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox195, 4, 36)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox196, 5, 36)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox197, 6, 36)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox198, 7, 36)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox199, 8, 36)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox200, 4, 37)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox201, 5, 37)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox202, 6, 37)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox203, 7, 37)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox204, 8, 37)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox205, 4, 38)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox206, 5, 38)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox207, 6, 38)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox208, 7, 38)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox209, 8, 38)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox210, 4, 39)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox211, 5, 39)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox212, 6, 39)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox213, 7, 39)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox214, 8, 39)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox215, 4, 40)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox216, 5, 40)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox217, 6, 40)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox218, 7, 40)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox219, 8, 40)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox220, 4, 41)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox221, 5, 41)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox222, 6, 41)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox223, 7, 41)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox224, 8, 41)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox59, 2, 38)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 45
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(566, 1103)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Silver
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label34.Location = New System.Drawing.Point(178, 121)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(97, 25)
        Me.Label34.TabIndex = 18
        Me.Label34.Text = "ay,m/s^2"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Silver
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label33.Location = New System.Drawing.Point(178, 95)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(97, 25)
        Me.Label33.TabIndex = 17
        Me.Label33.Text = "φ,(°)"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Silver
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label24.Location = New System.Drawing.Point(178, 69)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(97, 25)
        Me.Label24.TabIndex = 16
        Me.Label24.Text = "r,(°)/s"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Silver
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Location = New System.Drawing.Point(178, 43)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(97, 25)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "Ø,(°)"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label8, 5)
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label8.Location = New System.Drawing.Point(282, 1)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(280, 20)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "测 试 数 据"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label7.Location = New System.Drawing.Point(178, 1)
        Me.Label7.Name = "Label7"
        Me.TableLayoutPanel1.SetRowSpan(Me.Label7, 2)
        Me.Label7.Size = New System.Drawing.Size(97, 41)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "参    数"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label5.Location = New System.Drawing.Point(43, 1)
        Me.Label5.Name = "Label5"
        Me.TableLayoutPanel1.SetRowSpan(Me.Label5, 2)
        Me.Label5.Size = New System.Drawing.Size(65, 41)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "通过时间   （S）"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label4.Location = New System.Drawing.Point(115, 1)
        Me.Label4.Name = "Label4"
        Me.TableLayoutPanel1.SetRowSpan(Me.Label4, 2)
        Me.Label4.Size = New System.Drawing.Size(56, 41)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "蛇形车速 (km/h)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label21.Location = New System.Drawing.Point(4, 1)
        Me.Label21.Name = "Label21"
        Me.TableLayoutPanel1.SetRowSpan(Me.Label21, 2)
        Me.Label21.Size = New System.Drawing.Size(32, 41)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "次 数"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(301, 26)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(11, 12)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "1"
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(357, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(11, 12)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "2"
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(413, 26)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(11, 12)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "3"
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(469, 26)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(11, 12)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "4"
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(519, 26)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 12)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "平均"
        '
        'Label25
        '
        Me.Label25.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label25.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label25, 2)
        Me.Label25.Location = New System.Drawing.Point(4, 1089)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(101, 12)
        Me.Label25.TabIndex = 11
        Me.Label25.Text = "驾驶员主观评价："
        '
        'TextBox1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.TextBox1, 7)
        Me.TextBox1.Location = New System.Drawing.Point(115, 1086)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(447, 21)
        Me.TextBox1.TabIndex = 12
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Silver
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label26.Location = New System.Drawing.Point(4, 43)
        Me.Label26.Name = "Label26"
        Me.TableLayoutPanel1.SetRowSpan(Me.Label26, 4)
        Me.Label26.Size = New System.Drawing.Size(32, 103)
        Me.Label26.TabIndex = 13
        Me.Label26.Text = "1"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label27.Location = New System.Drawing.Point(4, 147)
        Me.Label27.Name = "Label27"
        Me.TableLayoutPanel1.SetRowSpan(Me.Label27, 4)
        Me.Label27.Size = New System.Drawing.Size(32, 103)
        Me.Label27.TabIndex = 13
        Me.Label27.Text = "2"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Silver
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label28.Location = New System.Drawing.Point(4, 251)
        Me.Label28.Name = "Label28"
        Me.TableLayoutPanel1.SetRowSpan(Me.Label28, 4)
        Me.Label28.Size = New System.Drawing.Size(32, 103)
        Me.Label28.TabIndex = 13
        Me.Label28.Text = "3"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.SystemColors.Control
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label29.Location = New System.Drawing.Point(4, 355)
        Me.Label29.Name = "Label29"
        Me.TableLayoutPanel1.SetRowSpan(Me.Label29, 4)
        Me.Label29.Size = New System.Drawing.Size(32, 103)
        Me.Label29.TabIndex = 13
        Me.Label29.Text = "4"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Silver
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label30.Location = New System.Drawing.Point(4, 459)
        Me.Label30.Name = "Label30"
        Me.TableLayoutPanel1.SetRowSpan(Me.Label30, 4)
        Me.Label30.Size = New System.Drawing.Size(32, 103)
        Me.Label30.TabIndex = 13
        Me.Label30.Text = "5"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label31.Location = New System.Drawing.Point(4, 563)
        Me.Label31.Name = "Label31"
        Me.TableLayoutPanel1.SetRowSpan(Me.Label31, 4)
        Me.Label31.Size = New System.Drawing.Size(32, 103)
        Me.Label31.TabIndex = 13
        Me.Label31.Text = "6"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.Location = New System.Drawing.Point(4, 771)
        Me.Label14.Name = "Label14"
        Me.TableLayoutPanel1.SetRowSpan(Me.Label14, 4)
        Me.Label14.Size = New System.Drawing.Size(32, 103)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "8"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Silver
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label32.Location = New System.Drawing.Point(4, 875)
        Me.Label32.Name = "Label32"
        Me.TableLayoutPanel1.SetRowSpan(Me.Label32, 4)
        Me.Label32.Size = New System.Drawing.Size(32, 103)
        Me.Label32.TabIndex = 13
        Me.Label32.Text = "9"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Silver
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Location = New System.Drawing.Point(4, 667)
        Me.Label15.Name = "Label15"
        Me.TableLayoutPanel1.SetRowSpan(Me.Label15, 4)
        Me.Label15.Size = New System.Drawing.Size(32, 103)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "7"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Location = New System.Drawing.Point(4, 989)
        Me.Label16.Name = "Label16"
        Me.TableLayoutPanel1.SetRowSpan(Me.Label16, 4)
        Me.Label16.Size = New System.Drawing.Size(32, 83)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "10"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(282, 46)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(45, 21)
        Me.TextBox5.TabIndex = 19
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(338, 46)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(45, 21)
        Me.TextBox6.TabIndex = 19
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(394, 46)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(45, 21)
        Me.TextBox7.TabIndex = 19
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(450, 46)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(45, 21)
        Me.TextBox8.TabIndex = 19
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(506, 46)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(45, 21)
        Me.TextBox9.TabIndex = 19
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(338, 72)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(45, 21)
        Me.TextBox11.TabIndex = 19
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(394, 72)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(45, 21)
        Me.TextBox12.TabIndex = 19
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(282, 72)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(45, 21)
        Me.TextBox10.TabIndex = 19
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(450, 72)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(45, 21)
        Me.TextBox13.TabIndex = 19
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(506, 72)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(45, 21)
        Me.TextBox14.TabIndex = 19
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(282, 98)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(45, 21)
        Me.TextBox15.TabIndex = 19
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(338, 98)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(45, 21)
        Me.TextBox16.TabIndex = 19
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(394, 98)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(45, 21)
        Me.TextBox17.TabIndex = 19
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(450, 98)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(45, 21)
        Me.TextBox18.TabIndex = 19
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(506, 98)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(45, 21)
        Me.TextBox19.TabIndex = 19
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(282, 124)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(45, 21)
        Me.TextBox20.TabIndex = 19
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(338, 124)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(45, 21)
        Me.TextBox21.TabIndex = 19
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(394, 124)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(45, 21)
        Me.TextBox22.TabIndex = 19
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(450, 124)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(45, 21)
        Me.TextBox23.TabIndex = 19
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(506, 124)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(45, 21)
        Me.TextBox24.TabIndex = 19
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(282, 150)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(45, 21)
        Me.TextBox25.TabIndex = 19
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(338, 150)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(45, 21)
        Me.TextBox26.TabIndex = 19
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(394, 150)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(45, 21)
        Me.TextBox27.TabIndex = 19
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(450, 150)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(45, 21)
        Me.TextBox28.TabIndex = 19
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(506, 150)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(45, 21)
        Me.TextBox29.TabIndex = 19
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(282, 176)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(45, 21)
        Me.TextBox30.TabIndex = 19
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(338, 176)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(45, 21)
        Me.TextBox31.TabIndex = 19
        '
        'TextBox32
        '
        Me.TextBox32.Location = New System.Drawing.Point(394, 176)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(45, 21)
        Me.TextBox32.TabIndex = 19
        '
        'TextBox33
        '
        Me.TextBox33.Location = New System.Drawing.Point(450, 176)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(45, 21)
        Me.TextBox33.TabIndex = 19
        '
        'TextBox34
        '
        Me.TextBox34.Location = New System.Drawing.Point(506, 176)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(45, 21)
        Me.TextBox34.TabIndex = 19
        '
        'TextBox35
        '
        Me.TextBox35.Location = New System.Drawing.Point(282, 202)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(45, 21)
        Me.TextBox35.TabIndex = 19
        '
        'TextBox36
        '
        Me.TextBox36.Location = New System.Drawing.Point(338, 202)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(45, 21)
        Me.TextBox36.TabIndex = 19
        '
        'TextBox37
        '
        Me.TextBox37.Location = New System.Drawing.Point(394, 202)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(45, 21)
        Me.TextBox37.TabIndex = 19
        '
        'TextBox38
        '
        Me.TextBox38.Location = New System.Drawing.Point(450, 202)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(45, 21)
        Me.TextBox38.TabIndex = 19
        '
        'TextBox39
        '
        Me.TextBox39.Location = New System.Drawing.Point(506, 202)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(45, 21)
        Me.TextBox39.TabIndex = 19
        '
        'TextBox40
        '
        Me.TextBox40.Location = New System.Drawing.Point(43, 46)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(65, 21)
        Me.TextBox40.TabIndex = 19
        '
        'TextBox41
        '
        Me.TextBox41.Location = New System.Drawing.Point(115, 46)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(56, 21)
        Me.TextBox41.TabIndex = 19
        '
        'TextBox42
        '
        Me.TextBox42.Location = New System.Drawing.Point(43, 150)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(65, 21)
        Me.TextBox42.TabIndex = 19
        '
        'TextBox43
        '
        Me.TextBox43.Location = New System.Drawing.Point(115, 150)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(56, 21)
        Me.TextBox43.TabIndex = 19
        '
        'TextBox44
        '
        Me.TextBox44.Location = New System.Drawing.Point(43, 254)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(65, 21)
        Me.TextBox44.TabIndex = 19
        '
        'TextBox45
        '
        Me.TextBox45.Location = New System.Drawing.Point(115, 254)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(56, 21)
        Me.TextBox45.TabIndex = 19
        '
        'TextBox46
        '
        Me.TextBox46.Location = New System.Drawing.Point(43, 358)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(56, 21)
        Me.TextBox46.TabIndex = 19
        '
        'TextBox47
        '
        Me.TextBox47.Location = New System.Drawing.Point(115, 358)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(56, 21)
        Me.TextBox47.TabIndex = 19
        '
        'TextBox48
        '
        Me.TextBox48.Location = New System.Drawing.Point(43, 462)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(56, 21)
        Me.TextBox48.TabIndex = 19
        '
        'TextBox49
        '
        Me.TextBox49.Location = New System.Drawing.Point(115, 462)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(56, 21)
        Me.TextBox49.TabIndex = 19
        '
        'TextBox50
        '
        Me.TextBox50.Location = New System.Drawing.Point(43, 566)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(56, 21)
        Me.TextBox50.TabIndex = 19
        '
        'TextBox51
        '
        Me.TextBox51.Location = New System.Drawing.Point(115, 566)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(56, 21)
        Me.TextBox51.TabIndex = 19
        '
        'TextBox52
        '
        Me.TextBox52.Location = New System.Drawing.Point(43, 670)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Size = New System.Drawing.Size(56, 21)
        Me.TextBox52.TabIndex = 19
        '
        'TextBox53
        '
        Me.TextBox53.Location = New System.Drawing.Point(115, 670)
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.Size = New System.Drawing.Size(56, 21)
        Me.TextBox53.TabIndex = 19
        '
        'TextBox54
        '
        Me.TextBox54.Location = New System.Drawing.Point(43, 774)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Size = New System.Drawing.Size(56, 21)
        Me.TextBox54.TabIndex = 19
        '
        'TextBox55
        '
        Me.TextBox55.Location = New System.Drawing.Point(115, 774)
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New System.Drawing.Size(56, 21)
        Me.TextBox55.TabIndex = 19
        '
        'TextBox56
        '
        Me.TextBox56.Location = New System.Drawing.Point(43, 878)
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.Size = New System.Drawing.Size(56, 21)
        Me.TextBox56.TabIndex = 19
        '
        'TextBox57
        '
        Me.TextBox57.Location = New System.Drawing.Point(115, 878)
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.Size = New System.Drawing.Size(56, 21)
        Me.TextBox57.TabIndex = 19
        '
        'TextBox58
        '
        Me.TextBox58.Location = New System.Drawing.Point(43, 982)
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.Size = New System.Drawing.Size(56, 21)
        Me.TextBox58.TabIndex = 19
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Silver
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.Location = New System.Drawing.Point(178, 147)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(97, 25)
        Me.Label17.TabIndex = 15
        Me.Label17.Text = "Ø,(°)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Silver
        Me.Label18.Location = New System.Drawing.Point(178, 251)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(97, 25)
        Me.Label18.TabIndex = 15
        Me.Label18.Text = "Ø,(°)"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Silver
        Me.Label35.Location = New System.Drawing.Point(178, 355)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(97, 25)
        Me.Label35.TabIndex = 15
        Me.Label35.Text = "Ø,(°)"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Silver
        Me.Label36.Location = New System.Drawing.Point(178, 459)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(97, 25)
        Me.Label36.TabIndex = 15
        Me.Label36.Text = "Ø,(°)"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Silver
        Me.Label37.Location = New System.Drawing.Point(178, 563)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(97, 25)
        Me.Label37.TabIndex = 15
        Me.Label37.Text = "Ø,(°)"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Silver
        Me.Label38.Location = New System.Drawing.Point(178, 667)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(97, 25)
        Me.Label38.TabIndex = 15
        Me.Label38.Text = "Ø,(°)"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Silver
        Me.Label39.Location = New System.Drawing.Point(178, 771)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(97, 25)
        Me.Label39.TabIndex = 15
        Me.Label39.Text = "Ø,(°)"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Silver
        Me.Label40.Location = New System.Drawing.Point(178, 875)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(97, 25)
        Me.Label40.TabIndex = 15
        Me.Label40.Text = "Ø,(°)"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Silver
        Me.Label41.Location = New System.Drawing.Point(178, 979)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(97, 25)
        Me.Label41.TabIndex = 15
        Me.Label41.Text = "Ø,(°)"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Silver
        Me.Label42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label42.Location = New System.Drawing.Point(178, 173)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(97, 25)
        Me.Label42.TabIndex = 16
        Me.Label42.Text = "r,(°)/s"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Silver
        Me.Label43.Location = New System.Drawing.Point(178, 277)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(97, 25)
        Me.Label43.TabIndex = 16
        Me.Label43.Text = "r,(°)/s"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Silver
        Me.Label44.Location = New System.Drawing.Point(178, 381)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(97, 25)
        Me.Label44.TabIndex = 16
        Me.Label44.Text = "r,(°)/s"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Silver
        Me.Label45.Location = New System.Drawing.Point(178, 485)
        Me.Label45.Name = "Label45"

    End Sub


End Class
