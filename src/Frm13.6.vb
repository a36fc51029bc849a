Option Compare Text

Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms

Partial Public Class Frm13
    Inherits System.Windows.Forms.Form

#Region "导入数据及识别"
    Private Sub 所有数据ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 所有数据ToolStripMenuItem.Click, 打开OToolStripButton.Click
        dataAnalysis.fenxi_graph = WaveformGraph1
        dataAnalysis.fenxi_tormerel_graph0 = tormerel_graph0
        dataAnalysis.fenxi_StatusStrip = StatusStrip1
        Select Case dataAnalysis.DataIn(13)
            Case 0 '导入成功
            Case 1 '用户取消
                Exit Sub
            Case 2
                MsgBox("文件导入错误！")
                Exit Sub
        End Select
        Dt = dataAnalysis.fenxi_dt
        Numericdt.Value = Dt
        My.Settings.S130 = dataAnalysis.DataLoc(0)
        My.Settings.S131 = dataAnalysis.DataLoc(1)
        My.Settings.S132 = dataAnalysis.DataLoc(2)
        My.Settings.S133 = dataAnalysis.DataLoc(3)
        My.Settings.S134 = dataAnalysis.DataLoc(4)
        My.Settings.S135 = dataAnalysis.DataLoc(5)
        My.Settings.Save()
        isOrigDataPlots = True
    End Sub

    ''' <summary>识别第 n 次数据（左转 1–3，右转 4–6）；已识别的再次点击只重画该次数据。</summary>
    Private Sub FindRun(ByVal n As Integer, ByVal led As Led, ByVal btn As Button)
        Dim dataPoints(-1, -1) As Double
        dataAnalysis.fenxi_led(n) = led
        dataAnalysis.fenxi_button(n) = btn
        dataAnalysis.fenxi_dt = Numericdt.Value
        If Not led.Value Then
            dataAnalysis.findata(13, n)
        Else
            dataAnalysis.GetData(n, dataPoints)
            dataAnalysis.fenxi_graph.PlotYMultiple(dataPoints, DataOrientation.DataInRows, 0, dataAnalysis.fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        FindRun(1, Led1, Button1)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        FindRun(2, Led2, Button2)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        FindRun(3, Led3, Button3)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        FindRun(4, Led4, Button4)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        FindRun(5, Led5, Button5)
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        FindRun(6, Led6, Button6)
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        Try
            WaveformGraph1.Plots(0).PlotY(dataAnalysis.fenxi_data0)
            WaveformGraph1.Plots(1).PlotY(dataAnalysis.fenxi_data1)
            WaveformGraph1.Plots(2).PlotY(dataAnalysis.fenxi_data2)
            WaveformGraph1.Plots(3).PlotY(dataAnalysis.fenxi_data3)
            WaveformGraph1.Plots(4).PlotY(dataAnalysis.fenxi_data4)
            WaveformGraph1.Plots(5).PlotY(dataAnalysis.fenxi_data5)
            Me.Cursor = Cursors.Arrow
            tormerel_graph0.AddCursors(2, Color.FromArgb(255, 0, 255), 0)
            isOrigDataPlots = True
        Catch ex As Exception
        End Try
    End Sub
#End Region

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        If Not Led1.Value Or Not Led2.Value Or Not Led3.Value Or Not Led4.Value Or Not Led5.Value Or Not Led6.Value Then
            MsgBox("请先识别数据，并进行计算，然后再生成报告")
            Exit Sub
        End If
        dataAnalysis.IsoReport(13, DataGridView1, WaveformGraph1)
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        My.Settings.S130 = dataAnalysis.DataLoc(0)
        My.Settings.S131 = dataAnalysis.DataLoc(1)
        My.Settings.S132 = dataAnalysis.DataLoc(2)
        My.Settings.S133 = dataAnalysis.DataLoc(3)
        My.Settings.S134 = dataAnalysis.DataLoc(4)
        My.Settings.S135 = dataAnalysis.DataLoc(5)
        My.Settings.Save()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel ' ends ShowDialog first: Mono leaves the menu disabled when a shown dialog is only disposed
        Me.Dispose()
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        WaveformGraph1.Plots(0).Visible = Not WaveformGraph1.Plots(0).Visible
        Label1.ForeColor = IIf(WaveformGraph1.Plots(0).Visible, Color.Black, Color.Gray)
        WaveformGraph1.YAxes(0).Mode = AxisMode.Fixed
        WaveformGraph1.YAxes(0).Mode = AxisMode.AutoScaleExact
    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click
        WaveformGraph1.Plots(1).Visible = Not WaveformGraph1.Plots(1).Visible
        Label5.ForeColor = IIf(WaveformGraph1.Plots(1).Visible, Color.Black, Color.Gray)
        WaveformGraph1.YAxes(0).Mode = AxisMode.Fixed
        WaveformGraph1.YAxes(0).Mode = AxisMode.AutoScaleExact
    End Sub

#Region "图形工具"
    Private Sub 满幅显示ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 满幅显示ToolStripMenuItem.Click, ToolStripButton1.Click
        tormerel_graph0.AutoScale("XY", 0)
    End Sub

    Private Sub XToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles XToolStripMenuItem2.Click, ToolStripButton2.Click
        tormerel_graph0.ZoomXY("x", 0)
    End Sub

    Private Sub Y放大ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Y放大ToolStripMenuItem.Click, ToolStripButton3.Click
        tormerel_graph0.ZoomXY("y", 0)
    End Sub

    Private Sub XYToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles XYToolStripMenuItem.Click, ToolStripButton4.Click
        tormerel_graph0.ZoomXY("xy", 0)
    End Sub

    Private Sub XToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles XToolStripMenuItem1.Click
        tormerel_graph0.PanXY("X", 0)
    End Sub

    Private Sub Y方向平移ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Y方向平移ToolStripMenuItem.Click
        tormerel_graph0.PanXY("y", 0)
    End Sub

    Private Sub XY平移ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles XY平移ToolStripMenuItem.Click, ToolStripButton6.Click
        tormerel_graph0.PanXY("XY", 0)
    End Sub

    Private Sub 网格开关ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 网格开关ToolStripMenuItem.Click
        tormerel_graph0.GridOnOff(0)
    End Sub

    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
        tormerel_graph0.ClearData(0)
    End Sub

    Private Sub 自动范围ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 自动范围ToolStripMenuItem.Click
        tormerel_graph0.AutoScale("x", 0)
    End Sub

    Private Sub 指定范围ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 指定范围ToolStripMenuItem.Click
        tormerel_graph0.SetRange("x", 0)
    End Sub

    Private Sub 自动ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 自动ToolStripMenuItem.Click
        tormerel_graph0.AutoScale("y", 0)
    End Sub

    Private Sub 指定范围ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 指定范围ToolStripMenuItem1.Click
        tormerel_graph0.SetRange("y", 0)
    End Sub

    Private Sub 黑色底ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 黑色底ToolStripMenuItem.Click, 复制CToolStripButton.Click
        tormerel_graph0.CopyGraph(False, 0)
    End Sub

    Private Sub 白色底ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 白色底ToolStripMenuItem.Click
        tormerel_graph0.CopyGraph(True, 0)
    End Sub

    Private Sub 选择曲线ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 选择曲线ToolStripMenuItem.Click, ToolStripButton7.Click
        My.Forms.FrmFilter.xyType = "graph"
        My.Forms.FrmFilter.Cwgraph = WaveformGraph1
        My.Forms.FrmFilter.ShowDialog()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        StatusStrip1.Items(2).Text = CStr(Now)
    End Sub
#End Region

#Region "导出数据"
    ''' <summary>Writes the six curves between the cursor Tags (all of them without two cursors) to save.in.</summary>
    Private Function Save2in(ByVal pathsave As String) As Boolean
        Dim info(19) As String, ch() As ClassCH, datasave(,) As Double
        Dim save As New Csave
        Dim iNchanel As Integer = WaveformGraph1.Plots.Count
        Dim des() As String = {"汽车前进车速 ", "转向盘转角 ", "转向盘力矩 ", "侧向加速度 ", "横摆角速度 ", "车身侧倾角 "}
        Dim units() As String = {"km/h", "°", "N.m", "m/s^2", "°/s", "°"}
        Try
            ReDim ch(iNchanel - 1)
            Dim chorder(iNchanel - 1) As Integer
            For k As Integer = 0 To iNchanel - 1
                chorder(k) = k
                ch(k) = New ClassCH
                ch(k).Des = des(k) : ch(k).Units = units(k) : ch(k).Name = "CH0" & (k + 1)
            Next
            save.Init(1 / dataAnalysis.fenxi_dt, ch, chorder, info, 1)
            save.SaveHead()
            If dataAnalysis.fenxi_graph.Cursors.Count <> 2 Then '没有显示光标认为用户分析所有数据
                ToolStripMenuItem4_Click(ToolStripMenuItem4, New System.EventArgs)
                dataAnalysis.fenxi_graph.Cursors.Item(0).XPosition = 0
                dataAnalysis.fenxi_graph.Cursors.Item(0).Tag = 0
                dataAnalysis.fenxi_graph.Cursors.Item(1).XPosition = dataAnalysis.fenxi_graph.Plots.Item(0).GetXData.GetUpperBound(0)
                dataAnalysis.fenxi_graph.Cursors.Item(1).Tag = dataAnalysis.fenxi_graph.Plots.Item(0).GetXData.GetUpperBound(0)
            End If
            If dataAnalysis.fenxi_graph.Plots.Item(0).GetYData.GetLength(0) < 10 Then
                MsgBox("请先导入足够的数据，并用光标选择有效数据！")
                Return False
            End If
            Dim startdat As Long = CLng(Val(dataAnalysis.fenxi_graph.Cursors.Item(0).Tag))
            Dim enddat As Long = CLng(Val(dataAnalysis.fenxi_graph.Cursors.Item(1).Tag))
            Dim xdata() As Double = dataAnalysis.fenxi_graph.Plots.Item(0).GetXData()
            If startdat > enddat Then
                Dim k As Long = startdat : startdat = enddat : enddat = k
            End If
            If enddat - startdat < 10 Then
                MsgBox("选择的有效数据量太小，请重新设置！")
                Return False
            End If
            If enddat > xdata(xdata.GetUpperBound(0)) Then enddat = CLng(xdata(xdata.GetUpperBound(0)))
            If startdat < xdata(0) Then startdat = CLng(xdata(0))
            Dim ndata As Long = enddat - startdat + 1
            ReDim datasave(iNchanel - 1, ndata - 1)
            For k As Long = 0 To ndata - 1
                Dim xValue, yValue As Double
                For i As Integer = 0 To iNchanel - 1
                    dataAnalysis.fenxi_graph.Plots.Item(i).GetDataPoint(CInt(k + startdat), xValue, yValue)
                    datasave(i, k) = yValue
                Next
            Next
            save.SaveData(datasave, 0)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>Writes save.in (from Save2in) as tab-separated text under an .xls name.</summary>
    Private Function Save2Excel(ByVal pathsave As String) As Boolean
        Dim ComNameCSV_do() As String = {"实验名称：", "实验时间：", "实验地点：", "实验人员：", "实验设备：", "客户名称：", "客户地址：", "样品名称：", "样品编号：", "试验备注："}
        Dim fenxi_save As New Csave
        Dim n As Integer, sampleRate As Double
        Dim testdatalsave(,) As Double = Nothing
        Dim ComNameCSV() As Integer = {}
        Dim testInfo() As String = {}
        Try
            fenxi_save.LoadFile(System.Windows.Forms.Application.StartupPath + "\save.in", n, sampleRate, testdatalsave, ComNameCSV, testInfo)
            Dim fs As Double = 1 / fenxi_save.mySampleRate
            If testdatalsave.GetLength(1) > 60000 Then
                MsgBox("数据量太大，请用光标选择更小数据段！")
                Return False
            End If
            Dim header As String = "测试日期:" & vbTab & fenxi_save.StartTime & vbCrLf
            header = header & "采样率(Hz):" & vbTab & fenxi_save.mySampleRate & vbCrLf
            For k As Integer = 0 To testInfo.GetLength(0) - 1
                header = header & ComNameCSV_do(k) & vbTab & testInfo(k).Trim() & vbCrLf
            Next
            Dim Buff As String = "序号" & vbTab & "时间" & vbTab
            For k As Integer = 0 To fenxi_save.Chinfo.GetLength(0) - 1
                Buff = Buff & fenxi_save.Chinfo(k).chName.Trim() & ":" & fenxi_save.Chinfo(k).Des.Trim() & "(" & fenxi_save.Chinfo(k).units.Trim() & ")" & vbTab
            Next
            header = Mid(header, 1, Len(header) - 1)
            FileOpen(3, pathsave, OpenMode.Output)
            PrintLine(3, header & vbCrLf & Buff)
            For j As Long = 0 To testdatalsave.GetLength(1) - 1
                Dim line As String = (j + 1) & vbTab & CStr(j * fs)
                For k As Integer = 0 To testdatalsave.GetLength(0) - 1
                    line = line & vbTab & testdatalsave(k, CInt(j)).ToString(fenxi_save.GetFmtST(k))
                Next
                PrintLine(3, line)
            Next
            FileClose(3)
            Return True
        Catch ex As Exception
            FileClose(3)
            Return False
        End Try
    End Function

    ''' <summary>Asks for the file to export to; Nothing when cancelled or nothing is imported.</summary>
    Private Function AskExportPath(ByVal filter As String, ByVal ext As String, ByVal title As String) As String
        Try
            If dataAnalysis.fenxi_graph.Plots.Item(1).GetXData().GetLength(0) < 10 Then
                MsgBox("请先导入数据！")
                Return Nothing
            End If
        Catch ex As Exception
            MsgBox("请先导入数据！")
            Return Nothing
        End Try
        SaveFileDialog1.Filter = filter
        SaveFileDialog1.InitialDirectory = System.IO.Directory.GetCurrentDirectory()
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.Title = title
        SaveFileDialog1.DefaultExt = ext
        If SaveFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Return Nothing
        Return SaveFileDialog1.FileName
    End Function

    Private Sub INTESTs数据文件inToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles INTESTs数据文件inToolStripMenuItem.Click, 保存SToolStripButton.Click
        Dim pathSave As String = AskExportPath("数据文件(*.in)|*.in", ".in", "请指定存储数据文件的路径及文件名称：")
        If pathSave Is Nothing Then Exit Sub
        If Save2in(pathSave) Then
            FileCopy(System.Windows.Forms.Application.StartupPath + "\save.in", pathSave)
            MsgBox("数据导出成功！")
        End If
    End Sub

    Private Sub MicrosoftExcelxlsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MicrosoftExcelxlsToolStripMenuItem.Click, ToolStripButton8.Click
        Dim pathSave As String = AskExportPath("数据文件(*.xls)|*.xls", ".xls", "请指定存储文件名：")
        If pathSave Is Nothing Then Exit Sub
        If Save2in(pathSave) AndAlso Save2Excel(pathSave) Then
            MsgBox("导出数据成功！")
        Else
            MsgBox("导出数据失败！")
        End If
    End Sub
#End Region
End Class
