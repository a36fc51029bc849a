' Exports steering-wheel torque, steering angle and vehicle speed data, and shows cursor readouts
' on the waveform graph. The Excel export handler checks that data is loaded and asks for a file
' name. It then runs Save2in, which passes the cursor-selected samples to Csave's SaveHead and
' SaveData. Only if that succeeds does it run Save2Excel, which loads save.in from the startup
' folder and writes it as tab-separated text. Both save steps rely on dataAnalysis's graph, whose
' two cursor Tags hold the sample indexes of the selection.
Imports System.IO
Imports tormerel_lic14
Imports NationalInstruments.UI
Partial Public Class Frm5
    Inherits System.Windows.Forms.Form

    Public Delegate Sub mydelegate()

#Region "数据另存为in文件格式"
    ''' <summary>
    ''' Builds one channel description per plot of WaveformGraph1 but reads samples from the
    ''' same-numbered plots of dataAnalysis.fenxi_graph. Fewer than three plots makes the ChArray(1)
    ''' or ChArray(2) setup throw, which is caught and returns False, as does any other exception.
    ''' </summary>
    Private Function Save2in(pathsave As String) As Boolean
        Dim channelName() As String
        Dim n, i As Integer, d As Csave, j As Long, mylen As Integer, ChArray() As ClassCH
        Dim sTbuf As Double, mydata(,) As Double
        d = New Csave
        channelName = New String(19) {}

        mylen = WaveformGraph1.Plots.Count
        Try
            '保存方向盘力矩、转角；汽车车速等数据
            sTbuf = 1.0 / dataAnalysis.fenxi_dt
            ' Channels past the third keep the default ClassCH values; only the first three get a
            ' name, description and units.
            ReDim ChArray(mylen - 1)
            Dim myrlen(mylen - 1) As Integer
            n = 1
            For j = 0 To mylen - 1
                myrlen(j) = j
                ChArray(j) = New ClassCH
            Next
            '并且将需要保存的各数据通道的信息选择好 
            With ChArray(0)
                .Des = "方向盘力矩 "
                .Units = "N.m"
                .Name = "CH01"
            End With
            With ChArray(1)
                .Des = "方向盘转角"
                .Units = "°"
                .Name = "CH02"
            End With
            With ChArray(2)
                .Des = "汽车前进速度 "
                .Units = "km/h"
                .Name = "CH03"
            End With
            ' n is passed as 1 and channelName as twenty empty slots; the head is written before
            ' the data is read from the graph.
            d.Init(sTbuf, ChArray, myrlen, channelName, n)
            d.SaveHead()
            ' Without exactly two cursors, the menu handler is run and the two cursors are placed
            ' at the first and last X index, so the whole record is selected.
            If dataAnalysis.fenxi_graph.Cursors.Count <> 2 Then
                ToolStripMenuItem4_Click(ToolStripMenuItem4, New System.EventArgs)
                dataAnalysis.fenxi_graph.Cursors.Item(0).XPosition = 0
                dataAnalysis.fenxi_graph.Cursors.Item(0).Tag = 0
                dataAnalysis.fenxi_graph.Cursors.Item(1).XPosition = dataAnalysis.fenxi_graph.Plots.Item(0).GetXData.GetUpperBound(0)
                dataAnalysis.fenxi_graph.Cursors.Item(1).Tag = dataAnalysis.fenxi_graph.Plots.Item(0).GetXData.GetUpperBound(0)
            End If
            If dataAnalysis.fenxi_graph.Plots.Item(0).GetYData.GetLength(0) < 10 Then
                MsgBox("请先导入足够的数据，并用光标选择有效数据！")
                Return False
            Else
                Dim tz0, tz1 As Long, tdata() As Double
                ' Tag, not XPosition, is read as the selection bound, so a Tag that is not numeric
                ' gives 0 through Val.
                tz0 = Val(dataAnalysis.fenxi_graph.Cursors.Item(0).Tag)
                tz1 = Val(dataAnalysis.fenxi_graph.Cursors.Item(1).Tag)
                tdata = dataAnalysis.fenxi_graph.Plots.Item(0).GetXData
                ' Cursors may be in either order; swapping makes tz0 the start index.
                If tz0 > tz1 Then
                    j = tz0
                    tz0 = tz1
                    tz1 = j
                End If
                If tz1 - tz0 < 10 Then
                    MsgBox("选择的有效数据量太小，请重新设置！")
                    Return False
                End If
                ' Clamping can shrink the range after the span test above, so the length is
                ' checked again below.
                If tz1 > tdata.GetUpperBound(0) Then
                    tz1 = tdata.GetUpperBound(0)
                End If
                If (tz0 < tdata.GetLowerBound(0)) Then
                    tz0 = tdata.GetLowerBound(0)
                End If
                ReDim tdata(0)
                Dim mydlen As Long, tmpX As Double, tmpY As Double
                ' Both ends are inclusive, e.g. tz0 = 5 and tz1 = 20 give 16 samples.
                mydlen = tz1 - tz0 + 1
                If mydlen < 10 Then
                    MsgBox("指定的数据段太小，请修改！")
                    Return False
                End If
                ' Laid out as channel by sample, so row i holds plot i over the selected range.
                ReDim mydata(mylen - 1, mydlen - 1)

                For j = 0 To mydlen - 1
                    For i = 0 To mylen - 1
                        dataAnalysis.fenxi_graph.Plots.Item(i).GetDataPoint(j + tz0, tmpX, tmpY)
                        mydata(i, j) = tmpY
                    Next
                Next
                d.SaveData(mydata, 0)
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region
    ''' <summary>
    ''' Save2Excel reads its input back from save.in, so it only runs after Save2in reports success;
    ''' either failure shows the same message.
    ''' </summary>
    Private Sub MicrosoftExcelxlsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MicrosoftExcelxlsToolStripMenuItem.Click
        '数据文件转为INTEST .excel文件格式
        Dim tdialogres As DialogResult, d As New Csave, mystring As String
        Try
            ' Plot 1 is checked, so a graph with fewer than two plots also lands in the Catch and
            ' is treated as having no data.
            If dataAnalysis.fenxi_graph.Plots.Item(1).GetXData.GetLength(0) < 10 Then
                MsgBox("请先导入数据！")
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("请先导入数据！")
            Exit Sub
        End Try
        SaveFileDialog1.Filter = "数据文件(*.xls)|*.xls"
        SaveFileDialog1.InitialDirectory = Directory.GetCurrentDirectory()
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.Title = "请指定存储文件名："
        SaveFileDialog1.DefaultExt = ".xls"
        tdialogres = SaveFileDialog1.ShowDialog
        If tdialogres <> DialogResult.OK Then
            Exit Sub
        End If
        mystring = SaveFileDialog1.FileName()
        If Save2in(mystring) = False Then
            MsgBox("导出数据失败！")
            Exit Sub
        End If
        If Save2Excel(mystring) = False Then
            MsgBox("导出数据失败！")
            Exit Sub
        Else
            MsgBox("导出数据成功！")
        End If
    End Sub

    ''' <summary>
    ''' pathsave is the output file; the samples come from save.in in the startup folder, loaded by
    ''' Csave. Any exception, including more than ten info lines for the ten labels, returns False.
    ''' </summary>
    Private Function Save2Excel(pathsave As String) As Boolean
        Dim myfmt(), finfo() As String
        Dim mymaxblock As Integer = 240000
        Dim d As New Csave
        Dim i As Long, m As Integer
        Dim j As Long, jtmp As Long
        Dim cp As Long, dlen As Long, t As String, strbuf As String
        Dim tbuf As Double, tmpbuf(,) As Double, dd() As Integer
        Dim itime As DateTime
        Dim ibuf(19) As Byte
        Dim tmpstring As String, tmpstring1 As String, tmpbuf1 As String, tmp1(7) As Byte
        Dim rowNo As Long, timeText As String
        Dim myTin As String = ".xls"
        myfmt = New String(9) {}
        cp = 0
        tmpbuf1 = pathsave
        finfo = New String(-1) {}
        ReDim dd(-1)
        myfmt(0) = "实验名称："
        myfmt(1) = "实验时间："
        myfmt(2) = "实验地点："
        myfmt(3) = "实验人员："
        myfmt(4) = "实验设备："
        myfmt(5) = "客户名称："
        myfmt(6) = "客户地址："
        myfmt(7) = "样品名称："
        myfmt(8) = "样品编号："
        myfmt(9) = "试验备注："
        tmpbuf = Nothing
        Try
            t = d.LoadFile(Application.StartupPath + "\save.in", m, tbuf, tmpbuf, dd, finfo)
            mymaxblock = m
            itime = d.StartTime
            tbuf = 1.0 / d.mySampleRate
            myTin = ".xls"
            ' Rows are limited to 60000 samples; a larger record is rejected outright rather than
            ' truncated.
            jtmp = 60000    '最多允许6w行
            dlen = tmpbuf.GetLength(1)
            If dlen > jtmp Then
                MsgBox("数据量太大，请用光标选择更小数据段！")
                Return False
            End If
            '转换成有效的csv文件存放
            tmpstring1 = "测试日期:" & vbTab & d.StartTime & vbCrLf
            tmpstring1 = tmpstring1 & "采样率(Hz):" & vbTab & d.mySampleRate & vbCrLf
            For i = 0 To finfo.GetLength(0) - 1
                tmpstring1 = tmpstring1 & myfmt(i) & vbTab & finfo(i).Trim & vbCrLf
            Next
            tmpstring = "序号" & vbTab & "时间" & vbTab
            ' Each channel column is titled "name:description(units)", each followed by a tab.
            For i = 0 To d.Chinfo.GetLength(0) - 1
                tmpstring = tmpstring & d.Chinfo(i).chName.Trim & ":" & d.Chinfo(i).Des.Trim & "(" & d.Chinfo(i).units.Trim & ")" & vbTab
            Next
            ' Drops the last character of the block, the LF of its final vbCrLf, before the column
            ' header is appended on a new line.
            tmpstring1 = Mid(tmpstring1, 1, Len(tmpstring1) - 1)
            tmpstring = tmpstring1 & vbCrLf & tmpstring
            strbuf = tmpstring
            ' File number 3 + cp with cp = 0; the close loop below covers the same single number.
            FileOpen(3 + cp, tmpbuf1, OpenMode.Output)
            PrintLine(3 + cp, tmpstring)
            j = 0
            rowNo = 0
            ' One output line per sample: row number from 1, time from the sample index, e.g. a
            ' 1000 Hz rate gives row 3 a time of 0.002, then each channel in that channel's Csave
            ' format.
            Do While j < tmpbuf.GetLength(1) And j < jtmp
                rowNo = rowNo + 1
                timeText = CStr(j * tbuf)
                strbuf = rowNo & vbTab & timeText
                For i = 0 To tmpbuf.GetLength(0) - 1
                    strbuf = strbuf & vbTab & tmpbuf(i, j).ToString(d.GetFmtST(i))
                Next
                PrintLine(3 + cp, strbuf)
                j = j + 1
            Loop
            For i = 0 To cp
                FileClose(3 + i)
            Next
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Toolbar shortcut that runs the same handler as the in-file save menu item.
    ''' </summary>
    Private Sub 保存SToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存SToolStripButton.Click
        INTESTs数据文件inToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Toolbar shortcut for the Excel export.
    ''' </summary>
    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        MicrosoftExcelxlsToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem12.Click
        Draw3MS()
    End Sub

    ''' <summary>
    ''' Works only while isOrigDataPlots is set and only for Space (32), Left (37) and Right (39).
    ''' Space toggles which cursor the arrows move: True selects cursor 0, False cursor 1.
    ''' </summary>
    Private Sub WaveformGraph1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles WaveformGraph1.KeyDown
        Dim graph As NationalInstruments.UI.WindowsForms.WaveformGraph
        Dim leftPos, rightPos As Integer
        Dim info As String
        Dim xIndex, refIndex As Integer
        Dim xValue, yValue As Double
        If Not isOrigDataPlots Then
        Else
            If e.KeyValue <> 32 And e.KeyValue <> 37 And e.KeyValue <> 39 Then
                Exit Sub
            End If
            graph = WaveformGraph1
            If e.KeyValue = 32 And graph.Cursors.Count > 0 Then
                If graph.Cursors.Count > 0 Then cursorStatus = Not cursorStatus
            End If
            info = ""
            ' Label X positions for the readout; it is placed on the half of the graph away from
            ' the active cursor.
            leftPos = 66
            rightPos = 635
            If graph.Cursors.Count > 0 Then
                If e.KeyValue = 37 Then
                    If cursorStatus Then
                        graph.Cursors(0).MovePrevious()
                    Else
                        graph.Cursors(1).MovePrevious()
                    End If
                ElseIf e.KeyValue = 39 Then
                    If cursorStatus Then
                        graph.Cursors(0).MoveNext()
                    Else
                        graph.Cursors(1).MoveNext()
                    End If
                End If
                ' refIndex is the other cursor, used for dx; with a single cursor it stays 0.
                If cursorStatus Then
                    xIndex = CInt(WaveformGraph1.Cursors(0).XPosition)
                    If WaveformGraph1.Cursors.Count > 1 Then refIndex = CInt(WaveformGraph1.Cursors(1).XPosition)
                Else
                    xIndex = CInt(WaveformGraph1.Cursors(1).XPosition)
                    refIndex = CInt(WaveformGraph1.Cursors(0).XPosition)
                End If
                ' Plots 0, 1 and 2 are read as torque, angle and speed at the cursor's index. Any
                ' failure, such as a missing plot, is swallowed and leaves the label as it was.
                Try
                    WaveformGraph1.Plots(0).GetDataPoint(xIndex, xValue, yValue)
                    info = info & "X:" & xIndex.ToString("0.000") & vbCrLf
                    info = info & "dx:" & Math.Abs(refIndex - xIndex).ToString("0.000") & vbCrLf
                    info = info & "力矩:" & yValue.ToString("0.000") & vbCrLf
                    WaveformGraph1.Plots(1).GetDataPoint(xIndex, xValue, yValue)
                    info = info & "转角:" & yValue.ToString("0.000") & vbCrLf
                    WaveformGraph1.Plots(2).GetDataPoint(xIndex, xValue, yValue)
                    info = info & "车速:" & yValue.ToString("0.000") & vbCrLf
                    Labelgb99.Text = info
                    Labelgb99.Visible = True
                    ' Past the midpoint of the visible X range the label goes left, otherwise
                    ' right.
                    If xIndex > WaveformGraph1.XAxes(0).Range.Minimum + (WaveformGraph1.XAxes(0).Range.Maximum - WaveformGraph1.XAxes(0).Range.Minimum) / 2 Then
                        Labelgb99.Left = leftPos
                    Else
                        Labelgb99.Left = rightPos
                    End If
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub
End Class
