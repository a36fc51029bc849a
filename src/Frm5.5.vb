' Option Compare Text makes every string comparison in this file case-insensitive. The form
' analyses steering-effort test runs. The waveform and torque graphs show runs 1–3 through
' dataAnalysis, and complexGraph draws the M-θ curve built from the two rows of one run, or all
' three runs at once. Whether complexGraph is visible decides which graph the filter dialog and
' the clipboard copies act on: SetComplexGraph shows it, and menu item 11 and the run buttons hide
' it. The two save handlers append the values in TextBox8 and TextBox5 to the Fs and Fm keys of an
' INI file. Both close paths save DataLoc into settings and set sp1Exit before SP1 is released and
' the form is disposed.
Option Compare Text

Imports System.IO
Imports NationalInstruments
Imports NationalInstruments.UI
Imports NationalInstruments.Analysis.Dsp
Imports NationalInstruments.Analysis.Dsp.Filters
Imports NationalInstruments.Analysis.Math
Imports NationalInstruments.Analysis.SignalGeneration
Imports NationalInstruments.Analysis.SpectralMeasurements


Partial Public Class Frm5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The menu item runs the same close sequence as Button11_Click.
    ''' </summary>
    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click

        Button11_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The three DataLoc entries are saved into settings S50–S52 before anything is released.
    ''' sp1Exit is set, then timeDelay(200) runs before SP1 is disposed, so the flag is already set
    ''' when the port goes away.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        My.Settings.S50 = DataLoc(0)
        My.Settings.S51 = DataLoc(1)
        My.Settings.S52 = DataLoc(2)
        My.Settings.Save()
        sp1Exit = True
        timeDelay(200)
        SP1.Dispose()
        SP1.Dispose()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel ' ends ShowDialog first: Mono leaves the menu disabled when a shown dialog is only disposed
        Me.Dispose(True)
    End Sub

    ''' <summary>
    ''' The form is hidden rather than closed, so its graphs and fields remain when it is shown
    ''' again.
    ''' </summary>
    Private Sub ToolStripMenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Frm6.Show()
        Me.Hide()
    End Sub

    Private Sub ToolStripMenuItem2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click

        DrawMS(1)
    End Sub
    ''' <summary>
    ''' Overlays runs 1–3 on one cleared complexGraph: run i goes to plot i-1, in lime, yellow and
    ''' red. A run that is Nothing or too short is skipped without a message, and the remaining runs
    ''' still draw.
    ''' </summary>
    Private Sub Draw3MS()
        Dim hp(-1, -1) As Double, xdata(), ydata() As Double, complexData() As ComplexDouble
        SetComplexGraph(False)
        Me.complexGraph.ClearData()
        Me.complexGraph.Plots(0).LineColor = System.Drawing.Color.Lime
        Me.complexGraph.Plots(1).LineColor = System.Drawing.Color.Yellow
        Me.complexGraph.Plots(2).LineColor = System.Drawing.Color.Red
        For i As Integer = 1 To 3
            dataAnalysis.GetData(i, hp)
            If Not hp Is Nothing Then
                ' Row 0 becomes xdata and row 1 becomes ydata. GenerateComplexData receives them y
                ' first, then x.
                xdata = ArrayOperation.CopyRow(hp, 0)
                ydata = ArrayOperation.CopyRow(hp, 1)
                ' An upper bound above 10 needs at least 12 points. For example, 11 points give an
                ' upper bound of 10 and are skipped here, while DrawMS would plot them.
                If (xdata.GetUpperBound(0) > 10) Then
                    complexData = GenerateComplexData(ydata, xdata)
                    Me.complexGraph.Plots(i - 1).PlotComplex(complexData)
                End If
            End If

        Next

    End Sub
    ''' <summary>
    ''' Plots one run on complexGraph, replacing all earlier curves. The run is refused when it is
    ''' Nothing or has fewer than 11 points. For example, 10 points give an upper bound of 9 and the
    ''' message, and 11 points give 10 and are drawn.
    ''' </summary>
    Private Sub DrawMS(ByVal index As Int32)
        Dim hp(-1, -1) As Double, xdata(), ydata() As Double, complexData() As ComplexDouble
        dataAnalysis.GetData(index, hp)
        ' A run not identified yet has no data and is told the same as a short one.
        If hp Is Nothing Then
            MsgBox("没有识别数据或识别的数据不够，请检查！")
            Exit Sub
        End If
        xdata = ArrayOperation.CopyRow(hp, 0)
        ydata = ArrayOperation.CopyRow(hp, 1)
        If (xdata.GetUpperBound(0) < 10) Then
            MsgBox("没有识别数据或识别的数据不够，请检查！")
            Exit Sub
        End If
        ' SetComplexGraph(False) runs before plotting, so the graph is visible with the θ and M
        ' captions and no arrows on the new curve.
        SetComplexGraph(False)
        Me.complexGraph.ClearData()
        complexData = GenerateComplexData(ydata, xdata)
        Me.complexGraph.PlotComplex(complexData)
    End Sub

    ''' <summary>
    ''' Replaces the caller's array through ByRef with a second-order Bessel low-pass output, using
    ''' sampling frequency 100 and cutoff 0.125. A new filter is built on each call, so no filter
    ''' state carries from one array to the next.
    ''' </summary>
    Private Sub Smooth(ByRef array0() As Double)
        Dim bLowFilter As New BesselLowpassFilter(2, 100, 0.125)
        array0 = bLowFilter.FilterData(array0)
    End Sub

    ''' <summary>
    ''' Either branch leaves complexGraph visible, which makes the selection and copy handlers work
    ''' on it. Demo puts stealth arrows on plot 0 and clears the axis captions. Otherwise arrows are
    ''' removed and the θ(°) and M,N.m captions are set.
    ''' </summary>
    Private Sub SetComplexGraph(ByVal Demo As Boolean)
        Me.complexGraph.Visible = True
        If (Demo) Then
            Me.complexGraph.Plots(0).ArrowStyle = NationalInstruments.UI.ArrowStyle.EmptyStealth
            Me.complexGraph.Caption = "转向轻便性行使路径"
            DirectCast(Me.complexGraph.XAxes(0), ComplexAxis).Caption = ""
            DirectCast(Me.complexGraph.YAxes(0), ComplexAxis).Caption = ""
        Else
            Me.complexGraph.Plots(0).ArrowStyle = NationalInstruments.UI.ArrowStyle.None
            Me.complexGraph.Caption = "M-θ曲线"
            DirectCast(Me.complexGraph.XAxes(0), ComplexAxis).Caption = "θ(°)"
            DirectCast(Me.complexGraph.YAxes(0), ComplexAxis).Caption = "M,N.m"
        End If
    End Sub
    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click

        DrawMS(2)
    End Sub

    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click

        DrawMS(3)
    End Sub

    ''' <summary>
    ''' Hiding complexGraph switches the selection and copy handlers back to the waveform and torque
    ''' graphs.
    ''' </summary>
    Private Sub ToolStripMenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem11.Click
        Me.complexGraph.Visible = False
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vsd0 = 0
        Vzj0 = 0
        Vlj0 = 0 ''选定的速度
    End Sub

    ''' <summary>
    ''' The visible graph and its xyType string are set on FrmFilter before ShowDialog, so the
    ''' dialog has them when it opens.
    ''' </summary>
    Private Sub 选择ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 选择ToolStripMenuItem.Click

        If Me.complexGraph.Visible = False Then
            FrmFilter.xyType = "graph"
            FrmFilter.Cwgraph = Me.WaveformGraph1
            FrmFilter.ShowDialog()
        Else
            FrmFilter.xyType = "Complexgraph"
            FrmFilter.ComplexGraph = Me.complexGraph
            FrmFilter.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Run 1 view. Numericdt sets fenxi_dt, which is the x step of the plot, and the torque limits
    ''' are saved to settings. With Led4 on, every row of run 1 is plotted from x = 0. For example,
    ''' with fenxi_dt = 0.01, sample k sits at x = 0.01·k. Clearing isOrigDataPlots records that the
    ''' raw-data view is no longer shown.
    ''' </summary>
    Private Sub button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button12.Click
        Dim data1(-1, -1) As Double
        Me.complexGraph.Visible = False
        fenxi_dt = Numericdt.Value
        My.Settings.TorqHi = NumericEdit2.Value
        My.Settings.TorqLo = NumericEdit3.Value
        My.Settings.Save()
        If Led4.Value = False Then
            findata(5, 1)
        Else
            GetData(1, data1)
            fenxi_graph.PlotYMultiple(data1, DataOrientation.AlongRows, 0, fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

    ''' <summary>
    ''' Same as button12 for run 2 with Led5, but the torque limits are not saved.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dim data1(-1, -1) As Double
        Me.complexGraph.Visible = False
        fenxi_dt = Numericdt.Value

        If Led5.Value = False Then
            findata(5, 2)
        Else
            GetData(2, data1)
            fenxi_graph.PlotYMultiple(data1, DataOrientation.AlongRows, 0, fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

    ''' <summary>
    ''' Same as Button13 for run 3, switched by Led6.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Dim data1(-1, -1) As Double
        Me.complexGraph.Visible = False
        fenxi_dt = Numericdt.Value

        If Led6.Value = False Then
            findata(5, 3)
        Else
            GetData(3, data1)
            fenxi_graph.PlotYMultiple(data1, DataOrientation.AlongRows, 0, fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

    ''' <summary>
    ''' Both result boxes must be filled. Each save appends to the file instead of overwriting: the
    ''' stored Fs and Fm values are read and the new value is added after a semicolon. For example,
    ''' a stored Fs of "12.3" and TextBox8 "14.1" give "12.3;14.1". Labelshow serves as scratch and
    ''' ends up showing the old Fm.
    ''' </summary>
    Private Sub 另存为ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 另存为ToolStripMenuItem.Click
        If Trim(TextBox5.Text) = "" Or Trim(TextBox8.Text) = "" Then
            MsgBox("实验没做完整！")
            Exit Sub
        End If
        SaveFileDialog1.Filter = "设置文件(*.ini)|*.ini"
        SaveFileDialog1.InitialDirectory = Application.StartupPath & "\pinfen"
        SaveFileDialog1.CheckFileExists = False

        Dim intests As Integer
        intests = SaveFileDialog1.ShowDialog()
        If (intests = DialogResult.Cancel) Then
            Exit Sub
        End If
        Dim fPath As String
        fPath = SaveFileDialog1.FileName
        Dim nstr, nstr1 As String
        Try
            nstr = ""
            Dim fInfo As New FileInfo(fPath)
            ' A new file gets the text "Result" first, so SetKey has a file to write into.
            If fInfo.Exists Then
                nstr = GetKey("Lab5-ZXQBX", "Fs", fPath)
            Else
                nstr = ""
                My.Computer.FileSystem.WriteAllText(fPath, "Result", False)
            End If

            Labelshow.Text = Trim(nstr)
            If Len(Labelshow.Text) = 0 Then
                nstr1 = Trim(TextBox8.Text)
            Else
                nstr1 = Labelshow.Text & ";" & Trim(TextBox8.Text)
            End If
            ' FileInfo caches its state from the first Exists read. After the file was created
            ' above, this still reports False, so a new file's Fm starts empty.
            If fInfo.Exists Then
                nstr = GetKey("Lab5-ZXQBX", "Fm", fPath)
            Else
                nstr = ""
            End If

            Labelshow.Text = Trim(nstr)
            If Len(Labelshow.Text) = 0 Then
                nstr = Trim(TextBox5.Text)
            Else
                nstr = Labelshow.Text & ";" & Trim(TextBox5.Text)
            End If
            ' TextBox8 feeds Fs and TextBox5 feeds Fm, both under section Lab5-ZXQBX.
            SetKey("Lab5-ZXQBX", "Fs", nstr1, fPath)
            SetKey("Lab5-ZXQBX", "Fm", nstr, fPath)
            MsgBox("存储成功")

        Catch ex As Exception
            MsgBox("发生错误！")
        End Try
    End Sub

    ''' <summary>
    ''' Same append rule as Save As, with no dialog. The file is picked by today's date, so repeated
    ''' saves on one day build one semicolon list per key.
    ''' </summary>
    Private Sub 保存ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存ToolStripMenuItem.Click
        Dim nstr, nstr1 As String
        If Trim(TextBox5.Text) = "" Or Trim(TextBox8.Text) = "" Then
            MsgBox("实验没做完整！")
            Exit Sub
        End If
        Try


            ' Every save on one day goes to the same "<yyyy-MM-dd>alltest.ini".
            Dim fPath As String = Application.StartupPath & "\pinfen\" & Format(Now.Date, "yyyy-MM-dd") & "alltest.ini"
            Dim fInfo As New FileInfo(fPath)
            nstr = ""
            If fInfo.Exists Then
                nstr = GetKey("Lab5-ZXQBX", "Fs", fPath)
            Else
                nstr = ""
            End If

            Labelshow.Text = Trim(nstr)
            If Len(Labelshow.Text) = 0 Then
                nstr1 = Trim(TextBox8.Text)
            Else
                nstr1 = Labelshow.Text & ";" & Trim(TextBox8.Text)
            End If
            If fInfo.Exists Then
                nstr = GetKey("Lab5-ZXQBX", "Fm", fPath)
            Else
                nstr = ""
            End If

            Labelshow.Text = Trim(nstr)
            If Len(Labelshow.Text) = 0 Then
                nstr = Trim(TextBox5.Text)
            Else
                nstr = Labelshow.Text & ";" & Trim(TextBox5.Text)
            End If
            ' The file is created only after both old values have been read. An existing file
            ' keeps its other content and only the two keys are rewritten.
            If Not fInfo.Exists Then
                My.Computer.FileSystem.WriteAllText(fPath, "Result", False)
            End If
            SetKey("Lab5-ZXQBX", "Fs", nstr1, fPath)
            SetKey("Lab5-ZXQBX", "Fm", nstr, fPath)
            MsgBox("存储成功")

        Catch ex As Exception
            MsgBox("发生错误")
        End Try
    End Sub

    Private Sub Buttonstart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Same close sequence as Button11_Click, except that SP1 is closed before it is disposed and
    ''' MyBase.Dispose() releases the form.
    ''' </summary>
    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        My.Settings.S50 = DataLoc(0)
        My.Settings.S51 = DataLoc(1)
        My.Settings.S52 = DataLoc(2)
        My.Settings.Save()
        sp1Exit = True
        timeDelay(200)
        SP1.Close()
        SP1.Dispose()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel ' ends ShowDialog first: Mono leaves the menu disabled when a shown dialog is only disposed
        MyBase.Dispose()

    End Sub

    Private Sub TextBox38_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub Toolstart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Toolstart.Click

    End Sub

    Private Sub Toolclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Toolclose.Click

    End Sub

    Private Sub 返回原始数据ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 返回原始数据ToolStripMenuItem.Click
        Try
            ' Any error, for example when no data is loaded yet, is shown. isOrigDataPlots then
            ' stays as it was, because it is set last.
            Me.WaveformGraph1.Plots(1).PlotY(fenxi_data1)
            ' Plot 1 takes fenxi_data1, plot 0 takes fenxi_data0 and plot 2 takes fenxi_data2.
            Me.WaveformGraph1.Plots(0).PlotY(fenxi_data0)
            Me.WaveformGraph1.Plots(2).PlotY(fenxi_data2)
            Me.Cursor = Cursors.Arrow
            Me.tormerel_graph0.AddCursors(2, Color.FromArgb(255, 0, 255), 0)
            isOrigDataPlots = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "绘图失败")
        End Try

    End Sub

    ''' <summary>
    ''' Clicking the label shows or hides plot 0 and greys the label while the plot is hidden.
    ''' AutoScaleExact fits the Y range once and Fixed then holds that range, so later data changes
    ''' do not rescale the axis.
    ''' </summary>
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        Me.WaveformGraph1.Plots(0).Visible = Not Me.WaveformGraph1.Plots(0).Visible
        Me.Label2.ForeColor = IIf(Me.WaveformGraph1.Plots(0).Visible, Color.Black, Color.Gray)
        Me.WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleExact
        Me.WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.Fixed
    End Sub

    ''' <summary>
    ''' Same toggle and rescale for plot 1.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        Me.WaveformGraph1.Plots(1).Visible = Not Me.WaveformGraph1.Plots(1).Visible
        Me.Label1.ForeColor = IIf(Me.WaveformGraph1.Plots(1).Visible, Color.Black, Color.Gray)
        Me.WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleExact
        Me.WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.Fixed
    End Sub

    ''' <summary>
    ''' Same toggle and rescale for plot 2.
    ''' </summary>
    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        Me.WaveformGraph1.Plots(2).Visible = Not Me.WaveformGraph1.Plots(2).Visible
        Me.Label3.ForeColor = IIf(Me.WaveformGraph1.Plots(2).Visible, Color.Black, Color.Gray)
        Me.WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleExact
        Me.WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.Fixed
    End Sub

    ''' <summary>
    ''' Copies the graph as it appears on screen: tormerel_graph0 through CopyGraph(False, 0), or an
    ''' image of complexGraph.
    ''' </summary>
    Private Sub 黑色背景ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 黑色背景ToolStripMenuItem.Click
        If Me.complexGraph.Visible = False Then
            Me.tormerel_graph0.CopyGraph(False, 0)
        Else
            Clipboard.Clear()
            Clipboard.SetImage(Me.complexGraph.ToImage)
        End If

    End Sub

    ''' <summary>
    ''' Copies with a white plot area. While the image is taken, a single curve is drawn black so it
    ''' shows on white, and its colour is restored afterwards. With three curves from Draw3MS the
    ''' colours stay as they are. The area is always set back to black.
    ''' </summary>
    Private Sub 白色背景ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 白色背景ToolStripMenuItem.Click
        Dim lineColor As Color
        If Me.complexGraph.Visible = False Then
            Me.tormerel_graph0.CopyGraph(True, 0)
        Else
            Me.complexGraph.PlotAreaColor = Color.White
            If Me.complexGraph.Plots.Count = 1 Then
                lineColor = Me.complexGraph.Plots(0).LineColor
                Me.complexGraph.Plots(0).LineColor = Color.Black
            End If
            Clipboard.Clear()
            Clipboard.SetImage(Me.complexGraph.ToImage)
            Me.complexGraph.PlotAreaColor = Color.Black
            If Me.complexGraph.Plots.Count = 1 Then
                Me.complexGraph.Plots(0).LineColor = lineColor
            End If
        End If

    End Sub

    Private Sub ToolStripMenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem15.Click
        FrmSet.ShowDialog()
    End Sub

    Private Sub WaveformGraph1_PlotDataChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.XYPlotDataChangedEventArgs) Handles WaveformGraph1.PlotDataChanged

    End Sub

    Private Sub 关于ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关于ToolStripMenuItem.Click
        FrmAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' This and the following toolbar buttons call the matching menu handlers, so a button and its
    ''' menu item run the same code.
    ''' </summary>
    Private Sub 帮助LToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 帮助LToolStripButton.Click
        关于ToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        选择ToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        满幅显示ToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripSplitButton1_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton1.ButtonClick
        XToolStripMenuItem2_Click(sender, e)
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        XY平移ToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        XToolStripMenuItem2_Click(sender, e)
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Y放大ToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        XYToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        ToolStripMenuItem4_Click(sender, e)
    End Sub

    Private Sub 复制CToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 复制CToolStripButton.Click
        黑色背景ToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub 打开OToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打开OToolStripButton.Click
        所有数据ToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Export needs at least 10 x values in plot 1 of fenxi_graph. An exception while reading them,
    ''' for example before any data is loaded, gets the same message.
    ''' </summary>
    Private Sub INTESTs数据文件inToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles INTESTs数据文件inToolStripMenuItem.Click
        Dim saveFile As DialogResult
        Dim fpath As String
        Try
            If dataAnalysis.fenxi_graph.Plots(1).GetXData.GetLength(0) < 10 Then
                MsgBox("请先导入数据！")
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("请先导入数据！")
            Exit Sub
        End Try

        SaveFileDialog1.Filter = "数据文件(*.in)|*.in"
        SaveFileDialog1.InitialDirectory = IO.Directory.GetCurrentDirectory
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.Title = "请指定存储数据文件的路径及文件名称："
        SaveFileDialog1.DefaultExt = ".in"
        saveFile = SaveFileDialog1.ShowDialog()
        If saveFile <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        Else

            fpath = SaveFileDialog1.FileName

            ' Save2in receives the chosen path. Only when it returns True is save.in from the
            ' startup folder copied onto that path, so the exported file holds whatever save.in
            ' contains at that moment.
            If Save2in(fpath) = True Then
                FileSystem.FileCopy(Application.StartupPath & "\save.in", fpath)
                MsgBox("数据导出成功！")
            Else
                MsgBox("导出数据失败！")
            End If
        End If

    End Sub


End Class
