Option Compare Text

Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms

Partial Public Class Frm14
    Inherits System.Windows.Forms.Form

    Private Sub Frm14_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        tormerel_graph0 = New TORMEREL_Graph_Menu(WaveformGraph1)
        If My.Settings.AutoName <> "" Then Me.Text = Me.Text + "   当前车辆名称：" + My.Settings.AutoName
        WaveformGraph1.SendToBack()
        If Screen.PrimaryScreen.Bounds.Width > 1024 Then
            Me.WindowState = FormWindowState.Normal
            Me.StartPosition = FormStartPosition.CenterScreen
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
        ToolStripMenuItem4_Click(sender, e)
        Try
            dataAnalysis.DataLoc(0) = My.Settings.S140
            dataAnalysis.DataLoc(1) = My.Settings.S141
            dataAnalysis.DataLoc(2) = My.Settings.S142
            dataAnalysis.DataLoc(3) = My.Settings.S143
            dataAnalysis.DataLoc(4) = My.Settings.S144
        Catch ex As Exception
        End Try

        WaveformGraph1.Plots(0).Tag = "汽车前进车速"
        WaveformGraph1.Plots(1).Tag = "转向盘转角"
        WaveformGraph1.Plots(2).Tag = "侧向加速度"
        WaveformGraph1.Plots(3).Tag = "横摆角速度"
        WaveformGraph1.Plots(4).Tag = "车身侧倾角"

        ' The twelve rows calculate14 fills, in its order.
        DataGridView1.Rows.Clear()
        DataGridView1.Rows.Add(12)
        With DataGridView1
            .Item(0, 0).Value = "转向盘转角稳态值(deg)" : .Item(0, 1).Value = "侧向加速度稳态值(m/s/s)"
            .Item(0, 2).Value = "横摆角速度稳态值(deg/s)" : .Item(0, 3).Value = "横摆角速度与转向盘转角之比(%)"
            .Item(0, 4).Value = "侧向加速度与转向盘转角之比(%)" : .Item(0, 5).Value = "横摆角速度响应时间(ms)"
            .Item(0, 6).Value = "侧向加速度响应时间(ms)" : .Item(0, 7).Value = "横摆角速度峰值响应时间(ms)"
            .Item(0, 8).Value = "侧向加速度峰值响应时间(ms)" : .Item(0, 9).Value = "横摆角速度超调量(%)"
            .Item(0, 10).Value = "侧向加速度超调量(%)" : .Item(0, 11).Value = "横摆角速度峰值与稳态值之比"
        End With
    End Sub

    Private Sub WaveformGraph1_CursorChanged(sender As Object, e As EventArgs) Handles WaveformGraph1.CursorChanged
        Labelgb99.Visible = WaveformGraph1.Cursor.Handle = Cursors.Hand.Handle Or WaveformGraph1.Cursor.Handle = Cursors.SizeWE.Handle
    End Sub

    Private Sub WaveformGraph1_MouseDown(sender As Object, e As MouseEventArgs) Handles WaveformGraph1.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip1.Show(WaveformGraph1, CInt(result.xmouse), CInt(result.ymouse))
        End If
    End Sub

    ''' <summary>Status read-out of the pointer; while a cursor is dragged, the five channels at the nearer cursor.</summary>
    Private Sub WaveformGraph1_PlotAreaMouseMove(sender As Object, e As MouseEventArgs) Handles WaveformGraph1.PlotAreaMouseMove
        Dim minx As Double = WaveformGraph1.XAxes(0).Range.Minimum
        Dim maxx As Double = WaveformGraph1.XAxes(0).Range.Maximum
        Dim miny As Double = WaveformGraph1.YAxes(0).Range.Minimum
        Dim maxy As Double = WaveformGraph1.YAxes(0).Range.Maximum
        Dim pos As PointF = WaveformGraph1.PointToVirtual(e.Location)
        Dim dblRealX As Double = minx + pos.X * (maxx - minx)
        Dim dblRealY As Double = miny + pos.Y * (maxy - miny)
        ToolStripStatusLabel1.Text = "X:" + dblRealX.ToString("0") + " Y:" + dblRealY.ToString("0.00")
        result.xmouse = e.X
        result.ymouse = e.Y
        If MouseButtons = System.Windows.Forms.MouseButtons.Left And (WaveformGraph1.Cursor.Handle = Cursors.Hand.Handle Or WaveformGraph1.Cursor.Handle = Cursors.SizeWE.Handle) Then
            Try
                Dim x, y As Double
                WaveformGraph1.Plots(0).GetDataPoint(dblRealX, x, y)
                Dim n1 As Integer = WaveformGraph1.Cursors(0).XPosition
                Dim n2 As Integer = WaveformGraph1.Cursors(1).XPosition
                If Math.Abs(n1 - x) < Math.Abs(n2 - x) Then
                    x = n1
                    WaveformGraph1.Cursors(0).Tag = n1
                Else
                    x = n2
                    WaveformGraph1.Cursors(1).Tag = n2
                End If
                Dim ss As String = "X:" + x.ToString("0.000") + vbCrLf + "dx:" + Math.Abs(n2 - n1).ToString("0.000") + vbCrLf
                For i As Integer = 0 To 4
                    WaveformGraph1.Plots(i).GetDataPoint(x, x, y)
                    ss = ss + CStr(WaveformGraph1.Plots(i).Tag) + ":" + y.ToString("0.000") + vbCrLf
                Next
                Labelgb99.Text = ss
                Labelgb99.Left = If(dblRealX > minx + (maxx - minx) / 2, 86, 605)
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click, ToolStripButton5.Click
        tormerel_graph0.AddCursors(2, Color.FromArgb(255, 0, 255), 0)
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        If Not Led1.Value Then
            MsgBox("请先识别数据，并进行计算，然后再生成报告")
            Exit Sub
        End If
        dataAnalysis.IsoReport(14, DataGridView1, WaveformGraph1)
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
    ''' <summary>Writes the five curves between the cursor Tags (all of them without two cursors) to save.in.</summary>
    Private Function Save2in(ByVal pathsave As String) As Boolean
        Dim info(19) As String, ch() As ClassCH, datasave(,) As Double
        Dim save As New Csave
        Dim iNchanel As Integer = WaveformGraph1.Plots.Count
        Dim des() As String = {"汽车前进车速 ", "转向盘转角 ", "侧向加速度 ", "横摆角速度 ", "车身侧倾角 "}
        Dim units() As String = {"km/h", "°", "m/s^2", "°/s", "°"}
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
