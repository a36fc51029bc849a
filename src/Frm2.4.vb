' Builds a Word report from the results shown on the form, plots the analysis channels, saves data
' locations to settings and toggles plot visibility. Option Compare Text makes string comparisons
' in this file case-insensitive. The report button works only after all ten LEDs are lit. It
' copies the text boxes and their left/right averages into bookmarks of a template. It then pastes
' an XYGraph1 image that Copyxygraph puts on the clipboard. Button2 and the original-data menu
' both plot onto graphs and set isOrigDataPlots, which records which kind of data is currently
' drawn.
Option Compare Text

Imports System.IO

Imports NationalInstruments.UI
Imports NationalInstruments.Analysis.Math
Imports NationalInstruments.Analysis.Dsp
Imports NationalInstruments.Analysis.Conversion
Imports System.Math
Imports System.Drawing

Partial Public Class Frm2
    Inherits System.Windows.Forms.Form


    Private Sub Button16_Click(sender As System.Object, e As System.EventArgs) Handles Button16.Click
        '生成报告按钮
        Try
            ' Or evaluates every operand. Any unlit LED shows the message and nothing is written.
            If (Led1.Value = False Or Led2.Value = False Or Led3.Value = False Or Led4.Value = False Or Led5.Value = False Or Led6.Value = False Or Led7.Value = False Or Led8.Value = False Or Led9.Value = False Or Led10.Value = False) Then
                MsgBox("请先识别数据，并进行计算，然后再生成报告", vbOKOnly)
            Else
                Dim BOOKMARK As String

                Dim wordapp As Object '声明Wd为Word应用程序变量 
                Dim wordDoc As Object
                Dim bkrange As Object

                ' Late binding through CreateObject needs Word installed. The window is made
                ' visible so the user sees the report being filled.
                wordapp = CreateObject("Word.Application")    '确定Wd是Word应用程序变量 
                wordapp.Visible = True

                ' The template under report\module is filled in memory and later saved under a new
                ' name by SaveAs, so the template file on disk is not changed.
                wordDoc = wordapp.Documents.open(Application.StartupPath + "\report\module\temp2.doc")


                BOOKMARK = Now   '取当前时间
                ' Assigning Range.Text replaces the bookmark's content. A missing bookmark raises
                ' an error that the Catch below turns into a message box.
                bkrange = wordDoc.Bookmarks("time").Range
                bkrange.Text = BOOKMARK
                BOOKMARK = TextBox6.Text
                bkrange = wordDoc.Bookmarks("Trl").Range
                bkrange.Text = BOOKMARK
                BOOKMARK = TextBox11.Text
                bkrange = wordDoc.Bookmarks("Trr").Range
                bkrange.Text = BOOKMARK


                bkrange = wordDoc.Bookmarks("Travg").Range
                ' Val reads the leading numeric part and gives 0 for text without one. For
                ' example, 1.2 and 1.5 give "1.35", while "3.1" and an empty box give "1.55".
                BOOKMARK = ((Val(TextBox11.Text) + Val(TextBox6.Text)) / 2).ToString("0.00")
                bkrange.Text = BOOKMARK

                bkrange = wordDoc.Bookmarks("trpl").Range
                BOOKMARK = TextBox16.Text
                bkrange.Text = BOOKMARK
                bkrange = wordDoc.Bookmarks("trpr").Range
                BOOKMARK = TextBox21.Text
                bkrange.Text = BOOKMARK

                bkrange = wordDoc.Bookmarks("trpavg").Range
                BOOKMARK = ((Val(TextBox21.Text) + Val(TextBox16.Text)) / 2).ToString("0.00")
                bkrange.Text = BOOKMARK

                bkrange = wordDoc.Bookmarks("stll").Range
                BOOKMARK = TextBox26.Text
                bkrange.Text = BOOKMARK
                bkrange = wordDoc.Bookmarks("stlr").Range
                BOOKMARK = TextBox31.Text
                bkrange.Text = BOOKMARK

                bkrange = wordDoc.Bookmarks("stlavg").Range
                ' The percent sign is stripped before averaging, so "12%" and "14%" give "13.00"
                ' with no sign.
                BOOKMARK = ((Val(Replace(TextBox31.Text, "%", "")) + Val(Replace(TextBox26.Text, "%", ""))) / 2).ToString("0.00")
                bkrange.Text = BOOKMARK

                bkrange = wordDoc.Bookmarks("tayl").Range
                BOOKMARK = TextBox36.Text
                bkrange.Text = BOOKMARK
                bkrange = wordDoc.Bookmarks("tayr").Range
                BOOKMARK = TextBox41.Text
                bkrange.Text = BOOKMARK

                bkrange = wordDoc.Bookmarks("tayavg").Range
                BOOKMARK = ((Val(TextBox41.Text) + Val(TextBox36.Text)) / 2).ToString("0.00")
                bkrange.Text = BOOKMARK

                bkrange = wordDoc.Bookmarks("Erl").Range
                BOOKMARK = TextBox46.Text
                bkrange.Text = BOOKMARK
                bkrange = wordDoc.Bookmarks("Err").Range
                BOOKMARK = TextBox51.Text
                bkrange.Text = BOOKMARK

                bkrange = wordDoc.Bookmarks("Eravg").Range
                BOOKMARK = ((Val(TextBox51.Text) + Val(TextBox46.Text)) / 2).ToString("0.00")
                bkrange.Text = BOOKMARK

                bkrange = wordDoc.Bookmarks("Eayl").Range
                BOOKMARK = TextBox56.Text
                bkrange.Text = BOOKMARK
                bkrange = wordDoc.Bookmarks("Eayr").Range
                BOOKMARK = TextBox61.Text
                bkrange.Text = BOOKMARK

                bkrange = wordDoc.Bookmarks("Eayavg").Range
                BOOKMARK = ((Val(TextBox61.Text) + Val(TextBox56.Text)) / 2).ToString("0.00")
                bkrange.Text = BOOKMARK

                bkrange = wordDoc.Bookmarks("TBl").Range
                BOOKMARK = TextBox66.Text
                bkrange.Text = BOOKMARK
                bkrange = wordDoc.Bookmarks("TBr").Range
                BOOKMARK = TextBox71.Text
                bkrange.Text = BOOKMARK

                bkrange = wordDoc.Bookmarks("TBavg").Range
                BOOKMARK = ((Val(TextBox71.Text) + Val(TextBox66.Text)) / 2).ToString("0.00")
                bkrange.Text = BOOKMARK

                '按钮触发复制图片
                平均橫摆角速度与车速关系图ToolStripMenuItem_Click(sender, e)
                ' The image goes onto the clipboard with a white plot area. The clipboard must not
                ' change before the Paste into pic1 below.
                Copyxygraph(True)

                bkrange = wordDoc.Bookmarks("pic1").Range
                bkrange.Paste()

                ' Clearing the references afterwards only drops the .NET handles. Word stays open
                ' with the saved document, since Quit is never called.
                wordDoc.SaveAs(Application.StartupPath + "\report2.doc")

                bkrange = Nothing
                wordDoc = Nothing
                wordapp = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' With BW true, the plot area is switched to white for the snapshot and then set back to
    ''' black. With BW false, the graph is copied with its current colors.
    ''' </summary>
    Private Sub Copyxygraph(ByVal BW As Boolean)
        '曲线属性窗口点击按钮时应该传入input=true
        If BW Then
            XYGraph1.PlotAreaColor = Color.White
            ' The clipboard is emptied first, so a failed ToImage leaves nothing stale to paste.
            Clipboard.Clear()
            Clipboard.SetImage(XYGraph1.ToImage())
            XYGraph1.PlotAreaColor = Color.Black
        Else
            Clipboard.Clear()
            Clipboard.SetImage(XYGraph1.ToImage())

        End If


    End Sub

    Private Sub Button12_Click(sender As System.Object, e As System.EventArgs)
        Dim str As String
        ' When the user picks a file, the text below is appended to it as two sections. Each
        ' section holds the trimmed values from TextBox36 and TextBox41.
        SaveFileDialog1.Filter = "设置文件(*.ini)|*.ini"
        SaveFileDialog1.InitialDirectory = System.Windows.Forms.Application.StartupPath & "\pinfen"

        SaveFileDialog1.ShowDialog()
        Dim filename As String = SaveFileDialog1.FileName
        str = vbCrLf & "[转角阶跃输入]" & vbCrLf & "[左转]" & vbCrLf & "T: " & Trim(TextBox36.Text)
        str = str & vbCrLf & "[右转]" & vbCrLf & "T: " & Trim(TextBox41.Text)

        Try
            My.Computer.FileSystem.WriteAllText(filename, str, True)
            MsgBox("存储成功！")
        Catch ex As Exception
            MsgBox(ex.Message, , "存储失败")
        End Try

    End Sub

    Private Sub 选择曲线ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 选择曲线ToolStripMenuItem.Click
        ' FrmFilter receives the graph through its shared members before the modal ShowDialog.
        ' Those members must be set first because ShowDialog blocks until the dialog closes.
        FrmFilter.xyType = "graph"
        FrmFilter.Cwgraph = Me.WaveformGraph1

        FrmFilter.ShowDialog()

    End Sub

    Private Sub ToolStripMenuItem2_Click_1(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Button15_Click_1(sender As System.Object, e As System.EventArgs) Handles Button15.Click
        ' The six DataLoc entries map in order onto settings S20 through S25. Save writes them to
        ' disk before the form is disposed below.
        My.Settings.S20 = DataLoc(0)
        My.Settings.S21 = DataLoc(1)
        My.Settings.S22 = DataLoc(2)
        My.Settings.S23 = DataLoc(3)
        My.Settings.S24 = DataLoc(4)
        My.Settings.S25 = DataLoc(5)
        My.Settings.Save()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel ' ends ShowDialog first: Mono leaves the menu disabled when a shown dialog is only disposed
        Me.Dispose()

    End Sub

    Private Sub ToolStripMenuItem2_Click_2(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Try
            'plot data to origData chart
            Me.WaveformGraph1.Plots.Item(1).PlotY(fenxi_data1)
            Me.WaveformGraph1.Plots.Item(0).PlotY(fenxi_data0)
            Me.WaveformGraph1.Plots.Item(2).PlotY(fenxi_data2)
            Me.WaveformGraph1.Plots.Item(3).PlotY(fenxi_data3)
            Me.WaveformGraph1.Plots.Item(4).PlotY(fenxi_data4)
            Me.WaveformGraph1.Plots.Item(5).PlotY(fenxi_data5)
            'Graph中的Channel6装的是数字量，用于显示所有标记符 (无标记通道时全为 0，与导入时一样)
            Me.WaveformGraph1.Plots.Item(6).PlotY(fenxi_Mark)
            '将鼠标设为箭头形状
            Me.Cursor = Cursors.Arrow
            tormerel_graph0.AddCursors(2, Color.FromArgb(255, 0, 255), 0)
            ' The flag records that WaveformGraph1 now shows the original channels. Button2 clears
            ' it when it draws its own data.
            isOrigDataPlots = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        '画斜坡数据图
        Dim xx(,) As Double = New Double(-1, -1) {}

        ' Led1 and Button2 are registered in slot 1 of the shared arrays, and the time step is
        ' taken from Numericdt, before findata or GetData runs.
        fenxi_led(1) = Me.Led1
        fenxi_button(1) = Me.Button2
        fenxi_dt = Numericdt.Value

        If Me.Led1.Value = False Then
            findata(2, 1)
            XYGraph1.Visible = False
        Else
            ' xx starts as an empty 0-by-0 array and is passed to GetData. PlotYMultiple then
            ' draws each row as one plot, with x starting at 0 and stepping by dt. With dt = 0.01,
            ' sample k lands at x = 0.01k.
            GetData(1, xx)
            XYGraph1.Visible = False
            fenxi_graph.PlotYMultiple(xx, DataOrientation.DataInRows, 0, fenxi_dt)   ' 画出所有的data,做对照
        End If
        isOrigDataPlots = False
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)
        Dim xx As NationalInstruments.UI.WindowsForms.Led
        ' Index i from 0 to 9 looks up control "Led(i+1)" by name. Caldata(i+1) runs only for lit
        ' LEDs.
        For i = 0 To 9
            xx = GroupBox1.Controls("Led" & i + 1)
            If xx.Value Then Caldata(i + 1)
        Next
    End Sub

    Private Sub Button16_Click_1(sender As System.Object, e As System.EventArgs) Handles Button16.Click
    End Sub

    Private Sub ToolStripMenuItem6_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem6.Click
        ' Process.Start opens the PDF with whatever program the system associates with .pdf files.
        Dim file As String = Application.StartupPath + "\bzdoc\2.pdf"
        System.Diagnostics.Process.Start(file)

    End Sub

    Private Sub XY平移ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles XY平移ToolStripMenuItem.Click
        tormerel_graph0.PanXY("XY", 0)

    End Sub

    Private Sub Label1_Click(sender As System.Object, e As System.EventArgs) Handles Label1.Click
        ' Clicking the label toggles plot 0. The label turns gray while the plot is hidden and
        ' black while it is shown.
        Me.WaveformGraph1.Plots(0).Visible = Not Me.WaveformGraph1.Plots(0).Visible
        Me.Label1.ForeColor = IIf(Me.WaveformGraph1.Plots(0).Visible = True, Color.Black, Color.Gray)

        ' Switching the Y axis mode away and back makes the axis recompute its autoscaled range
        ' for the plots that are now visible.
        Me.WaveformGraph1.YAxes.Item(0).Mode = AxisMode.AutoScaleLoose
        Me.WaveformGraph1.YAxes.Item(0).Mode = AxisMode.AutoScaleExact
    End Sub

    Private Sub Label2_Click(sender As System.Object, e As System.EventArgs) Handles Label2.Click
        ' The same toggle and rescale as Label1, here applied to plot 1.
        Me.WaveformGraph1.Plots(1).Visible = Not Me.WaveformGraph1.Plots(1).Visible
        Me.Label2.ForeColor = IIf(Me.WaveformGraph1.Plots(1).Visible = True, Color.Black, Color.Gray)

        Me.WaveformGraph1.YAxes.Item(0).Mode = AxisMode.AutoScaleLoose
        Me.WaveformGraph1.YAxes.Item(0).Mode = AxisMode.AutoScaleExact

    End Sub
End Class
