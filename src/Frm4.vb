' Drives one test screen. It imports a data file through the shared dataAnalysis module, lets the
' user mark each of six runs with cursors on WaveformGraph1, and passes each run to
' dataAnalysis.findata(4, n); once a side's three runs are done, it writes that side through
' result. Load builds the graph-menu object, places the cursors and restores the imported channel
' columns from My.Settings S40 to S43, and both import and closing save them back. The import
' handler points dataAnalysis at this form's graph, menu object and status bar, and the run
' buttons replot through that graph, so an import is expected first.
Option Compare Text

Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms

''' <summary>
''' 转向回正性试验: six runs, three turning left (Led1 to Led3) and three turning right (Led4 to
''' Led6). For each run the three cursors mark, in time order, the release, the start of the
''' steady part and the end of the run; findata(4, n) and calculate4 fill the run's column of
''' TableLayoutPanel2.
''' </summary>
Partial Public Class Frm4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Created in Load and used by every graph-menu handler, so it is Nothing until the form has
    ''' loaded.
    ''' </summary>
    Dim tormerel_graph0 As TORMEREL_Graph_Menu     '定义图形命令操作对象

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Frm4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Must come before the call below, which adds the cursors through this object.
        tormerel_graph0 = New TORMEREL_Graph_Menu(WaveformGraph1)
        StatusStrip1.Items(0).Text = "请导入要进行处理的数据，或开始采集！"
        If My.Settings.AutoName <> "" Then
            Me.Text = Me.Text & "   当前车辆名称：" & My.Settings.AutoName
        End If
        ' Reuses the menu handler so the form opens with the same three cursors the menu would
        ' add.
        ToolStripMenuItem4_Click(sender, e)
        ' Exit saves DataLoc back to S40 to S43, so it starts from this module's own columns.
        dataAnalysis.DataLoc(0) = My.Settings.S40
        dataAnalysis.DataLoc(1) = My.Settings.S41
        dataAnalysis.DataLoc(2) = My.Settings.S42
        dataAnalysis.DataLoc(3) = My.Settings.S43
        ' CheckedChanged fires only on a change, so result.gdi is seeded here to match the radio
        ' button's initial state.
        result.gdi = RadioButton2.Checked
    End Sub

    Private Sub 所有数据ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 所有数据ToolStripMenuItem.Click
        ' Set before DataIn so the shared module works with this form's graph, cursor menu and
        ' status bar rather than those of another module that used it earlier.
        dataAnalysis.fenxi_graph = WaveformGraph1
        dataAnalysis.fenxi_tormerel_graph0 = tormerel_graph0
        dataAnalysis.fenxi_StatusStrip = StatusStrip1
        ' A return code of 1 leaves quietly and 2 reports a failed import; any other value carries
        ' on to take the time step and save the columns.
        Select Case dataAnalysis.DataIn(4)
            Case 1
                Return
            Case 2
                MsgBox("文件导入错误！", vbOKOnly)
                Return
        End Select
        ' Shows the time step dataAnalysis holds after the import; Button1_Click reads it back
        ' from this box, so editing it changes the step used for later runs.
        Numericdt.Value = dataAnalysis.fenxi_dt
        ' FrmCHsel offers these columns again on the next import.
        My.Settings.S40 = dataAnalysis.DataLoc(0)
        My.Settings.S41 = dataAnalysis.DataLoc(1)
        My.Settings.S42 = dataAnalysis.DataLoc(2)
        My.Settings.S43 = dataAnalysis.DataLoc(3)
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Button n is run n. With its Led off the run is identified and computed; with it on the
    ''' stored run is plotted again.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click, Button5.Click, Button6.Click
        ' "Button" is six characters, so Mid from position 7 leaves the run number: for example,
        ' "Button4" gives "4" and n = 4.
        Dim n As Integer = Val(Mid(CType(sender, Button).Name, 7))
        ' Finds the Led by name among GroupBox1's direct controls, so Led1 to Led6 must sit
        ' directly in that group box.
        Dim myled As Led = GroupBox1.Controls("Led" & n)
        Dim data(-1, -1) As Double
        ' These shared fields give dataAnalysis the run's Led, button and the current time step
        ' before GetData or findata is called.
        dataAnalysis.fenxi_led(n) = myled
        dataAnalysis.fenxi_button(n) = sender
        dataAnalysis.fenxi_dt = Numericdt.Value
        If myled.Value Then
            dataAnalysis.GetData(n, data)
            ' DataInRows plots each row of data as its own trace, starting at x = 0 and stepping
            ' by fenxi_dt.
            dataAnalysis.fenxi_graph.PlotYMultiple(data, DataOrientation.DataInRows, 0, dataAnalysis.fenxi_dt)
            Exit Sub
        End If
        dataAnalysis.findata(4, n)
        ' Once a side's three runs are lit, calculate4 has set that side's figures: the left side
        ' is result.RL 0 and the right side 1.
        If n <= 3 And Led1.Value And Led2.Value And Led3.Value Then
            result.RL = 0
            result.writeresult(4)
        ElseIf n > 3 And Led4.Value And Led5.Value And Led6.Value Then
            result.RL = 1
            result.writeresult(4)
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        result.gdi = RadioButton2.Checked
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Try
            ' Redraws the four channels and the mark series into plots 0 to 4, then restores the
            ' cursors; any exception is shown in a message box rather than left unhandled.
            WaveformGraph1.Plots(0).PlotY(dataAnalysis.fenxi_data0)
            WaveformGraph1.Plots(1).PlotY(dataAnalysis.fenxi_data1)
            WaveformGraph1.Plots(2).PlotY(dataAnalysis.fenxi_data2)
            WaveformGraph1.Plots(3).PlotY(dataAnalysis.fenxi_data3)
            WaveformGraph1.Plots(4).PlotY(dataAnalysis.fenxi_Mark)
            tormerel_graph0.AddCursors(3, Color.FromArgb(255, 0, 255), 0)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "绘图失败")
        End Try
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Saves the same column choice as the import handler, so it is kept even when no import
        ' happened after Load.
        My.Settings.S40 = dataAnalysis.DataLoc(0)
        My.Settings.S41 = dataAnalysis.DataLoc(1)
        My.Settings.S42 = dataAnalysis.DataLoc(2)
        My.Settings.S43 = dataAnalysis.DataLoc(3)
        My.Settings.Save()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel ' ends ShowDialog first: Mono leaves the menu disabled when a shown dialog is only disposed
        Me.Dispose()
    End Sub

    Private Sub Frm4_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing from the title bar follows the same path as Button7, so the columns are saved
        ' either way.
        Button7_Click(sender, e)
    End Sub

    ''' <summary>
    ''' This and the handlers below each forward one graph-menu command to tormerel_graph0, always
    ''' passing 0 as the last argument.
    ''' </summary>
    Private Sub 黑色底ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 黑色底ToolStripMenuItem.Click
        tormerel_graph0.CopyGraph(False, 0)
    End Sub

    Private Sub 白色底ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 白色底ToolStripMenuItem.Click
        tormerel_graph0.CopyGraph(True, 0)
    End Sub

    Private Sub 满幅显示ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 满幅显示ToolStripMenuItem.Click
        tormerel_graph0.AutoScale("XY", 0)
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        tormerel_graph0.AddCursors(3, Color.FromArgb(255, 0, 255), 0)
    End Sub

    Private Sub XToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XToolStripMenuItem1.Click
        tormerel_graph0.PanXY("X", 0)
    End Sub

    Private Sub Y方向平移ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Y方向平移ToolStripMenuItem.Click
        tormerel_graph0.PanXY("y", 0)
    End Sub

    Private Sub XY平移ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XY平移ToolStripMenuItem.Click
        tormerel_graph0.PanXY("XY", 0)
    End Sub

    Private Sub XToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XToolStripMenuItem2.Click
        tormerel_graph0.ZoomXY("x", 0)
    End Sub

    Private Sub Y放大ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Y放大ToolStripMenuItem.Click
        tormerel_graph0.ZoomXY("y", 0)
    End Sub

    Private Sub XYToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XYToolStripMenuItem.Click
        tormerel_graph0.ZoomXY("xy", 0)
    End Sub

    Private Sub 网格开关ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 网格开关ToolStripMenuItem.Click
        tormerel_graph0.GridOnOff(0)
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        tormerel_graph0.ClearData(0)
    End Sub

    Private Sub 自动范围ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 自动范围ToolStripMenuItem.Click
        tormerel_graph0.AutoScale("x", 0)
    End Sub

    Private Sub 指定范围ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 指定范围ToolStripMenuItem.Click
        tormerel_graph0.SetRange("x", 0)
    End Sub

    Private Sub 自动ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 自动ToolStripMenuItem.Click
        tormerel_graph0.AutoScale("Y", 0)
    End Sub

    Private Sub 指定范围ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 指定范围ToolStripMenuItem1.Click
        tormerel_graph0.SetRange("Y", 0)
    End Sub
End Class
