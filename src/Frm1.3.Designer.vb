Partial Class Frm1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'Label45
        '
        Me.Label45.Size = New System.Drawing.Size(97, 25)
        Me.Label45.TabIndex = 16
        Me.Label45.Text = "r,(°)/s"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Silver
        Me.Label46.Location = New System.Drawing.Point(178, 589)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(97, 25)
        Me.Label46.TabIndex = 16
        Me.Label46.Text = "r,(°)/s"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.Silver
        Me.Label47.Location = New System.Drawing.Point(178, 693)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(97, 25)
        Me.Label47.TabIndex = 16
        Me.Label47.Text = "r,(°)/s"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Silver
        Me.Label48.Location = New System.Drawing.Point(178, 797)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(97, 25)
        Me.Label48.TabIndex = 16
        Me.Label48.Text = "r,(°)/s"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Silver
        Me.Label49.Location = New System.Drawing.Point(178, 901)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(97, 25)
        Me.Label49.TabIndex = 16
        Me.Label49.Text = "r,(°)/s"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.Silver
        Me.Label50.Location = New System.Drawing.Point(178, 1005)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(97, 25)
        Me.Label50.TabIndex = 16
        Me.Label50.Text = "r,(°)/s"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.Silver
        Me.Label51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label51.Location = New System.Drawing.Point(178, 199)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(97, 25)
        Me.Label51.TabIndex = 17
        Me.Label51.Text = "φ,(°)"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.Silver
        Me.Label52.Location = New System.Drawing.Point(178, 303)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(97, 25)
        Me.Label52.TabIndex = 17
        Me.Label52.Text = "φ,(°)"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.Silver
        Me.Label53.Location = New System.Drawing.Point(178, 407)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(97, 25)
        Me.Label53.TabIndex = 17
        Me.Label53.Text = "φ,(°)"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.Silver
        Me.Label54.Location = New System.Drawing.Point(178, 511)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(97, 25)
        Me.Label54.TabIndex = 17
        Me.Label54.Text = "φ,(°)"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.Silver
        Me.Label55.Location = New System.Drawing.Point(178, 615)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(97, 25)
        Me.Label55.TabIndex = 17
        Me.Label55.Text = "φ,(°)"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Silver
        Me.Label56.Location = New System.Drawing.Point(178, 719)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(97, 25)
        Me.Label56.TabIndex = 17
        Me.Label56.Text = "φ,(°)"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.Silver
        Me.Label57.Location = New System.Drawing.Point(178, 823)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(97, 25)
        Me.Label57.TabIndex = 17
        Me.Label57.Text = "φ,(°)"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.Silver
        Me.Label58.Location = New System.Drawing.Point(178, 927)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(97, 25)
        Me.Label58.TabIndex = 17
        Me.Label58.Text = "φ,(°)"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Silver
        Me.Label59.Location = New System.Drawing.Point(178, 1031)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(97, 25)
        Me.Label59.TabIndex = 17
        Me.Label59.Text = "φ,(°)"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.Silver
        Me.Label60.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label60.Location = New System.Drawing.Point(178, 225)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(97, 25)
        Me.Label60.TabIndex = 18
        Me.Label60.Text = "ay,m/s^2"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.Silver
        Me.Label61.Location = New System.Drawing.Point(178, 329)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(97, 25)
        Me.Label61.TabIndex = 18
        Me.Label61.Text = "ay,m/s^2"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Silver
        Me.Label62.Location = New System.Drawing.Point(178, 433)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(97, 25)
        Me.Label62.TabIndex = 18
        Me.Label62.Text = "ay,m/s^2"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.Silver
        Me.Label63.Location = New System.Drawing.Point(178, 537)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(97, 25)
        Me.Label63.TabIndex = 18
        Me.Label63.Text = "ay,m/s^2"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.Silver
        Me.Label64.Location = New System.Drawing.Point(178, 641)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(97, 25)
        Me.Label64.TabIndex = 18
        Me.Label64.Text = "ay,m/s^2"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.Silver
        Me.Label65.Location = New System.Drawing.Point(178, 745)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(97, 25)
        Me.Label65.TabIndex = 18
        Me.Label65.Text = "ay,m/s^2"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.Silver
        Me.Label66.Location = New System.Drawing.Point(178, 849)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(97, 25)
        Me.Label66.TabIndex = 18
        Me.Label66.Text = "ay,m/s^2"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.Silver
        Me.Label67.Location = New System.Drawing.Point(178, 953)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(97, 25)
        Me.Label67.TabIndex = 18
        Me.Label67.Text = "ay,m/s^2"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.Silver
        Me.Label68.Location = New System.Drawing.Point(178, 1057)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(97, 25)
        Me.Label68.TabIndex = 18
        Me.Label68.Text = "ay,m/s^2"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox60
        '
        Me.TextBox60.Location = New System.Drawing.Point(282, 228)
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.Size = New System.Drawing.Size(45, 21)
        Me.TextBox60.TabIndex = 19
        '
        'TextBox61
        '
        Me.TextBox61.Location = New System.Drawing.Point(338, 228)
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.Size = New System.Drawing.Size(45, 21)
        Me.TextBox61.TabIndex = 19
        '
        'TextBox62
        '
        Me.TextBox62.Location = New System.Drawing.Point(394, 228)
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.Size = New System.Drawing.Size(45, 21)
        Me.TextBox62.TabIndex = 19
        '
        'TextBox63
        '
        Me.TextBox63.Location = New System.Drawing.Point(450, 228)
        Me.TextBox63.Name = "TextBox63"
        Me.TextBox63.Size = New System.Drawing.Size(45, 21)
        Me.TextBox63.TabIndex = 19
        '
        'TextBox64
        '
        Me.TextBox64.Location = New System.Drawing.Point(506, 228)
        Me.TextBox64.Name = "TextBox64"
        Me.TextBox64.Size = New System.Drawing.Size(45, 21)
        Me.TextBox64.TabIndex = 19
        '
        'TextBox65
        '
        Me.TextBox65.Location = New System.Drawing.Point(282, 254)
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.Size = New System.Drawing.Size(45, 21)
        Me.TextBox65.TabIndex = 19
        '
        'TextBox66
        '
        Me.TextBox66.Location = New System.Drawing.Point(338, 254)
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.Size = New System.Drawing.Size(45, 21)
        Me.TextBox66.TabIndex = 19
        '
        'TextBox67
        '
        Me.TextBox67.Location = New System.Drawing.Point(394, 254)
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.Size = New System.Drawing.Size(45, 21)
        Me.TextBox67.TabIndex = 19
        '
        'TextBox68
        '
        Me.TextBox68.Location = New System.Drawing.Point(450, 254)
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.Size = New System.Drawing.Size(45, 21)
        Me.TextBox68.TabIndex = 19
        '
        'TextBox69
        '
        Me.TextBox69.Location = New System.Drawing.Point(506, 254)
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.Size = New System.Drawing.Size(45, 21)
        Me.TextBox69.TabIndex = 19
        '
        'TextBox70
        '
        Me.TextBox70.Location = New System.Drawing.Point(282, 280)
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.Size = New System.Drawing.Size(45, 21)
        Me.TextBox70.TabIndex = 19
        '
        'TextBox71
        '
        Me.TextBox71.Location = New System.Drawing.Point(338, 280)
        Me.TextBox71.Name = "TextBox71"
        Me.TextBox71.Size = New System.Drawing.Size(45, 21)
        Me.TextBox71.TabIndex = 19
        '
        'TextBox72
        '
        Me.TextBox72.Location = New System.Drawing.Point(394, 280)
        Me.TextBox72.Name = "TextBox72"
        Me.TextBox72.Size = New System.Drawing.Size(45, 21)
        Me.TextBox72.TabIndex = 19
        '
        'TextBox73
        '
        Me.TextBox73.Location = New System.Drawing.Point(450, 280)
        Me.TextBox73.Name = "TextBox73"
        Me.TextBox73.Size = New System.Drawing.Size(45, 21)
        Me.TextBox73.TabIndex = 19
        '
        'TextBox74
        '
        Me.TextBox74.Location = New System.Drawing.Point(506, 280)
        Me.TextBox74.Name = "TextBox74"
        Me.TextBox74.Size = New System.Drawing.Size(45, 21)
        Me.TextBox74.TabIndex = 19
        '
        'TextBox75
        '
        Me.TextBox75.Location = New System.Drawing.Point(282, 306)
        Me.TextBox75.Name = "TextBox75"
        Me.TextBox75.Size = New System.Drawing.Size(45, 21)
        Me.TextBox75.TabIndex = 19
        '
        'TextBox76
        '
        Me.TextBox76.Location = New System.Drawing.Point(338, 306)
        Me.TextBox76.Name = "TextBox76"
        Me.TextBox76.Size = New System.Drawing.Size(45, 21)
        Me.TextBox76.TabIndex = 19
        '
        'TextBox77
        '
        Me.TextBox77.Location = New System.Drawing.Point(394, 306)
        Me.TextBox77.Name = "TextBox77"
        Me.TextBox77.Size = New System.Drawing.Size(45, 21)
        Me.TextBox77.TabIndex = 19
        '
        'TextBox78
        '
        Me.TextBox78.Location = New System.Drawing.Point(450, 306)
        Me.TextBox78.Name = "TextBox78"
        Me.TextBox78.Size = New System.Drawing.Size(45, 21)
        Me.TextBox78.TabIndex = 19
        '
        'TextBox79
        '
        Me.TextBox79.Location = New System.Drawing.Point(506, 306)
        Me.TextBox79.Name = "TextBox79"
        Me.TextBox79.Size = New System.Drawing.Size(45, 21)
        Me.TextBox79.TabIndex = 19
        '
        'TextBox80
        '
        Me.TextBox80.Location = New System.Drawing.Point(282, 332)
        Me.TextBox80.Name = "TextBox80"
        Me.TextBox80.Size = New System.Drawing.Size(45, 21)
        Me.TextBox80.TabIndex = 19
        '
        'TextBox81
        '
        Me.TextBox81.Location = New System.Drawing.Point(338, 332)
        Me.TextBox81.Name = "TextBox81"
        Me.TextBox81.Size = New System.Drawing.Size(45, 21)
        Me.TextBox81.TabIndex = 19
        '
        'TextBox82
        '
        Me.TextBox82.Location = New System.Drawing.Point(394, 332)
        Me.TextBox82.Name = "TextBox82"
        Me.TextBox82.Size = New System.Drawing.Size(45, 21)
        Me.TextBox82.TabIndex = 19
        '
        'TextBox83
        '
        Me.TextBox83.Location = New System.Drawing.Point(450, 332)
        Me.TextBox83.Name = "TextBox83"
        Me.TextBox83.Size = New System.Drawing.Size(45, 21)
        Me.TextBox83.TabIndex = 19
        '
        'TextBox84
        '
        Me.TextBox84.Location = New System.Drawing.Point(506, 332)
        Me.TextBox84.Name = "TextBox84"
        Me.TextBox84.Size = New System.Drawing.Size(45, 21)
        Me.TextBox84.TabIndex = 19
        '
        'TextBox85
        '
        Me.TextBox85.Location = New System.Drawing.Point(282, 358)
        Me.TextBox85.Name = "TextBox85"
        Me.TextBox85.Size = New System.Drawing.Size(45, 21)
        Me.TextBox85.TabIndex = 19
        '
        'TextBox86
        '
        Me.TextBox86.Location = New System.Drawing.Point(338, 358)
        Me.TextBox86.Name = "TextBox86"
        Me.TextBox86.Size = New System.Drawing.Size(45, 21)
        Me.TextBox86.TabIndex = 19
        '
        'TextBox87
        '
        Me.TextBox87.Location = New System.Drawing.Point(394, 358)
        Me.TextBox87.Name = "TextBox87"
        Me.TextBox87.Size = New System.Drawing.Size(45, 21)
        Me.TextBox87.TabIndex = 19
        '
        'TextBox88
        '
        Me.TextBox88.Location = New System.Drawing.Point(450, 358)
        Me.TextBox88.Name = "TextBox88"
        Me.TextBox88.Size = New System.Drawing.Size(45, 21)
        Me.TextBox88.TabIndex = 19
        '
        'TextBox89
        '
        Me.TextBox89.Location = New System.Drawing.Point(506, 358)
        Me.TextBox89.Name = "TextBox89"
        Me.TextBox89.Size = New System.Drawing.Size(45, 21)
        Me.TextBox89.TabIndex = 19
        '
        'TextBox90
        '
        Me.TextBox90.Location = New System.Drawing.Point(282, 384)
        Me.TextBox90.Name = "TextBox90"
        Me.TextBox90.Size = New System.Drawing.Size(45, 21)
        Me.TextBox90.TabIndex = 19
        '
        'TextBox91
        '
        Me.TextBox91.Location = New System.Drawing.Point(338, 384)
        Me.TextBox91.Name = "TextBox91"
        Me.TextBox91.Size = New System.Drawing.Size(45, 21)
        Me.TextBox91.TabIndex = 19
        '
        'TextBox92
        '
        Me.TextBox92.Location = New System.Drawing.Point(394, 384)
        Me.TextBox92.Name = "TextBox92"
        Me.TextBox92.Size = New System.Drawing.Size(45, 21)
        Me.TextBox92.TabIndex = 19
        '
        'TextBox93
        '
        Me.TextBox93.Location = New System.Drawing.Point(450, 384)
        Me.TextBox93.Name = "TextBox93"
        Me.TextBox93.Size = New System.Drawing.Size(45, 21)
        Me.TextBox93.TabIndex = 19
        '
        'TextBox94
        '
        Me.TextBox94.Location = New System.Drawing.Point(506, 384)
        Me.TextBox94.Name = "TextBox94"
        Me.TextBox94.Size = New System.Drawing.Size(45, 21)
        Me.TextBox94.TabIndex = 19
        '
        'TextBox95
        '
        Me.TextBox95.Location = New System.Drawing.Point(282, 410)
        Me.TextBox95.Name = "TextBox95"
        Me.TextBox95.Size = New System.Drawing.Size(45, 21)
        Me.TextBox95.TabIndex = 19
        '
        'TextBox96
        '
        Me.TextBox96.Location = New System.Drawing.Point(338, 410)
        Me.TextBox96.Name = "TextBox96"
        Me.TextBox96.Size = New System.Drawing.Size(45, 21)
        Me.TextBox96.TabIndex = 19
        '
        'TextBox97
        '
        Me.TextBox97.Location = New System.Drawing.Point(394, 410)
        Me.TextBox97.Name = "TextBox97"
        Me.TextBox97.Size = New System.Drawing.Size(45, 21)
        Me.TextBox97.TabIndex = 19
        '
        'TextBox98
        '
        Me.TextBox98.Location = New System.Drawing.Point(450, 410)
        Me.TextBox98.Name = "TextBox98"
        Me.TextBox98.Size = New System.Drawing.Size(45, 21)
        Me.TextBox98.TabIndex = 19
        '
        'TextBox99
        '
        Me.TextBox99.Location = New System.Drawing.Point(506, 410)
        Me.TextBox99.Name = "TextBox99"
        Me.TextBox99.Size = New System.Drawing.Size(45, 21)
        Me.TextBox99.TabIndex = 19
        '
        'TextBox100
        '
        Me.TextBox100.Location = New System.Drawing.Point(282, 436)
        Me.TextBox100.Name = "TextBox100"
        Me.TextBox100.Size = New System.Drawing.Size(45, 21)
        Me.TextBox100.TabIndex = 19
        '
        'TextBox101
        '
        Me.TextBox101.Location = New System.Drawing.Point(338, 436)
        Me.TextBox101.Name = "TextBox101"
        Me.TextBox101.Size = New System.Drawing.Size(45, 21)
        Me.TextBox101.TabIndex = 19
        '
        'TextBox102
        '
        Me.TextBox102.Location = New System.Drawing.Point(394, 436)
        Me.TextBox102.Name = "TextBox102"
        Me.TextBox102.Size = New System.Drawing.Size(45, 21)
        Me.TextBox102.TabIndex = 19
        '
        'TextBox103
        '
        Me.TextBox103.Location = New System.Drawing.Point(450, 436)
        Me.TextBox103.Name = "TextBox103"
        Me.TextBox103.Size = New System.Drawing.Size(45, 21)
        Me.TextBox103.TabIndex = 19
        '
        'TextBox104
        '
        Me.TextBox104.Location = New System.Drawing.Point(506, 436)
        Me.TextBox104.Name = "TextBox104"
        Me.TextBox104.Size = New System.Drawing.Size(45, 21)
        Me.TextBox104.TabIndex = 19
        '
        'TextBox105
        '
        Me.TextBox105.Location = New System.Drawing.Point(282, 462)
        Me.TextBox105.Name = "TextBox105"
        Me.TextBox105.Size = New System.Drawing.Size(45, 21)
        Me.TextBox105.TabIndex = 19
        '
        'TextBox106
        '
        Me.TextBox106.Location = New System.Drawing.Point(338, 462)
        Me.TextBox106.Name = "TextBox106"
        Me.TextBox106.Size = New System.Drawing.Size(45, 21)
        Me.TextBox106.TabIndex = 19
        '
        'TextBox107
        '
        Me.TextBox107.Location = New System.Drawing.Point(394, 462)
        Me.TextBox107.Name = "TextBox107"
        Me.TextBox107.Size = New System.Drawing.Size(45, 21)
        Me.TextBox107.TabIndex = 19
        '
        'TextBox108
        '
        Me.TextBox108.Location = New System.Drawing.Point(450, 462)
        Me.TextBox108.Name = "TextBox108"
        Me.TextBox108.Size = New System.Drawing.Size(45, 21)
        Me.TextBox108.TabIndex = 19
        '
        'TextBox109
        '
        Me.TextBox109.Location = New System.Drawing.Point(506, 462)
        Me.TextBox109.Name = "TextBox109"
        Me.TextBox109.Size = New System.Drawing.Size(45, 21)
        Me.TextBox109.TabIndex = 19
        '
        'TextBox110
        '
        Me.TextBox110.Location = New System.Drawing.Point(282, 488)
        Me.TextBox110.Name = "TextBox110"
        Me.TextBox110.Size = New System.Drawing.Size(45, 21)
        Me.TextBox110.TabIndex = 19
        '
        'TextBox111
        '
        Me.TextBox111.Location = New System.Drawing.Point(338, 488)
        Me.TextBox111.Name = "TextBox111"
        Me.TextBox111.Size = New System.Drawing.Size(45, 21)
        Me.TextBox111.TabIndex = 19
        '
        'TextBox112
        '
        Me.TextBox112.Location = New System.Drawing.Point(394, 488)
        Me.TextBox112.Name = "TextBox112"
        Me.TextBox112.Size = New System.Drawing.Size(45, 21)
        Me.TextBox112.TabIndex = 19
        '
        'TextBox113
        '
        Me.TextBox113.Location = New System.Drawing.Point(450, 488)
        Me.TextBox113.Name = "TextBox113"
        Me.TextBox113.Size = New System.Drawing.Size(45, 21)
        Me.TextBox113.TabIndex = 19
        '
        'TextBox114
        '
        Me.TextBox114.Location = New System.Drawing.Point(506, 488)
        Me.TextBox114.Name = "TextBox114"
        Me.TextBox114.Size = New System.Drawing.Size(45, 21)
        Me.TextBox114.TabIndex = 19
        '
        'TextBox115
        '
        Me.TextBox115.Location = New System.Drawing.Point(282, 514)
        Me.TextBox115.Name = "TextBox115"
        Me.TextBox115.Size = New System.Drawing.Size(45, 21)
        Me.TextBox115.TabIndex = 19
        '
        'TextBox116
        '
        Me.TextBox116.Location = New System.Drawing.Point(338, 514)
        Me.TextBox116.Name = "TextBox116"
        Me.TextBox116.Size = New System.Drawing.Size(45, 21)
        Me.TextBox116.TabIndex = 19
        '
        'TextBox117
        '
        Me.TextBox117.Location = New System.Drawing.Point(394, 514)
        Me.TextBox117.Name = "TextBox117"
        Me.TextBox117.Size = New System.Drawing.Size(45, 21)
        Me.TextBox117.TabIndex = 19
        '
        'TextBox118
        '
        Me.TextBox118.Location = New System.Drawing.Point(450, 514)
        Me.TextBox118.Name = "TextBox118"
        Me.TextBox118.Size = New System.Drawing.Size(45, 21)
        Me.TextBox118.TabIndex = 19
        '
        'TextBox119
        '
        Me.TextBox119.Location = New System.Drawing.Point(506, 514)
        Me.TextBox119.Name = "TextBox119"
        Me.TextBox119.Size = New System.Drawing.Size(45, 21)
        Me.TextBox119.TabIndex = 19
        '
        'TextBox120
        '
        Me.TextBox120.Location = New System.Drawing.Point(282, 540)
        Me.TextBox120.Name = "TextBox120"
        Me.TextBox120.Size = New System.Drawing.Size(45, 21)
        Me.TextBox120.TabIndex = 19
        '
        'TextBox121
        '
        Me.TextBox121.Location = New System.Drawing.Point(338, 540)
        Me.TextBox121.Name = "TextBox121"
        Me.TextBox121.Size = New System.Drawing.Size(45, 21)
        Me.TextBox121.TabIndex = 19
        '
        'TextBox122
        '
        Me.TextBox122.Location = New System.Drawing.Point(394, 540)
        Me.TextBox122.Name = "TextBox122"
        Me.TextBox122.Size = New System.Drawing.Size(45, 21)
        Me.TextBox122.TabIndex = 19
        '
        'TextBox123
        '
        Me.TextBox123.Location = New System.Drawing.Point(450, 540)
        Me.TextBox123.Name = "TextBox123"
        Me.TextBox123.Size = New System.Drawing.Size(45, 21)
        Me.TextBox123.TabIndex = 19
        '
        'TextBox124
        '
        Me.TextBox124.Location = New System.Drawing.Point(506, 540)
        Me.TextBox124.Name = "TextBox124"
        Me.TextBox124.Size = New System.Drawing.Size(45, 21)
        Me.TextBox124.TabIndex = 19
        '
        'TextBox125
        '
        Me.TextBox125.Location = New System.Drawing.Point(282, 566)
        Me.TextBox125.Name = "TextBox125"
        Me.TextBox125.Size = New System.Drawing.Size(45, 21)
        Me.TextBox125.TabIndex = 19
        '
        'TextBox126
        '
        Me.TextBox126.Location = New System.Drawing.Point(338, 566)
        Me.TextBox126.Name = "TextBox126"
        Me.TextBox126.Size = New System.Drawing.Size(45, 21)
        Me.TextBox126.TabIndex = 19
        '
        'TextBox127
        '
        Me.TextBox127.Location = New System.Drawing.Point(394, 566)
        Me.TextBox127.Name = "TextBox127"
        Me.TextBox127.Size = New System.Drawing.Size(45, 21)
        Me.TextBox127.TabIndex = 19
        '
        'TextBox128
        '
        Me.TextBox128.Location = New System.Drawing.Point(450, 566)
        Me.TextBox128.Name = "TextBox128"
        Me.TextBox128.Size = New System.Drawing.Size(45, 21)
        Me.TextBox128.TabIndex = 19
        '
        'TextBox129
        '
        Me.TextBox129.Location = New System.Drawing.Point(506, 566)
        Me.TextBox129.Name = "TextBox129"
        Me.TextBox129.Size = New System.Drawing.Size(45, 21)
        Me.TextBox129.TabIndex = 19
        '
        'TextBox130
        '
        Me.TextBox130.Location = New System.Drawing.Point(282, 592)
        Me.TextBox130.Name = "TextBox130"
        Me.TextBox130.Size = New System.Drawing.Size(45, 21)
        Me.TextBox130.TabIndex = 19
        '
        'TextBox131
        '
        Me.TextBox131.Location = New System.Drawing.Point(338, 592)
        Me.TextBox131.Name = "TextBox131"
        Me.TextBox131.Size = New System.Drawing.Size(45, 21)
        Me.TextBox131.TabIndex = 19
        '
        'TextBox132
        '
        Me.TextBox132.Location = New System.Drawing.Point(394, 592)
        Me.TextBox132.Name = "TextBox132"
        Me.TextBox132.Size = New System.Drawing.Size(45, 21)
        Me.TextBox132.TabIndex = 19
        '
        'TextBox133
        '
        Me.TextBox133.Location = New System.Drawing.Point(450, 592)
        Me.TextBox133.Name = "TextBox133"
        Me.TextBox133.Size = New System.Drawing.Size(45, 21)
        Me.TextBox133.TabIndex = 19
        '
        'TextBox134
        '
        Me.TextBox134.Location = New System.Drawing.Point(506, 592)
        Me.TextBox134.Name = "TextBox134"
        Me.TextBox134.Size = New System.Drawing.Size(45, 21)
        Me.TextBox134.TabIndex = 19
        '
        'TextBox135
        '
        Me.TextBox135.Location = New System.Drawing.Point(282, 618)
        Me.TextBox135.Name = "TextBox135"
        Me.TextBox135.Size = New System.Drawing.Size(45, 21)
        Me.TextBox135.TabIndex = 19
        '
        'TextBox136
        '
        Me.TextBox136.Location = New System.Drawing.Point(338, 618)
        Me.TextBox136.Name = "TextBox136"
        Me.TextBox136.Size = New System.Drawing.Size(45, 21)
        Me.TextBox136.TabIndex = 19
        '
        'TextBox137
        '
        Me.TextBox137.Location = New System.Drawing.Point(394, 618)
        Me.TextBox137.Name = "TextBox137"
        Me.TextBox137.Size = New System.Drawing.Size(45, 21)
        Me.TextBox137.TabIndex = 19
        '
        'TextBox138
        '
        Me.TextBox138.Location = New System.Drawing.Point(450, 618)
        Me.TextBox138.Name = "TextBox138"
        Me.TextBox138.Size = New System.Drawing.Size(45, 21)
        Me.TextBox138.TabIndex = 19
        '
        'TextBox139
        '
        Me.TextBox139.Location = New System.Drawing.Point(506, 618)
        Me.TextBox139.Name = "TextBox139"
        Me.TextBox139.Size = New System.Drawing.Size(45, 21)
        Me.TextBox139.TabIndex = 19
        '
        'TextBox140
        '
        Me.TextBox140.Location = New System.Drawing.Point(282, 644)
        Me.TextBox140.Name = "TextBox140"
        Me.TextBox140.Size = New System.Drawing.Size(45, 21)
        Me.TextBox140.TabIndex = 19
        '
        'TextBox141
        '
        Me.TextBox141.Location = New System.Drawing.Point(338, 644)
        Me.TextBox141.Name = "TextBox141"
        Me.TextBox141.Size = New System.Drawing.Size(45, 21)
        Me.TextBox141.TabIndex = 19
        '
        'TextBox142
        '
        Me.TextBox142.Location = New System.Drawing.Point(394, 644)
        Me.TextBox142.Name = "TextBox142"
        Me.TextBox142.Size = New System.Drawing.Size(45, 21)
        Me.TextBox142.TabIndex = 19
        '
        'TextBox143
        '
        Me.TextBox143.Location = New System.Drawing.Point(450, 644)
        Me.TextBox143.Name = "TextBox143"
        Me.TextBox143.Size = New System.Drawing.Size(45, 21)
        Me.TextBox143.TabIndex = 19
        '
        'TextBox144
        '
        Me.TextBox144.Location = New System.Drawing.Point(506, 644)
        Me.TextBox144.Name = "TextBox144"
        Me.TextBox144.Size = New System.Drawing.Size(45, 21)
        Me.TextBox144.TabIndex = 19
        '
        'TextBox145
        '
        Me.TextBox145.Location = New System.Drawing.Point(282, 670)
        Me.TextBox145.Name = "TextBox145"
        Me.TextBox145.Size = New System.Drawing.Size(45, 21)
        Me.TextBox145.TabIndex = 19
        '
        'TextBox146
        '
        Me.TextBox146.Location = New System.Drawing.Point(338, 670)
        Me.TextBox146.Name = "TextBox146"
        Me.TextBox146.Size = New System.Drawing.Size(45, 21)
        Me.TextBox146.TabIndex = 19
        '
        'TextBox147
        '
        Me.TextBox147.Location = New System.Drawing.Point(394, 670)
        Me.TextBox147.Name = "TextBox147"
        Me.TextBox147.Size = New System.Drawing.Size(45, 21)
        Me.TextBox147.TabIndex = 19
        '
        'TextBox148
        '
        Me.TextBox148.Location = New System.Drawing.Point(450, 670)
        Me.TextBox148.Name = "TextBox148"
        Me.TextBox148.Size = New System.Drawing.Size(45, 21)
        Me.TextBox148.TabIndex = 19
        '
        'TextBox149
        '
        Me.TextBox149.Location = New System.Drawing.Point(506, 670)
        Me.TextBox149.Name = "TextBox149"
        Me.TextBox149.Size = New System.Drawing.Size(45, 21)
        Me.TextBox149.TabIndex = 19
        '
        'TextBox150
        '
        Me.TextBox150.Location = New System.Drawing.Point(282, 696)
        Me.TextBox150.Name = "TextBox150"
        Me.TextBox150.Size = New System.Drawing.Size(45, 21)
        Me.TextBox150.TabIndex = 19
        '
        'TextBox151
        '
        Me.TextBox151.Location = New System.Drawing.Point(338, 696)
        Me.TextBox151.Name = "TextBox151"
        Me.TextBox151.Size = New System.Drawing.Size(45, 21)
        Me.TextBox151.TabIndex = 19
        '
        'TextBox152
        '
        Me.TextBox152.Location = New System.Drawing.Point(394, 696)
        Me.TextBox152.Name = "TextBox152"
        Me.TextBox152.Size = New System.Drawing.Size(45, 21)
        Me.TextBox152.TabIndex = 19
        '
        'TextBox153
        '
        Me.TextBox153.Location = New System.Drawing.Point(450, 696)
        Me.TextBox153.Name = "TextBox153"
        Me.TextBox153.Size = New System.Drawing.Size(45, 21)
        Me.TextBox153.TabIndex = 19
        '
        'TextBox154
        '
        Me.TextBox154.Location = New System.Drawing.Point(506, 696)
        Me.TextBox154.Name = "TextBox154"
        Me.TextBox154.Size = New System.Drawing.Size(45, 21)
        Me.TextBox154.TabIndex = 19
        '
        'TextBox155
        '
        Me.TextBox155.Location = New System.Drawing.Point(282, 722)
        Me.TextBox155.Name = "TextBox155"
        Me.TextBox155.Size = New System.Drawing.Size(45, 21)
        Me.TextBox155.TabIndex = 19
        '
        'TextBox156
        '
        Me.TextBox156.Location = New System.Drawing.Point(338, 722)
        Me.TextBox156.Name = "TextBox156"
        Me.TextBox156.Size = New System.Drawing.Size(45, 21)
        Me.TextBox156.TabIndex = 19
        '
        'TextBox157
        '
        Me.TextBox157.Location = New System.Drawing.Point(394, 722)
        Me.TextBox157.Name = "TextBox157"
        Me.TextBox157.Size = New System.Drawing.Size(45, 21)
        Me.TextBox157.TabIndex = 19
        '
        'TextBox158
        '
        Me.TextBox158.Location = New System.Drawing.Point(450, 722)
        Me.TextBox158.Name = "TextBox158"
        Me.TextBox158.Size = New System.Drawing.Size(45, 21)
        Me.TextBox158.TabIndex = 19
        '
        'TextBox159
        '
        Me.TextBox159.Location = New System.Drawing.Point(506, 722)
        Me.TextBox159.Name = "TextBox159"
        Me.TextBox159.Size = New System.Drawing.Size(45, 21)
        Me.TextBox159.TabIndex = 19
        '
        'TextBox160
        '
        Me.TextBox160.Location = New System.Drawing.Point(282, 748)
        Me.TextBox160.Name = "TextBox160"
        Me.TextBox160.Size = New System.Drawing.Size(45, 21)
        Me.TextBox160.TabIndex = 19
        '
        'TextBox161
        '
        Me.TextBox161.Location = New System.Drawing.Point(338, 748)
        Me.TextBox161.Name = "TextBox161"
        Me.TextBox161.Size = New System.Drawing.Size(45, 21)
        Me.TextBox161.TabIndex = 19
        '
        'TextBox162
        '
        Me.TextBox162.Location = New System.Drawing.Point(394, 748)
        Me.TextBox162.Name = "TextBox162"
        Me.TextBox162.Size = New System.Drawing.Size(45, 21)
        Me.TextBox162.TabIndex = 19
        '
        'TextBox163
        '
        Me.TextBox163.Location = New System.Drawing.Point(450, 748)
        Me.TextBox163.Name = "TextBox163"
        Me.TextBox163.Size = New System.Drawing.Size(45, 21)
        Me.TextBox163.TabIndex = 19
        '
        'TextBox164
        '
        Me.TextBox164.Location = New System.Drawing.Point(506, 748)
        Me.TextBox164.Name = "TextBox164"
        Me.TextBox164.Size = New System.Drawing.Size(45, 21)
        Me.TextBox164.TabIndex = 19
        '
        'TextBox165
        '
        Me.TextBox165.Location = New System.Drawing.Point(282, 774)
        Me.TextBox165.Name = "TextBox165"
        Me.TextBox165.Size = New System.Drawing.Size(45, 21)
        Me.TextBox165.TabIndex = 19
        '
        'TextBox166
        '
        Me.TextBox166.Location = New System.Drawing.Point(338, 774)
        Me.TextBox166.Name = "TextBox166"
        Me.TextBox166.Size = New System.Drawing.Size(45, 21)
        Me.TextBox166.TabIndex = 19
        '
        'TextBox167
        '
        Me.TextBox167.Location = New System.Drawing.Point(394, 774)
        Me.TextBox167.Name = "TextBox167"
        Me.TextBox167.Size = New System.Drawing.Size(45, 21)
        Me.TextBox167.TabIndex = 19
        '
        'TextBox168
        '
        Me.TextBox168.Location = New System.Drawing.Point(450, 774)
        Me.TextBox168.Name = "TextBox168"
        Me.TextBox168.Size = New System.Drawing.Size(45, 21)
        Me.TextBox168.TabIndex = 19
        '
        'TextBox169
        '
        Me.TextBox169.Location = New System.Drawing.Point(506, 774)
        Me.TextBox169.Name = "TextBox169"
        Me.TextBox169.Size = New System.Drawing.Size(45, 21)
        Me.TextBox169.TabIndex = 19
        '
        'TextBox170
        '
        Me.TextBox170.Location = New System.Drawing.Point(282, 800)
        Me.TextBox170.Name = "TextBox170"
        Me.TextBox170.Size = New System.Drawing.Size(45, 21)
        Me.TextBox170.TabIndex = 19
        '
        'TextBox171
        '
        Me.TextBox171.Location = New System.Drawing.Point(338, 800)
        Me.TextBox171.Name = "TextBox171"
        Me.TextBox171.Size = New System.Drawing.Size(45, 21)
        Me.TextBox171.TabIndex = 19
        '
        'TextBox172
        '
        Me.TextBox172.Location = New System.Drawing.Point(394, 800)
        Me.TextBox172.Name = "TextBox172"
        Me.TextBox172.Size = New System.Drawing.Size(45, 21)
        Me.TextBox172.TabIndex = 19
        '
        'TextBox173
        '
        Me.TextBox173.Location = New System.Drawing.Point(450, 800)
        Me.TextBox173.Name = "TextBox173"
        Me.TextBox173.Size = New System.Drawing.Size(45, 21)
        Me.TextBox173.TabIndex = 19
        '
        'TextBox174
        '
        Me.TextBox174.Location = New System.Drawing.Point(506, 800)
        Me.TextBox174.Name = "TextBox174"
        Me.TextBox174.Size = New System.Drawing.Size(45, 21)
        Me.TextBox174.TabIndex = 19
        '
        'TextBox175
        '
        Me.TextBox175.Location = New System.Drawing.Point(282, 826)
        Me.TextBox175.Name = "TextBox175"
        Me.TextBox175.Size = New System.Drawing.Size(45, 21)
        Me.TextBox175.TabIndex = 19
        '
        'TextBox176
        '
        Me.TextBox176.Location = New System.Drawing.Point(338, 826)
        Me.TextBox176.Name = "TextBox176"
        Me.TextBox176.Size = New System.Drawing.Size(45, 21)
        Me.TextBox176.TabIndex = 19
        '
        'TextBox177
        '
        Me.TextBox177.Location = New System.Drawing.Point(394, 826)
        Me.TextBox177.Name = "TextBox177"
        Me.TextBox177.Size = New System.Drawing.Size(45, 21)
        Me.TextBox177.TabIndex = 19
        '
        'TextBox178
        '
        Me.TextBox178.Location = New System.Drawing.Point(450, 826)
        Me.TextBox178.Name = "TextBox178"
        Me.TextBox178.Size = New System.Drawing.Size(45, 21)
        Me.TextBox178.TabIndex = 19
        '
        'TextBox179
        '
        Me.TextBox179.Location = New System.Drawing.Point(506, 826)
        Me.TextBox179.Name = "TextBox179"
        Me.TextBox179.Size = New System.Drawing.Size(45, 21)
        Me.TextBox179.TabIndex = 19
        '
        'TextBox180
        '
        Me.TextBox180.Location = New System.Drawing.Point(282, 852)
        Me.TextBox180.Name = "TextBox180"
        Me.TextBox180.Size = New System.Drawing.Size(45, 21)
        Me.TextBox180.TabIndex = 19
        '
        'TextBox181
        '
        Me.TextBox181.Location = New System.Drawing.Point(338, 852)
        Me.TextBox181.Name = "TextBox181"
        Me.TextBox181.Size = New System.Drawing.Size(45, 21)
        Me.TextBox181.TabIndex = 19
        '
        'TextBox182
        '
        Me.TextBox182.Location = New System.Drawing.Point(394, 852)
        Me.TextBox182.Name = "TextBox182"
        Me.TextBox182.Size = New System.Drawing.Size(45, 21)
        Me.TextBox182.TabIndex = 19
        '
        'TextBox183
        '
        Me.TextBox183.Location = New System.Drawing.Point(450, 852)
        Me.TextBox183.Name = "TextBox183"
        Me.TextBox183.Size = New System.Drawing.Size(45, 21)
        Me.TextBox183.TabIndex = 19
        '
        'TextBox184
        '
        Me.TextBox184.Location = New System.Drawing.Point(506, 852)
        Me.TextBox184.Name = "TextBox184"
        Me.TextBox184.Size = New System.Drawing.Size(45, 21)
        Me.TextBox184.TabIndex = 19
        '
        'TextBox185
        '
        Me.TextBox185.Location = New System.Drawing.Point(282, 878)
        Me.TextBox185.Name = "TextBox185"
        Me.TextBox185.Size = New System.Drawing.Size(45, 21)
        Me.TextBox185.TabIndex = 19
        '
        'TextBox186
        '
        Me.TextBox186.Location = New System.Drawing.Point(338, 878)
        Me.TextBox186.Name = "TextBox186"
        Me.TextBox186.Size = New System.Drawing.Size(45, 21)
        Me.TextBox186.TabIndex = 19
        '
        'TextBox187
        '
        Me.TextBox187.Location = New System.Drawing.Point(394, 878)
        Me.TextBox187.Name = "TextBox187"
        Me.TextBox187.Size = New System.Drawing.Size(45, 21)
        Me.TextBox187.TabIndex = 19
        '
        'TextBox188
        '
        Me.TextBox188.Location = New System.Drawing.Point(450, 878)
        Me.TextBox188.Name = "TextBox188"
        Me.TextBox188.Size = New System.Drawing.Size(45, 21)
        Me.TextBox188.TabIndex = 19
        '
        'TextBox189
        '
        Me.TextBox189.Location = New System.Drawing.Point(506, 878)
        Me.TextBox189.Name = "TextBox189"
        Me.TextBox189.Size = New System.Drawing.Size(45, 21)
        Me.TextBox189.TabIndex = 19
        '
        'TextBox190
        '
        Me.TextBox190.Location = New System.Drawing.Point(282, 904)
        Me.TextBox190.Name = "TextBox190"
        Me.TextBox190.Size = New System.Drawing.Size(45, 21)
        Me.TextBox190.TabIndex = 19
        '
        'TextBox191
        '
        Me.TextBox191.Location = New System.Drawing.Point(338, 904)
        Me.TextBox191.Name = "TextBox191"
        Me.TextBox191.Size = New System.Drawing.Size(45, 21)
        Me.TextBox191.TabIndex = 19
        '
        'TextBox192
        '
        Me.TextBox192.Location = New System.Drawing.Point(394, 904)
        Me.TextBox192.Name = "TextBox192"
        Me.TextBox192.Size = New System.Drawing.Size(45, 21)
        Me.TextBox192.TabIndex = 19
        '
        'TextBox193
        '
        Me.TextBox193.Location = New System.Drawing.Point(450, 904)
        Me.TextBox193.Name = "TextBox193"
        Me.TextBox193.Size = New System.Drawing.Size(45, 21)
        Me.TextBox193.TabIndex = 19
        '
        'TextBox194
        '
        Me.TextBox194.Location = New System.Drawing.Point(506, 904)
        Me.TextBox194.Name = "TextBox194"
        Me.TextBox194.Size = New System.Drawing.Size(45, 21)
        Me.TextBox194.TabIndex = 19
        '
        'TextBox195
        '
        Me.TextBox195.Location = New System.Drawing.Point(282, 930)
        Me.TextBox195.Name = "TextBox195"
        Me.TextBox195.Size = New System.Drawing.Size(45, 21)
        Me.TextBox195.TabIndex = 19
        '
        'TextBox196
        '
        Me.TextBox196.Location = New System.Drawing.Point(338, 930)
        Me.TextBox196.Name = "TextBox196"
        Me.TextBox196.Size = New System.Drawing.Size(45, 21)
        Me.TextBox196.TabIndex = 19
        '
        'TextBox197
        '
        Me.TextBox197.Location = New System.Drawing.Point(394, 930)
        Me.TextBox197.Name = "TextBox197"
        Me.TextBox197.Size = New System.Drawing.Size(45, 21)
        Me.TextBox197.TabIndex = 19
        '
        'TextBox198
        '
        Me.TextBox198.Location = New System.Drawing.Point(450, 930)
        Me.TextBox198.Name = "TextBox198"
        Me.TextBox198.Size = New System.Drawing.Size(45, 21)
        Me.TextBox198.TabIndex = 19
        '
        'TextBox199
        '
        Me.TextBox199.Location = New System.Drawing.Point(506, 930)
        Me.TextBox199.Name = "TextBox199"
        Me.TextBox199.Size = New System.Drawing.Size(45, 21)
        Me.TextBox199.TabIndex = 19
        '
        'TextBox200
        '
        Me.TextBox200.Location = New System.Drawing.Point(282, 956)
        Me.TextBox200.Name = "TextBox200"
        Me.TextBox200.Size = New System.Drawing.Size(45, 21)
        Me.TextBox200.TabIndex = 19
        '
        'TextBox201
        '
        Me.TextBox201.Location = New System.Drawing.Point(338, 956)
        Me.TextBox201.Name = "TextBox201"
        Me.TextBox201.Size = New System.Drawing.Size(45, 21)
        Me.TextBox201.TabIndex = 19
        '
        'TextBox202
        '
        Me.TextBox202.Location = New System.Drawing.Point(394, 956)
        Me.TextBox202.Name = "TextBox202"
        Me.TextBox202.Size = New System.Drawing.Size(45, 21)
        Me.TextBox202.TabIndex = 19
        '
        'TextBox203
        '
        Me.TextBox203.Location = New System.Drawing.Point(450, 956)
        Me.TextBox203.Name = "TextBox203"
        Me.TextBox203.Size = New System.Drawing.Size(45, 21)
        Me.TextBox203.TabIndex = 19
        '
        'TextBox204
        '
        Me.TextBox204.Location = New System.Drawing.Point(506, 956)
        Me.TextBox204.Name = "TextBox204"
        Me.TextBox204.Size = New System.Drawing.Size(45, 21)
        Me.TextBox204.TabIndex = 19
        '
        'TextBox205
        '
        Me.TextBox205.Location = New System.Drawing.Point(282, 982)
        Me.TextBox205.Name = "TextBox205"
        Me.TextBox205.Size = New System.Drawing.Size(45, 21)
        Me.TextBox205.TabIndex = 19
        '
        'TextBox206
        '
        Me.TextBox206.Location = New System.Drawing.Point(338, 982)
        Me.TextBox206.Name = "TextBox206"
        Me.TextBox206.Size = New System.Drawing.Size(45, 21)
        Me.TextBox206.TabIndex = 19
        '
        'TextBox207
        '
        Me.TextBox207.Location = New System.Drawing.Point(394, 982)
        Me.TextBox207.Name = "TextBox207"
    End Sub

End Class
