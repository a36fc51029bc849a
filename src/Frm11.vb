' Sets up a form built around WaveformGraph1. On load it sizes the window to the screen, runs the
' ToolStripMenuItem4 click action, restores six saved data-position indices from settings, tags
' the graph's first six plots and fills DataGridView1 with a nine-row template of result names. A
' cursor-change handler on the same graph shows or hides Labelgb99, so the graph's cursor shape
' drives that label. Option Compare Text makes string comparisons in this file case-insensitive.
Option Compare Text

Partial Public Class Frm11
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block runs the base Dispose even when disposing the component container
        ' throws, so the form's own resources are still released.
        Try
            ' Designer components are disposed only on an explicit Dispose call; when disposing is
            ' False, only the base cleanup runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent must run before anything else, since every handler in this class touches
    ''' the controls it creates.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' WithEvents lets methods attach with Handles clauses; Numericdt is Public while the other
    ''' fields are Friend, so only it is reachable outside the assembly.
    ''' </summary>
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
    Friend WithEvents TextBox74 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents TextBox225 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents WaveformPlot3 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents WaveformPlot4 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents WaveformPlot5 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents WaveformPlot6 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents 关键数据随时间的变化曲线ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Public WithEvents Numericdt As NationalInstruments.UI.WindowsForms.NumericEdit

    Private Sub Frm11_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tormerel_graph0 = New TORMEREL_Graph_Menu(WaveformGraph1)         '右键菜单
        ' The vehicle name from settings is appended to the title only when it is non-empty.
        If My.Settings.AutoName <> "" Then Me.Text = Me.Text + "   当前车辆名称：" & My.Settings.AutoName
        ' Sending the graph to the back keeps any controls that overlap it drawn above it.
        Me.WaveformGraph1.SendToBack()
        '针对分辨率为1024*768的情况

        Dim objScreenSize As Rectangle
        objScreenSize = Screen.PrimaryScreen.Bounds
        ' Screens wider than 1024 pixels get a normal, centered window; a 1280-wide screen takes
        ' this branch, while a 1024-wide one falls through to Maximized.
        If (objScreenSize.Width > 1024) Then
            Me.WindowState = System.Windows.Forms.FormWindowState.Normal
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen '使窗口居中显示
        Else
            Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        End If

        ' Calling the click handler directly runs that menu action once at start-up, with the form
        ' rather than a menu item as sender, and before the saved indices below are restored.
        ToolStripMenuItem4_Click(sender, e)
        '载入上一次数据位置索引号
        Try
            ' Assignments stop at the first setting that throws, and the empty Catch hides it; if
            ' reading S112 fails, DataLoc(2) through DataLoc(5) keep their earlier values. DataLoc
            ' needs at least six slots, or the index error is swallowed the same way.
            DataLoc(0) = My.Settings.S110
            DataLoc(1) = My.Settings.S111
            DataLoc(2) = My.Settings.S112
            DataLoc(3) = My.Settings.S113
            DataLoc(4) = My.Settings.S114
            DataLoc(5) = My.Settings.S115
        Catch ex As Exception
        End Try

        '设置Tag用于计算工况参数中判断是否为倒车开始数
        Me.WaveformGraph1.Plots(0).Tag = "汽车前进车速"
        ' Plots 0 to 5 must all exist on WaveformGraph1, since these indexed lookups sit outside
        ' any Try.
        Me.WaveformGraph1.Plots(1).Tag = "转向盘转角"
        Me.WaveformGraph1.Plots(2).Tag = "转向盘力矩"
        Me.WaveformGraph1.Plots(3).Tag = "侧向加速度"
        Me.WaveformGraph1.Plots(4).Tag = "横摆角速度"
        Me.WaveformGraph1.Plots(5).Tag = "车身侧倾角"
        '添加工况数据模板
        DataGridView1.Rows.Clear()

        ' Clearing first keeps a repeated load from stacking templates; Add(9) appends nine rows,
        ' which the block below fills by row index 0 to 8 in column 0, each with a name and a
        ' bracketed unit.
        DataGridView1.Rows.Add(9)
        With DataGridView1
            .Item(0, 0).Value = "最高入桩车速/[km/h]"
            .Item(0, 1).Value = "桩中最低车速/[km/h]"
            .Item(0, 2).Value = "最高出桩车速/[km/h]"
            .Item(0, 3).Value = "通过时间/[s]"
            .Item(0, 4).Value = "最大方向盘力矩/[Nm]"
            .Item(0, 5).Value = "最大方向盘转角/[deg]"
            .Item(0, 6).Value = "最大侧向加速度/[m/s/s]"
            .Item(0, 7).Value = "最大侧倾角/[deg]"
            .Item(0, 8).Value = "最大横摆角速度/[deg/s]"
        End With

    End Sub

    Private Sub WaveformGraph1_CursorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WaveformGraph1.CursorChanged
        ' Cursors are matched by handle; the hand or horizontal-resize shape shows Labelgb99, and
        ' any other shape hides it.
        If (WaveformGraph1.Cursor.Handle = Cursors.Hand.Handle) Or (WaveformGraph1.Cursor.Handle = Cursors.SizeWE.Handle) Then '（双十字形或十字形）
            Me.Labelgb99.Visible = True                                                        '中线显示
        Else
            Me.Labelgb99.Visible = False
        End If
    End Sub


End Class
