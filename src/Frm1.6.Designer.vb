Partial Class Frm1
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 关于ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents TextBox225 As System.Windows.Forms.TextBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents 平均橫摆角速度与车速关系图ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 平均转向盘转角与车速关系图ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 平均ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 平均侧向加速度与车速关系图ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 选择曲线ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 评分ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 保存ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 另存为ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Labelshow As System.Windows.Forms.Label
    Private WithEvents Led6 As NationalInstruments.UI.WindowsForms.Led
    Private WithEvents Led5 As NationalInstruments.UI.WindowsForms.Led
    Private WithEvents Led4 As NationalInstruments.UI.WindowsForms.Led
    Private WithEvents Led3 As NationalInstruments.UI.WindowsForms.Led
    Private WithEvents Led2 As NationalInstruments.UI.WindowsForms.Led
    Private WithEvents Led1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents TimeSaveLed As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Toolstart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Toolclose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog

End Class
