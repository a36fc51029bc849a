Partial Class Frm1
    Inherits System.Windows.Forms.Form


    'NOTE: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm1))
        Me.Led6 = New NationalInstruments.UI.WindowsForms.Led
        Me.Led5 = New NationalInstruments.UI.WindowsForms.Led
        Me.Led4 = New NationalInstruments.UI.WindowsForms.Led
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Led10 = New NationalInstruments.UI.WindowsForms.Led
        Me.Led9 = New NationalInstruments.UI.WindowsForms.Led
        Me.Led8 = New NationalInstruments.UI.WindowsForms.Led
        Me.Led7 = New NationalInstruments.UI.WindowsForms.Led
        Me.Button16 = New System.Windows.Forms.Button
        Me.Led3 = New NationalInstruments.UI.WindowsForms.Led
        Me.Led2 = New NationalInstruments.UI.WindowsForms.Led
        Me.Led1 = New NationalInstruments.UI.WindowsForms.Led
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.Label3 = New System.Windows.Forms.Label
        Me.WaveformGraph1 = New NationalInstruments.UI.WindowsForms.WaveformGraph
        Me.WaveformPlot1 = New NationalInstruments.UI.WaveformPlot
        Me.XAxis1 = New NationalInstruments.UI.XAxis
        Me.YAxis1 = New NationalInstruments.UI.YAxis
        Me.WaveformPlot2 = New NationalInstruments.UI.WaveformPlot
        Me.WaveformPlot3 = New NationalInstruments.UI.WaveformPlot
        Me.WaveformPlot4 = New NationalInstruments.UI.WaveformPlot
        Me.WaveformPlot8 = New NationalInstruments.UI.WaveformPlot
        Me.WaveformPlot5 = New NationalInstruments.UI.WaveformPlot
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.plotTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button15 = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.TextBox25 = New System.Windows.Forms.TextBox
        Me.TextBox26 = New System.Windows.Forms.TextBox
        Me.TextBox27 = New System.Windows.Forms.TextBox
        Me.TextBox28 = New System.Windows.Forms.TextBox
        Me.TextBox29 = New System.Windows.Forms.TextBox
        Me.TextBox30 = New System.Windows.Forms.TextBox
        Me.TextBox31 = New System.Windows.Forms.TextBox
        Me.TextBox32 = New System.Windows.Forms.TextBox
        Me.TextBox33 = New System.Windows.Forms.TextBox
        Me.TextBox34 = New System.Windows.Forms.TextBox
        Me.TextBox35 = New System.Windows.Forms.TextBox
        Me.TextBox36 = New System.Windows.Forms.TextBox
        Me.TextBox37 = New System.Windows.Forms.TextBox
        Me.TextBox38 = New System.Windows.Forms.TextBox
        Me.TextBox39 = New System.Windows.Forms.TextBox
        Me.TextBox40 = New System.Windows.Forms.TextBox
        Me.TextBox41 = New System.Windows.Forms.TextBox
        Me.TextBox42 = New System.Windows.Forms.TextBox
        Me.TextBox43 = New System.Windows.Forms.TextBox
        Me.TextBox44 = New System.Windows.Forms.TextBox
        Me.TextBox45 = New System.Windows.Forms.TextBox
        Me.TextBox46 = New System.Windows.Forms.TextBox
        Me.TextBox47 = New System.Windows.Forms.TextBox
        Me.TextBox48 = New System.Windows.Forms.TextBox
        Me.TextBox49 = New System.Windows.Forms.TextBox
        Me.TextBox50 = New System.Windows.Forms.TextBox
        Me.TextBox51 = New System.Windows.Forms.TextBox
        Me.TextBox52 = New System.Windows.Forms.TextBox
        Me.TextBox53 = New System.Windows.Forms.TextBox
        Me.TextBox54 = New System.Windows.Forms.TextBox
        Me.TextBox55 = New System.Windows.Forms.TextBox
        Me.TextBox56 = New System.Windows.Forms.TextBox
        Me.TextBox57 = New System.Windows.Forms.TextBox
        Me.TextBox58 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.TextBox60 = New System.Windows.Forms.TextBox
        Me.TextBox61 = New System.Windows.Forms.TextBox
        Me.TextBox62 = New System.Windows.Forms.TextBox
        Me.TextBox63 = New System.Windows.Forms.TextBox
        Me.TextBox64 = New System.Windows.Forms.TextBox
        Me.TextBox65 = New System.Windows.Forms.TextBox
        Me.TextBox66 = New System.Windows.Forms.TextBox
        Me.TextBox67 = New System.Windows.Forms.TextBox
        Me.TextBox68 = New System.Windows.Forms.TextBox
        Me.TextBox69 = New System.Windows.Forms.TextBox
        Me.TextBox70 = New System.Windows.Forms.TextBox
        Me.TextBox71 = New System.Windows.Forms.TextBox
        Me.TextBox72 = New System.Windows.Forms.TextBox
        Me.TextBox73 = New System.Windows.Forms.TextBox
        Me.TextBox74 = New System.Windows.Forms.TextBox
        Me.TextBox75 = New System.Windows.Forms.TextBox
        Me.TextBox76 = New System.Windows.Forms.TextBox
        Me.TextBox77 = New System.Windows.Forms.TextBox
        Me.TextBox78 = New System.Windows.Forms.TextBox
        Me.TextBox79 = New System.Windows.Forms.TextBox
        Me.TextBox80 = New System.Windows.Forms.TextBox
        Me.TextBox81 = New System.Windows.Forms.TextBox
        Me.TextBox82 = New System.Windows.Forms.TextBox
        Me.TextBox83 = New System.Windows.Forms.TextBox
        Me.TextBox84 = New System.Windows.Forms.TextBox
        Me.TextBox85 = New System.Windows.Forms.TextBox
        Me.TextBox86 = New System.Windows.Forms.TextBox
        Me.TextBox87 = New System.Windows.Forms.TextBox
        Me.TextBox88 = New System.Windows.Forms.TextBox
        Me.TextBox89 = New System.Windows.Forms.TextBox
        Me.TextBox90 = New System.Windows.Forms.TextBox
        Me.TextBox91 = New System.Windows.Forms.TextBox
        Me.TextBox92 = New System.Windows.Forms.TextBox
        Me.TextBox93 = New System.Windows.Forms.TextBox
        Me.TextBox94 = New System.Windows.Forms.TextBox
        Me.TextBox95 = New System.Windows.Forms.TextBox
        Me.TextBox96 = New System.Windows.Forms.TextBox
        Me.TextBox97 = New System.Windows.Forms.TextBox
        Me.TextBox98 = New System.Windows.Forms.TextBox
        Me.TextBox99 = New System.Windows.Forms.TextBox
        Me.TextBox100 = New System.Windows.Forms.TextBox
        Me.TextBox101 = New System.Windows.Forms.TextBox
        Me.TextBox102 = New System.Windows.Forms.TextBox
        Me.TextBox103 = New System.Windows.Forms.TextBox
        Me.TextBox104 = New System.Windows.Forms.TextBox
        Me.TextBox105 = New System.Windows.Forms.TextBox
        Me.TextBox106 = New System.Windows.Forms.TextBox
        Me.TextBox107 = New System.Windows.Forms.TextBox
        Me.TextBox108 = New System.Windows.Forms.TextBox
        Me.TextBox109 = New System.Windows.Forms.TextBox
        Me.TextBox110 = New System.Windows.Forms.TextBox
        Me.TextBox111 = New System.Windows.Forms.TextBox
        Me.TextBox112 = New System.Windows.Forms.TextBox
        Me.TextBox113 = New System.Windows.Forms.TextBox
        Me.TextBox114 = New System.Windows.Forms.TextBox
        Me.TextBox115 = New System.Windows.Forms.TextBox
        Me.TextBox116 = New System.Windows.Forms.TextBox
        Me.TextBox117 = New System.Windows.Forms.TextBox
        Me.TextBox118 = New System.Windows.Forms.TextBox
        Me.TextBox119 = New System.Windows.Forms.TextBox
        Me.TextBox120 = New System.Windows.Forms.TextBox
        Me.TextBox121 = New System.Windows.Forms.TextBox
        Me.TextBox122 = New System.Windows.Forms.TextBox
        Me.TextBox123 = New System.Windows.Forms.TextBox
        Me.TextBox124 = New System.Windows.Forms.TextBox
        Me.TextBox125 = New System.Windows.Forms.TextBox
        Me.TextBox126 = New System.Windows.Forms.TextBox
        Me.TextBox127 = New System.Windows.Forms.TextBox
        Me.TextBox128 = New System.Windows.Forms.TextBox
        Me.TextBox129 = New System.Windows.Forms.TextBox
        Me.TextBox130 = New System.Windows.Forms.TextBox
        Me.TextBox131 = New System.Windows.Forms.TextBox
        Me.TextBox132 = New System.Windows.Forms.TextBox
        Me.TextBox133 = New System.Windows.Forms.TextBox
        Me.TextBox134 = New System.Windows.Forms.TextBox
        Me.TextBox135 = New System.Windows.Forms.TextBox
        Me.TextBox136 = New System.Windows.Forms.TextBox
        Me.TextBox137 = New System.Windows.Forms.TextBox
        Me.TextBox138 = New System.Windows.Forms.TextBox
        Me.TextBox139 = New System.Windows.Forms.TextBox
        Me.TextBox140 = New System.Windows.Forms.TextBox
        Me.TextBox141 = New System.Windows.Forms.TextBox
        Me.TextBox142 = New System.Windows.Forms.TextBox
        Me.TextBox143 = New System.Windows.Forms.TextBox
        Me.TextBox144 = New System.Windows.Forms.TextBox
        Me.TextBox145 = New System.Windows.Forms.TextBox
        Me.TextBox146 = New System.Windows.Forms.TextBox
        Me.TextBox147 = New System.Windows.Forms.TextBox
        Me.TextBox148 = New System.Windows.Forms.TextBox
        Me.TextBox149 = New System.Windows.Forms.TextBox
        Me.TextBox150 = New System.Windows.Forms.TextBox
        Me.TextBox151 = New System.Windows.Forms.TextBox
        Me.TextBox152 = New System.Windows.Forms.TextBox
        Me.TextBox153 = New System.Windows.Forms.TextBox
        Me.TextBox154 = New System.Windows.Forms.TextBox
        Me.TextBox155 = New System.Windows.Forms.TextBox
        Me.TextBox156 = New System.Windows.Forms.TextBox
        Me.TextBox157 = New System.Windows.Forms.TextBox
        Me.TextBox158 = New System.Windows.Forms.TextBox
        Me.TextBox159 = New System.Windows.Forms.TextBox
        Me.TextBox160 = New System.Windows.Forms.TextBox
        Me.TextBox161 = New System.Windows.Forms.TextBox
        Me.TextBox162 = New System.Windows.Forms.TextBox
        Me.TextBox163 = New System.Windows.Forms.TextBox
        Me.TextBox164 = New System.Windows.Forms.TextBox
        Me.TextBox165 = New System.Windows.Forms.TextBox
        Me.TextBox166 = New System.Windows.Forms.TextBox
        Me.TextBox167 = New System.Windows.Forms.TextBox
        Me.TextBox168 = New System.Windows.Forms.TextBox
        Me.TextBox169 = New System.Windows.Forms.TextBox
        Me.TextBox170 = New System.Windows.Forms.TextBox
        Me.TextBox171 = New System.Windows.Forms.TextBox
        Me.TextBox172 = New System.Windows.Forms.TextBox
        Me.TextBox173 = New System.Windows.Forms.TextBox
        Me.TextBox174 = New System.Windows.Forms.TextBox
        Me.TextBox175 = New System.Windows.Forms.TextBox
        Me.TextBox176 = New System.Windows.Forms.TextBox
        Me.TextBox177 = New System.Windows.Forms.TextBox
        Me.TextBox178 = New System.Windows.Forms.TextBox
        Me.TextBox179 = New System.Windows.Forms.TextBox
        Me.TextBox180 = New System.Windows.Forms.TextBox
        Me.TextBox181 = New System.Windows.Forms.TextBox
        Me.TextBox182 = New System.Windows.Forms.TextBox
        Me.TextBox183 = New System.Windows.Forms.TextBox
        Me.TextBox184 = New System.Windows.Forms.TextBox
        Me.TextBox185 = New System.Windows.Forms.TextBox
        Me.TextBox186 = New System.Windows.Forms.TextBox
        Me.TextBox187 = New System.Windows.Forms.TextBox
        Me.TextBox188 = New System.Windows.Forms.TextBox
        Me.TextBox189 = New System.Windows.Forms.TextBox
        Me.TextBox190 = New System.Windows.Forms.TextBox
        Me.TextBox191 = New System.Windows.Forms.TextBox
        Me.TextBox192 = New System.Windows.Forms.TextBox
        Me.TextBox193 = New System.Windows.Forms.TextBox
        Me.TextBox194 = New System.Windows.Forms.TextBox
        Me.TextBox195 = New System.Windows.Forms.TextBox
        Me.TextBox196 = New System.Windows.Forms.TextBox
        Me.TextBox197 = New System.Windows.Forms.TextBox
        Me.TextBox198 = New System.Windows.Forms.TextBox
        Me.TextBox199 = New System.Windows.Forms.TextBox
        Me.TextBox200 = New System.Windows.Forms.TextBox
        Me.TextBox201 = New System.Windows.Forms.TextBox
        Me.TextBox202 = New System.Windows.Forms.TextBox
        Me.TextBox203 = New System.Windows.Forms.TextBox
        Me.TextBox204 = New System.Windows.Forms.TextBox
        Me.TextBox205 = New System.Windows.Forms.TextBox
        Me.TextBox206 = New System.Windows.Forms.TextBox
        Me.TextBox207 = New System.Windows.Forms.TextBox
        Me.TextBox208 = New System.Windows.Forms.TextBox
        Me.TextBox209 = New System.Windows.Forms.TextBox
        Me.TextBox210 = New System.Windows.Forms.TextBox
        Me.TextBox211 = New System.Windows.Forms.TextBox
        Me.TextBox212 = New System.Windows.Forms.TextBox
        Me.TextBox213 = New System.Windows.Forms.TextBox
        Me.TextBox214 = New System.Windows.Forms.TextBox
        Me.TextBox215 = New System.Windows.Forms.TextBox
        Me.TextBox216 = New System.Windows.Forms.TextBox
        Me.TextBox217 = New System.Windows.Forms.TextBox
        Me.TextBox218 = New System.Windows.Forms.TextBox
        Me.TextBox219 = New System.Windows.Forms.TextBox
        Me.TextBox220 = New System.Windows.Forms.TextBox
        Me.TextBox221 = New System.Windows.Forms.TextBox
        Me.TextBox222 = New System.Windows.Forms.TextBox
        Me.TextBox223 = New System.Windows.Forms.TextBox
        Me.TextBox224 = New System.Windows.Forms.TextBox
        Me.TextBox59 = New System.Windows.Forms.TextBox
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.MainMenu = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.所有数据ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem
        Me.INTESTs数据文件inToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MicrosoftExcelxlsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator
        Me.读取当前车辆信息ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.平均橫摆角速度与车速关系图ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.平均转向盘转角与车速关系图ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.平均ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.平均侧向加速度与车速关系图ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator
        Me.切换到数据曲线示波器ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.复制曲线ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.黑底曲线ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.白底曲线ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.满幅显示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.XToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Y方向平移ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.XY平移ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.XToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.Y放大ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.XYToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.网格开关ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.自动范围ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.指定范围ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.YToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.自动ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.指定范围ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.选择曲线ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.评分ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.保存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.另存为ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.关于ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label69 = New System.Windows.Forms.Label
        Me.Numericdt = New NationalInstruments.UI.WindowsForms.NumericEdit
        Me.TextBox225 = New System.Windows.Forms.TextBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.NumericEdit2 = New NationalInstruments.UI.WindowsForms.NumericEdit
        Me.NumericEdit1 = New NationalInstruments.UI.WindowsForms.NumericEdit
        Me.XYGraph1 = New NationalInstruments.UI.WindowsForms.ScatterGraph
        Me.ScatterPlot1 = New NationalInstruments.UI.ScatterPlot
        Me.XAxis2 = New NationalInstruments.UI.XAxis
        Me.YAxis2 = New NationalInstruments.UI.YAxis
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Toolstart = New System.Windows.Forms.ToolStripMenuItem
        Me.Toolclose = New System.Windows.Forms.ToolStripMenuItem
        Me.Labelshow = New System.Windows.Forms.Label
        Me.TimeSaveLed = New System.Windows.Forms.Timer(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.Labelgb99 = New System.Windows.Forms.Label
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.打开OToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.保存SToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.复制CToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.toolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.帮助LToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripTextBox2 = New System.Windows.Forms.TextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.Led6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Led10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.WaveformGraph1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.MainMenu.SuspendLayout()
        CType(Me.Numericdt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NumericEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XYGraph1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Led6
        '
        Me.Led6.InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led6.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led6.Location = New System.Drawing.Point(132, 104)
        Me.Led6.Name = "Led6"
        Me.Led6.Size = New System.Drawing.Size(33, 33)
        Me.Led6.TabIndex = 41
        '
        'Led5
        '
        Me.Led5.InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led5.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led5.Location = New System.Drawing.Point(6, 104)
        Me.Led5.Name = "Led5"
        Me.Led5.Size = New System.Drawing.Size(33, 33)
        Me.Led5.TabIndex = 41
        '
        'Led4
        '
        Me.Led4.InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led4.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led4.Location = New System.Drawing.Point(132, 60)
        Me.Led4.Name = "Led4"
        Me.Led4.Size = New System.Drawing.Size(33, 33)
        Me.Led4.TabIndex = 41
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Led10)
        Me.GroupBox1.Controls.Add(Me.Led9)
        Me.GroupBox1.Controls.Add(Me.Led8)
        Me.GroupBox1.Controls.Add(Me.Led7)
        Me.GroupBox1.Controls.Add(Me.Button16)
        Me.GroupBox1.Controls.Add(Me.Led6)
        Me.GroupBox1.Controls.Add(Me.Led5)
        Me.GroupBox1.Controls.Add(Me.Led4)
        Me.GroupBox1.Controls.Add(Me.Led3)
        Me.GroupBox1.Controls.Add(Me.Led2)
        Me.GroupBox1.Controls.Add(Me.Led1)
        Me.GroupBox1.Controls.Add(Me.Button11)
        Me.GroupBox1.Controls.Add(Me.Button10)
        Me.GroupBox1.Controls.Add(Me.Button9)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Location = New System.Drawing.Point(745, 52)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(261, 294)
        Me.GroupBox1.TabIndex = 77
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "数据识别："
        '
        'Led10
        '
        Me.Led10.InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led10.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led10.Location = New System.Drawing.Point(132, 188)
        Me.Led10.Name = "Led10"
        Me.Led10.Size = New System.Drawing.Size(33, 33)
        Me.Led10.TabIndex = 41
        '
        'Led9
        '
        Me.Led9.InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led9.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led9.Location = New System.Drawing.Point(6, 188)
        Me.Led9.Name = "Led9"
        Me.Led9.Size = New System.Drawing.Size(33, 33)
        Me.Led9.TabIndex = 41
        '
        'Led8
        '
        Me.Led8.InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led8.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led8.Location = New System.Drawing.Point(132, 144)
        Me.Led8.Name = "Led8"
        Me.Led8.Size = New System.Drawing.Size(33, 33)
        Me.Led8.TabIndex = 41
        '
        'Led7
        '
        Me.Led7.InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led7.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led7.Location = New System.Drawing.Point(6, 144)
        Me.Led7.Name = "Led7"
        Me.Led7.Size = New System.Drawing.Size(33, 33)
        Me.Led7.TabIndex = 41
        '
        'Button16
        '
        Me.Button16.Image = CType(resources.GetObject("Button16.Image"), System.Drawing.Image)
        Me.Button16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button16.Location = New System.Drawing.Point(21, 242)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(230, 46)
        Me.Button16.TabIndex = 38
        Me.Button16.Text = "    生成报告"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Led3
        '
        Me.Led3.InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led3.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led3.Location = New System.Drawing.Point(6, 60)
        Me.Led3.Name = "Led3"
        Me.Led3.Size = New System.Drawing.Size(33, 33)
        Me.Led3.TabIndex = 41
        '
        'Led2
        '
        Me.Led2.InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led2.Location = New System.Drawing.Point(132, 20)
        Me.Led2.Name = "Led2"
        Me.Led2.Size = New System.Drawing.Size(33, 33)
        Me.Led2.TabIndex = 41
        '
        'Led1
        '
        Me.Led1.InteractionMode = CType(2, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led1.Location = New System.Drawing.Point(6, 20)
        Me.Led1.Name = "Led1"
        Me.Led1.Size = New System.Drawing.Size(33, 33)
        Me.Led1.TabIndex = 41
        '
        'Button11
        '
        Me.Button11.ForeColor = System.Drawing.Color.Black
        Me.Button11.Location = New System.Drawing.Point(167, 190)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(87, 29)
        Me.Button11.TabIndex = 0
        Me.Button11.Text = "第十次试验"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.ForeColor = System.Drawing.Color.Black
        Me.Button10.Location = New System.Drawing.Point(40, 190)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(87, 29)
        Me.Button10.TabIndex = 0
        Me.Button10.Text = "第九次试验"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.ForeColor = System.Drawing.Color.Black
        Me.Button9.Location = New System.Drawing.Point(167, 146)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(87, 29)
        Me.Button9.TabIndex = 0
        Me.Button9.Text = "第八次试验"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.ForeColor = System.Drawing.Color.Black
        Me.Button8.Location = New System.Drawing.Point(40, 146)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(87, 29)
        Me.Button8.TabIndex = 0
        Me.Button8.Text = "第七次试验"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.ForeColor = System.Drawing.Color.Black
        Me.Button7.Location = New System.Drawing.Point(167, 106)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(87, 29)
        Me.Button7.TabIndex = 0
        Me.Button7.Text = "第六次试验"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.ForeColor = System.Drawing.Color.Black
        Me.Button6.Location = New System.Drawing.Point(40, 106)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(87, 29)
        Me.Button6.TabIndex = 0
        Me.Button6.Text = "第五次试验"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Location = New System.Drawing.Point(167, 62)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(87, 29)
        Me.Button5.TabIndex = 0
        Me.Button5.Text = "第四次试验"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(40, 62)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(87, 29)
        Me.Button4.TabIndex = 0
        Me.Button4.Text = "第三次试验"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(167, 22)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(87, 29)
        Me.Button3.TabIndex = 0
        Me.Button3.Text = "第二次试验"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(40, 22)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(87, 29)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "第一次试验"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 708)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1013, 22)
        Me.StatusStrip1.TabIndex = 63
        Me.StatusStrip1.Text = "StatusStrip1"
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
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(336, 17)
        Me.ToolStripStatusLabel2.Spring = True
        Me.ToolStripStatusLabel2.Text = "示例测控设备公司"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.AutoSize = False
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(231, 17)
        Me.ToolStripStatusLabel3.Text = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label3.Location = New System.Drawing.Point(138, 422)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 67
        Me.Label3.Text = "车身侧倾角"
        '
        'WaveformGraph1
        '
        Me.WaveformGraph1.Caption = "测试数据曲线"
        Me.WaveformGraph1.CaptionFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WaveformGraph1.Location = New System.Drawing.Point(5, 52)
        Me.WaveformGraph1.Name = "WaveformGraph1"
        Me.WaveformGraph1.Plots.AddRange(New NationalInstruments.UI.WaveformPlot() {Me.WaveformPlot1, Me.WaveformPlot2, Me.WaveformPlot3, Me.WaveformPlot4, Me.WaveformPlot8, Me.WaveformPlot5})
        Me.WaveformGraph1.Size = New System.Drawing.Size(736, 346)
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
        Me.YAxis1.MajorDivisions.GridColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.YAxis1.MajorDivisions.GridVisible = True
        Me.YAxis1.MinorDivisions.GridVisible = True
        '
        'WaveformPlot2
        '
        Me.WaveformPlot2.LineColor = System.Drawing.Color.Yellow
        Me.WaveformPlot2.LineColorPrecedence = CType(1, NationalInstruments.UI.ColorPrecedence)
        Me.WaveformPlot2.XAxis = Me.XAxis1
        Me.WaveformPlot2.YAxis = Me.YAxis1
        '
        'WaveformPlot3
        '
        Me.WaveformPlot3.LineColor = System.Drawing.Color.Red
        Me.WaveformPlot3.LineColorPrecedence = CType(1, NationalInstruments.UI.ColorPrecedence)
        Me.WaveformPlot3.XAxis = Me.XAxis1
        Me.WaveformPlot3.YAxis = Me.YAxis1
        '
        'WaveformPlot4
        '
        Me.WaveformPlot4.LineColor = System.Drawing.Color.Cyan
        Me.WaveformPlot4.LineColorPrecedence = CType(1, NationalInstruments.UI.ColorPrecedence)
        Me.WaveformPlot4.XAxis = Me.XAxis1
        Me.WaveformPlot4.YAxis = Me.YAxis1
        '
        'WaveformPlot8
        '
        Me.WaveformPlot8.LineColor = System.Drawing.Color.Fuchsia
        Me.WaveformPlot8.LineColorPrecedence = CType(1, NationalInstruments.UI.ColorPrecedence)
        Me.WaveformPlot8.XAxis = Me.XAxis1
        Me.WaveformPlot8.YAxis = Me.YAxis1
        '
        'WaveformPlot5
        '
        Me.WaveformPlot5.XAxis = Me.XAxis1
        Me.WaveformPlot5.YAxis = Me.YAxis1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.Location = New System.Drawing.Point(48, 422)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 68
        Me.Label2.Text = "橫摆角速度"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.Yellow
        Me.TextBox3.Location = New System.Drawing.Point(29, 418)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(13, 21)
        Me.TextBox3.TabIndex = 64
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.Lime
        Me.TextBox2.Location = New System.Drawing.Point(293, 418)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(13, 21)
        Me.TextBox2.TabIndex = 65
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.Red
        Me.TextBox4.Location = New System.Drawing.Point(119, 418)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(13, 21)
        Me.TextBox4.TabIndex = 66
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Location = New System.Drawing.Point(310, 422)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 69
        Me.Label1.Text = "转向盘转角"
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
        'Button15
        '
        Me.Button15.Image = CType(resources.GetObject("Button15.Image"), System.Drawing.Image)
        Me.Button15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button15.Location = New System.Drawing.Point(748, 352)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(254, 46)
        Me.Button15.TabIndex = 39
        Me.Button15.Text = "          退出应用程序"
        Me.Button15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Location = New System.Drawing.Point(410, 405)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(592, 286)
        Me.Panel1.TabIndex = 81
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 9
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.890459!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.89753!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.30742!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.55124!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.07067!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.07067!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.07067!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.07067!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.07067!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label34, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label33, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label24, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label19, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label21, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 6, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 7, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 8, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label25, 0, 42)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox1, 2, 42)
        Me.TableLayoutPanel1.Controls.Add(Me.Label26, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label27, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label28, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label29, 0, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.Label30, 0, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.Label31, 0, 22)
        Me.TableLayoutPanel1.Controls.Add(Me.Label14, 0, 30)
        Me.TableLayoutPanel1.Controls.Add(Me.Label32, 0, 34)
        Me.TableLayoutPanel1.Controls.Add(Me.Label15, 0, 26)
        Me.TableLayoutPanel1.Controls.Add(Me.Label16, 0, 38)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox5, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox6, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox7, 6, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox8, 7, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox9, 8, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox11, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox12, 6, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox10, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox13, 7, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox14, 8, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox15, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox16, 5, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox17, 6, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox18, 7, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox19, 8, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox20, 4, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox21, 5, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox22, 6, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox23, 7, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox24, 8, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox25, 4, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox26, 5, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox27, 6, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox28, 7, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox29, 8, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox30, 4, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox31, 5, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox32, 6, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox33, 7, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox34, 8, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox35, 4, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox36, 5, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox37, 6, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox38, 7, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox39, 8, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox40, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox41, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox42, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox43, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox44, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox45, 2, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox46, 1, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox47, 2, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox48, 1, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox49, 2, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox50, 1, 22)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox51, 2, 22)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox52, 1, 26)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox53, 2, 26)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox54, 1, 30)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox55, 2, 30)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox56, 1, 34)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox57, 2, 34)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox58, 1, 38)
        Me.TableLayoutPanel1.Controls.Add(Me.Label17, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label18, 3, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label35, 3, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.Label36, 3, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.Label37, 3, 22)
        Me.TableLayoutPanel1.Controls.Add(Me.Label38, 3, 26)
        Me.TableLayoutPanel1.Controls.Add(Me.Label39, 3, 30)
        Me.TableLayoutPanel1.Controls.Add(Me.Label40, 3, 34)
        Me.TableLayoutPanel1.Controls.Add(Me.Label41, 3, 38)
        Me.TableLayoutPanel1.Controls.Add(Me.Label42, 3, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label43, 3, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label44, 3, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.Label45, 3, 19)
        Me.TableLayoutPanel1.Controls.Add(Me.Label46, 3, 23)
        Me.TableLayoutPanel1.Controls.Add(Me.Label47, 3, 27)
        Me.TableLayoutPanel1.Controls.Add(Me.Label48, 3, 31)
        Me.TableLayoutPanel1.Controls.Add(Me.Label49, 3, 35)
        Me.TableLayoutPanel1.Controls.Add(Me.Label50, 3, 39)
        Me.TableLayoutPanel1.Controls.Add(Me.Label51, 3, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label52, 3, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Label53, 3, 16)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub

End Class
