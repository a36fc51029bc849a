Partial Module dataAnalysis
    ''' <summary>
    ''' ISO 模块的报告: 结果表格每格写入模板书签 "R行C列"，曲线图贴入书签 "pic"，
    ''' 模板为 report\module\temp&lt;n&gt;.doc，另存为 report&lt;n&gt;.doc。
    ''' </summary>
    Sub IsoReport(ByVal n As Integer, ByVal grid As DataGridView, ByVal graph As NationalInstruments.UI.WindowsForms.WaveformGraph)
        Try
            Dim wordapp As Object = CreateObject("Word.Application")
            wordapp.Visible = True
            Dim doc As Object = wordapp.Documents.open(Application.StartupPath & "\report\module\temp" & n & ".doc")
            For r As Integer = 0 To grid.RowCount - 1
                For c As Integer = 0 To grid.ColumnCount - 1
                    doc.Bookmarks("R" & r & "C" & c).Range.Text = CStr(grid.Item(c, r).Value)
                Next
            Next
            Clipboard.Clear()
            Clipboard.SetImage(graph.ToImage())
            doc.Bookmarks("pic").Range.Paste()
            doc.SaveAs(Application.StartupPath & "\report" & n & ".doc")
        Catch ex As Exception
            MsgBox("生成报告失败：" & ex.Message)
        End Try
    End Sub
End Module
