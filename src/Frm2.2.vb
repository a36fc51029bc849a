' Ties a waveform graph to shared analysis state and to channel locations saved in settings. On
' load it attaches a right-click menu helper to WaveformGraph1, sizes the window from the screen
' width, runs ToolStripMenuItem4_Click, restores DataLoc from settings S20 to S25 and tags the
' first six plots. The all-data menu item passes the graph, its menu helper and the status strip
' to the fenxi_ shared fields, then calls DataIn(2). Only when that import goes ahead does it take
' the step value from fenxi_dt, save DataLoc back and set isOrigDataPlots. Closing the form runs
' Button15_Click_1.
Option Compare Text
Imports TORMEREL.TORMEREL_Graph_Menu
Imports TORMEREL.dataAnalysis
Imports NationalInstruments.Analysis.Dsp
Imports NationalInstruments.UI
Imports NationalInstruments.Analysis
Imports TORMEREL.TORMEREL_Data_Process
Imports TORMEREL.Delay
Partial Public Class Frm2
    Inherits System.Windows.Forms.Form

    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Private WithEvents XYGraph1 As NationalInstruments.UI.WindowsForms.ScatterGraph
    Private WithEvents Numericdt As NationalInstruments.UI.WindowsForms.NumericEdit
    Private WithEvents WaveformGraph1 As NationalInstruments.UI.WindowsForms.WaveformGraph
    Private WithEvents Led5 As NationalInstruments.UI.WindowsForms.Led
    Private WithEvents Led6 As NationalInstruments.UI.WindowsForms.Led
    Private WithEvents Led8 As NationalInstruments.UI.WindowsForms.Led
    Private WithEvents Led7 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents WaveformPlot7 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents 黑色底ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 白色底ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 读取当前车辆信息ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Labelgb99 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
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
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents INTESTs数据文件inToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MicrosoftExcelxlsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Labelshow As System.Windows.Forms.Label
    Friend WithEvents ToolStripTextBox2 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Step value copied from fenxi_dt after a data import and shown in Numericdt.
    ''' </summary>
    Dim Dt As Double
    ''' <summary>
    ''' Menu helper bound to WaveformGraph1 in Load and also handed out through
    ''' fenxi_tormerel_graph0.
    ''' </summary>
    Dim tormerel_graph0 As TORMEREL_Graph_Menu

    '事件处理程序
    Private Sub MainMenu_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)

    End Sub


    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs)

        ' Hide rather than Close keeps this form's state and does not raise FormClosed, so the
        ' handler run on exit is skipped here.
        Frm5.Show()
        Hide()
    End Sub
    Private Sub 所有数据ToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                ByVal e As System.EventArgs) _
                                                Handles 所有数据ToolStripMenuItem.Click

        ' The shared references are assigned before DataIn(2), so they stay set even when the
        ' import returns 1 or 2 and the handler exits early.
        fenxi_graph = WaveformGraph1
        ' tormerel_graph0 is created in Load, so it is Nothing if this runs before the form has
        ' loaded.
        fenxi_tormerel_graph0 = tormerel_graph0
        fenxi_StatusStrip = StatusStrip1

        ' The result of DataIn(2) picks the path: 1 leaves silently, 2 shows an import-error box,
        ' and 0 continues. Any other value also continues, because there is no Case Else.
        Select Case DataIn(2)
            Case 0

            Case 1

                Exit Sub

            Case 2

                MsgBox("文件导入错误！")
                Exit Sub
        End Select

        ' Reached only after a 0 or unlisted result. The timer is switched off and the new step is
        ' taken before the settings are written.
        plotTimer.Enabled = False
        Dt = fenxi_dt
        Numericdt.Value = Dt


        'XYGraph1窗口显示
        XYGraph1.Visible = False

        ' DataLoc(0) to DataLoc(5) go into the same S20 to S25 settings that Load reads back. Save
        ' writes them to disk, so the locations last into the next run.
        My.Settings.S20 = DataLoc(0)
        My.Settings.S21 = DataLoc(1)
        My.Settings.S22 = DataLoc(2)
        My.Settings.S23 = DataLoc(3)
        My.Settings.S24 = DataLoc(4)
        My.Settings.S25 = DataLoc(5)


        My.Settings.Save()

        ' Set only on the successful path, after the settings are saved.
        isOrigDataPlots = True

    End Sub

    Private Sub Numericdt_AfterChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles Numericdt.AfterChangeValue
        ' A step of exactly 0 turns the box red. Every other value, including negatives, restores
        ' white.
        If Numericdt.Value = 0 Then
            Numericdt.BackColor = System.Drawing.Color.Red
        Else
            Numericdt.BackColor = System.Drawing.Color.White
        End If
    End Sub
    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs)

    End Sub



    '退出
    Private Sub Frm2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing reuses the Button15_Click_1 handler and passes FormClosedEventArgs as plain
        ' EventArgs.
        Button15_Click_1(sender, e)
    End Sub

    '窗体加载
    Private Sub Form1sxsy_Load(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles MyBase.Load

        '设置intest_graph0为WaveformGraph1的右键菜单
        tormerel_graph0 = New TORMEREL_Graph_Menu(WaveformGraph1)

        ' The prompt goes into the first status-strip item, so StatusStrip1 must hold at least one
        ' item.
        StatusStrip1.Items(0).Text = "请导入要进行处理的数据，或开始采集！"


        ' The vehicle name is appended to the caption only when AutoName is set.
        If My.Settings.AutoName <> "" Then Text = Text + "   当前车辆名称：" + My.Settings.AutoName

        WaveformGraph1.SendToBack()

        '设置窗体大小
        Dim FrmSize As Rectangle = Screen.PrimaryScreen.Bounds
        ' A screen 1280 wide gives a normal, centred window. One exactly 1024 wide gives a
        ' maximised window.
        If FrmSize.Width > 1024 Then
            '分辨率大于1024*768
            Me.WindowState = FormWindowState.Normal
            Me.StartPosition = FormStartPosition.CenterScreen
        Else
            Me.WindowState = FormWindowState.Maximized

        End If
        ' Runs with Load's own sender and arguments, before DataLoc is restored from settings.
        ToolStripMenuItem4_Click(sender, e)
        '设置DataLoc
        Dim ex As Exception
        ' The first failing read jumps to the empty Catch. That entry and all later ones keep
        ' their earlier values, and Load carries on.
        Try
            DataLoc(0) = My.Settings.S20
            DataLoc(1) = My.Settings.S21
            DataLoc(2) = My.Settings.S22
            DataLoc(3) = My.Settings.S23
            DataLoc(4) = My.Settings.S24
            DataLoc(5) = My.Settings.S25

        Catch ex

        End Try

        ' The graph must have at least six plots. With fewer, indexing throws during Load.
        WaveformGraph1.Plots(0).Tag = "汽车前进速度"
        WaveformGraph1.Plots(1).Tag = "转向盘转角"
        WaveformGraph1.Plots(2).Tag = "横摆角速度"
        WaveformGraph1.Plots(3).Tag = "车身侧倾角"
        WaveformGraph1.Plots(4).Tag = "侧向加速度"
        WaveformGraph1.Plots(5).Tag = "汽车重心侧偏角"

    End Sub

    Private Sub WaveformGraph1_CursorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WaveformGraph1.CursorChanged
        ' Cursors are matched by handle against Hand and SizeWE. Or evaluates both comparisons
        ' every time.
        If WaveformGraph1.Cursor.Handle = Cursors.Hand.Handle Or WaveformGraph1.Cursor.Handle = Cursors.SizeWE.Handle Then  '游标为箭头或十字架时显示标签，否则隐藏
            Labelgb99.Visible = True
        Else
            Labelgb99.Visible = False
        End If
    End Sub

    Private Sub WaveformGraph1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles WaveformGraph1.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Right Then '右键

            ' The menu is placed at result.xmouse and result.ymouse, rounded by CInt, not at the
            ' event's e.X and e.Y.
            ContextMenuStrip1.Show(WaveformGraph1, CInt(result.xmouse), CInt(result.ymouse))
        End If


    End Sub


End Class
