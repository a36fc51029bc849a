Partial Module dataAnalysis
    ''' <summary>
    ''' ISO 模块的报告: 结果表格每格写入模板书签 "R行C列"，曲线图贴入书签 "pic"，
    ''' 模板为 report\module\temp&lt;n&gt;.doc，另存为 report&lt;n&gt;.doc。
    ''' </summary>
    Sub IsoReport(ByVal n As Integer, ByVal grid As DataGridView, ByVal graph As NationalInstruments.UI.WindowsForms.WaveformGraph)
        Try
            ' Word is started through late-bound COM and left visible; a failure at any step is
            ' caught below and shown as a message.
            Dim wordapp As Object = CreateObject("Word.Application")
            wordapp.Visible = True
            Dim doc As Object = wordapp.Documents.open(Application.StartupPath & "\report\module\temp" & n & ".doc")
            For r As Integer = 0 To grid.RowCount - 1
                For c As Integer = 0 To grid.ColumnCount - 1
                    ' Every grid cell, labels included, needs a bookmark named from its row and
                    ' column, for example "R2C1" for row 2, column 1.
                    doc.Bookmarks("R" & r & "C" & c).Range.Text = CStr(grid.Item(c, r).Value)
                Next
            Next
            ' The clipboard's contents are replaced by the graph image, which is then pasted at
            ' the "pic" bookmark.
            Clipboard.Clear()
            Clipboard.SetImage(graph.ToImage())
            doc.Bookmarks("pic").Range.Paste()
            doc.SaveAs(Application.StartupPath & "\report" & n & ".doc")
        Catch ex As Exception
            MsgBox("生成报告失败：" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' ISO 模块的导出 (.in 或 .xls): 光标之间 (没有两个光标时为全部) 的曲线写入 save.in，
    ''' 再复制到用户指定的 .in 文件，或写成制表符分隔的 .xls 文本。
    ''' </summary>
    Sub IsoExport(ByVal dialog As SaveFileDialog, ByVal excel As Boolean, ByVal names() As String, ByVal des() As String, ByVal units() As String)
        Dim pathSave As String
        If excel Then
            pathSave = IsoExportPath(dialog, "数据文件(*.xls)|*.xls", ".xls", "请指定存储文件名：")
        Else
            pathSave = IsoExportPath(dialog, "数据文件(*.in)|*.in", ".in", "请指定存储数据文件的路径及文件名称：")
        End If
        ' Nothing means the dialog was cancelled or no data is plotted, so nothing is written.
        If pathSave Is Nothing Then Exit Sub
        If Not excel Then
            If IsoSave2in(names, des, units) Then
                ' save.in in the startup folder is always written first; the .in export is a copy
                ' of it.
                FileCopy(System.Windows.Forms.Application.StartupPath + "\save.in", pathSave)
                MsgBox("数据导出成功！")
            Else
                MsgBox("导出数据失败！")
            End If
        ElseIf IsoSave2in(names, des, units) AndAlso IsoSave2Excel(pathSave) Then
            MsgBox("导出数据成功！")
        Else
            MsgBox("导出数据失败！")
        End If
    End Sub

    ''' <summary>Asks for the file to export to; Nothing when cancelled or nothing is imported.</summary>
    Private Function IsoExportPath(ByVal dialog As SaveFileDialog, ByVal filter As String, ByVal ext As String, ByVal title As String) As String
        Try
            ' Fewer than 10 x values on plot 1, or any exception such as there being no plot 1,
            ' counts as nothing imported.
            If dataAnalysis.fenxi_graph.Plots.Item(1).GetXData().GetLength(0) < 10 Then
                MsgBox("请先导入数据！")
                Return Nothing
            End If
        Catch ex As Exception
            MsgBox("请先导入数据！")
            Return Nothing
        End Try
        dialog.Filter = filter
        dialog.InitialDirectory = System.IO.Directory.GetCurrentDirectory()
        dialog.FileName = ""
        dialog.Title = title
        dialog.DefaultExt = ext
        If dialog.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Return Nothing
        Return dialog.FileName
    End Function

    ''' <summary>Writes the plotted curves between the cursor Tags (all of them without two cursors) to save.in, channel k named names(k): des(k) (units(k)).</summary>
    Private Function IsoSave2in(ByVal names() As String, ByVal des() As String, ByVal units() As String) As Boolean
        Dim info(19) As String, ch() As ClassCH, datasave(,) As Double
        Dim save As New Csave
        ' Every plot is exported, hidden ones included, in plot order.
        Dim iNchanel As Integer = dataAnalysis.fenxi_graph.Plots.Count
        Try
            ReDim ch(iNchanel - 1)
            Dim chorder(iNchanel - 1) As Integer
            For k As Integer = 0 To iNchanel - 1
                chorder(k) = k
                ch(k) = New ClassCH
                ch(k).Des = des(k) : ch(k).Units = units(k) : ch(k).Name = names(k)
            Next
            ' The sample rate given to save.in is 1 / fenxi_dt.
            save.Init(1 / dataAnalysis.fenxi_dt, ch, chorder, info, 1)
            save.SaveHead()
            ' With a cursor count other than two, two cursors spanning the whole of plot 0 are
            ' added, and their Tags are set as well, since the Tags are what the range below is
            ' read from.
            If dataAnalysis.fenxi_graph.Cursors.Count <> 2 Then '没有显示光标认为用户分析所有数据
                dataAnalysis.fenxi_tormerel_graph0.AddCursors(2, System.Drawing.Color.FromArgb(255, 0, 255), 0)
                dataAnalysis.fenxi_graph.Cursors.Item(0).XPosition = 0
                dataAnalysis.fenxi_graph.Cursors.Item(0).Tag = 0
                dataAnalysis.fenxi_graph.Cursors.Item(1).XPosition = dataAnalysis.fenxi_graph.Plots.Item(0).GetXData.GetUpperBound(0)
                dataAnalysis.fenxi_graph.Cursors.Item(1).Tag = dataAnalysis.fenxi_graph.Plots.Item(0).GetXData.GetUpperBound(0)
            End If
            If dataAnalysis.fenxi_graph.Plots.Item(0).GetYData.GetLength(0) < 10 Then
                MsgBox("请先导入足够的数据，并用光标选择有效数据！")
                Return False
            End If
            ' Val turns each cursor's Tag into a sample index; the Tags come from dragging or from
            ' the block above.
            Dim startdat As Long = CLng(Val(dataAnalysis.fenxi_graph.Cursors.Item(0).Tag))
            Dim enddat As Long = CLng(Val(dataAnalysis.fenxi_graph.Cursors.Item(1).Tag))
            Dim xdata() As Double = dataAnalysis.fenxi_graph.Plots.Item(0).GetXData()
            ' The swap makes the cursors' order irrelevant.
            If startdat > enddat Then
                Dim k As Long = startdat : startdat = enddat : enddat = k
            End If
            ' A span of fewer than 10 indices is refused; cursors at 100 and 105 fail here.
            If enddat - startdat < 10 Then
                MsgBox("选择的有效数据量太小，请重新设置！")
                Return False
            End If
            If enddat > xdata.GetUpperBound(0) Then enddat = xdata.GetUpperBound(0)
            If startdat < xdata.GetLowerBound(0) Then startdat = xdata.GetLowerBound(0)
            ' The bounds are inclusive, so 100 to 400 gives 301 samples.
            Dim ndata As Long = enddat - startdat + 1
            ReDim datasave(iNchanel - 1, ndata - 1)
            For k As Long = 0 To ndata - 1
                Dim xValue, yValue As Double
                For i As Integer = 0 To iNchanel - 1
                    ' Every plot is read at the same index, so plots shorter than plot 0 make this
                    ' throw, and the function returns False.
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

    ''' <summary>Writes save.in (from IsoSave2in) as tab-separated text under an .xls name.</summary>
    Private Function IsoSave2Excel(ByVal pathsave As String) As Boolean
        ' Labels for the test-information lines, used in the order LoadFile returns testInfo.
        Dim ComNameCSV_do() As String = {"实验名称：", "实验时间：", "实验地点：", "实验人员：", "实验设备：", "客户名称：", "客户地址：", "样品名称：", "样品编号：", "试验备注："}
        Dim fenxi_save As New Csave
        Dim n As Integer, sampleRate As Double
        Dim testdatalsave(,) As Double = Nothing
        Dim ComNameCSV() As Integer = {}
        Dim testInfo() As String = {}
        Try
            fenxi_save.LoadFile(System.Windows.Forms.Application.StartupPath + "\save.in", n, sampleRate, testdatalsave, ComNameCSV, testInfo)
            ' fs is the time step between rows, the reciprocal of the stored sample rate.
            Dim fs As Double = 1 / fenxi_save.mySampleRate
            ' More than 60000 samples is refused, and the user is asked to narrow the cursor
            ' range.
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
            ' File number 3 is opened in Output mode, which replaces any existing file.
            FileOpen(3, pathsave, OpenMode.Output)
            PrintLine(3, header & vbCrLf & Buff)
            For j As Long = 0 To testdatalsave.GetLength(1) - 1
                ' Rows are numbered from 1, with time j·fs; at 100 Hz, j = 5 gives 0.05.
                Dim line As String = (j + 1) & vbTab & CStr(j * fs)
                For k As Integer = 0 To testdatalsave.GetLength(0) - 1
                    ' Each channel is formatted with the format string save.in holds for it.
                    line = line & vbTab & testdatalsave(k, CInt(j)).ToString(fenxi_save.GetFmtST(k))
                Next
                PrintLine(3, line)
            Next
            FileClose(3)
            Return True
        Catch ex As Exception
            ' The file is closed on failure too, so number 3 is free for the next export.
            FileClose(3)
            Return False
        End Try
    End Function
End Module
