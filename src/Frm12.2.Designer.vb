Partial Class Frm12
    Inherits System.Windows.Forms.Form

    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Private WithEvents WaveformGraph1 As NationalInstruments.UI.WindowsForms.WaveformGraph
    Private WithEvents XAxis1 As NationalInstruments.UI.XAxis
    Private WithEvents YAxis1 As NationalInstruments.UI.YAxis
    Private WithEvents WaveformPlot2 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Public WithEvents Numericdt As NationalInstruments.UI.WindowsForms.NumericEdit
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

End Class
