' Menu and toolbar handlers for a form that plots measured channels, draws frequency
' characteristics and exports data. Most handlers only forward a channel index and a mode letter
' to ShowFPn, ShowFP or Show3FPn, or call another handler so that a toolbar button and a menu item
' share one action. The three exports first check that data is loaded and ask for a path. The .in
' and .xls exports both go through Save2in, which writes the cursor-selected samples through Csave
' to StartupPath\save.in. The .in export then copies that file to the chosen path. Save2Excel
' reads the same file back and writes it out as tab-separated text.
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms

Partial Public Class Frm3
    Inherits System.Windows.Forms.Form

    '频谱显示
    Private Sub 右向第二次ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 右向第二次ToolStripMenuItem.Click
        ' Only indices 5 and 6 are offered with mode "F" here; indices 1 to 6 are offered with
        ' mode "P" below.
        ShowFPn(5, "F")
    End Sub
    ''' <summary>
    ''' Same as the handler above but with index 6.
    ''' </summary>
    Private Sub 右向第三次ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 右向第三次ToolStripMenuItem.Click
        ShowFPn(6, "F")
    End Sub

    '相频幅频特性
    Private Sub 右向第一次ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 右向第一次ToolStripMenuItem.Click
        '列显第1个转向测点及其左右测点的幅频特性曲线
        ShowFPn(1, "P")
    End Sub
    ''' <summary>
    ''' The numbered variants of this menu item each pass the next index, from 2 to 6, with mode
    ''' "P".
    ''' </summary>
    Private Sub 右向第一次ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 右向第一次ToolStripMenuItem1.Click
        ShowFPn(2, "P")
    End Sub

    Private Sub 右向第一次ToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 右向第一次ToolStripMenuItem2.Click
        ShowFPn(3, "P")
    End Sub

    Private Sub 右向第一次ToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 右向第一次ToolStripMenuItem3.Click
        ShowFPn(4, "P")
    End Sub

    Private Sub 右向第一次ToolStripMenuItem4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 右向第一次ToolStripMenuItem4.Click
        ShowFPn(5, "P")
    End Sub

    Private Sub 右向第一次ToolStripMenuItem5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 右向第一次ToolStripMenuItem5.Click
        ShowFPn(6, "P")
    End Sub

    '把图形复制到剪贴板
    Private Sub 黑背景曲线ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 黑背景曲线ToolStripMenuItem.Click
        ' This and the next handler differ only in the Boolean passed to CopyGraph; the second
        ' argument is 0 in both.
        tormerel_graph0.CopyGraph(False, 0)
    End Sub

    Private Sub 白背景曲线ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 白背景曲线ToolStripMenuItem.Click
        tormerel_graph0.CopyGraph(True, 0)
    End Sub


    ''' <summary>
    ''' Passes 0 to ClearCursors on the same graph object that the copy actions use.
    ''' </summary>
    Private Sub ToolStripMenuItem8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        tormerel_graph0.ClearCursors(0)
    End Sub

    '显示频率特性
    Private Sub 左向ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 左向ToolStripMenuItem.Click
        ' ShowFP takes the mode letter first and the side letter ("Z" or "Y") second.
        ShowFP("F", "Z")
    End Sub

    Private Sub 右向ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 右向ToolStripMenuItem.Click
        ShowFP("F", "Y")
    End Sub

    Private Sub 左向ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 左向ToolStripMenuItem1.Click
        ShowFP("P", "Z")
    End Sub

    Private Sub 右先ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 右先ToolStripMenuItem.Click
        ShowFP("P", "Y")
    End Sub

    '系统设置
    Private Sub 读取当前车辆信息ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 读取当前车辆信息ToolStripMenuItem.Click
        ' ShowDialog blocks until the settings form closes, so nothing here runs in parallel with
        ' it.
        FrmSet.ShowDialog()
    End Sub

    '显示坐标值
    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click
        ' Passes index 0, as the cursor-clearing handler does.
        tormerel_graph0.ShowCursorLabel(0)
    End Sub

    Private Sub WaveformGraph1_PlotDataChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.XYPlotDataChangedEventArgs) Handles WaveformGraph1.PlotDataChanged

    End Sub

    '版本
    Private Sub 关于ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关于ToolStripMenuItem.Click
        FrmAbout.ShowDialog()
    End Sub

    Private Sub 帮助LToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 帮助LToolStripButton.Click
        FrmAbout.ShowDialog()
    End Sub

    '选择曲线
    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        选择曲线ToolStripMenuItem_Click(sender, e)
    End Sub

    '满幅显示
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        满幅显示ToolStripMenuItem_Click(sender, e)
    End Sub

    '放大
    Private Sub ToolStripSplitButton1_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton1.ButtonClick
        XToolStripMenuItem2_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Each toolbar button below forwards its own sender and arguments to the matching menu
    ''' handler, so both controls run the same code.
    ''' </summary>
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        XY平移ToolStripMenuItem_Click(sender, e)
    End Sub
    ''' <summary>
    ''' This button and the split button above both call XToolStripMenuItem2_Click.
    ''' </summary>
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

    '复制位图到剪贴版
    Private Sub 复制CToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 复制CToolStripButton.Click
        ' Passes the same arguments as the first copy menu item.
        tormerel_graph0.CopyGraph(False, 0)
    End Sub

    '打开文件
    Private Sub 打开OToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打开OToolStripButton.Click
        所有数据ToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Exports the cursor-selected segment as an .in data file.
    ''' </summary>
    Private Sub INTESTs数据文件inToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles INTESTs数据文件inToolStripMenuItem.Click
        Dim result As DialogResult
        Dim mypath As String, ex As Exception
        Try
            ' Plot 1 must exist and hold at least 10 X points; if it is missing, the exception is
            ' caught and gives the same message.
            If (fenxi_graph.Plots(1).GetXData.GetLength(0) < 10) Then
                MsgBox("请先导入数据！"): Exit Sub
            End If
        Catch ex
            MsgBox("请先导入数据！")
            Exit Sub
        End Try
        ' The dialog starts in the process's current directory, with an empty file name and .in as
        ' the default extension.
        SaveFileDialog1.Filter = "数据文件(*.in)|*.in"
        SaveFileDialog1.InitialDirectory = System.IO.Directory.GetCurrentDirectory
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.Title = "请指定存储数据文件的路径及文件名称："
        SaveFileDialog1.DefaultExt = ".in"
        result = SaveFileDialog1.ShowDialog()
        If result <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        Else
            mypath = SaveFileDialog1.FileName
            ' The output comes from the fixed file save.in in the startup folder, written by
            ' Save2in, and is copied to the chosen path, replacing any file already there.
            If (Save2in(mypath)) Then
                ' Only reached after Save2in succeeds.
                FileCopy(Application.StartupPath & "\" & "save.in", mypath)
                MsgBox("数据导出成功！")
            Else
                MsgBox("导出数据失败！")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the TORMEREL header and data through Csave from the samples between the two cursors.
    ''' Callers copy or read StartupPath\save.in only after this returns True; any exception ends in
    ''' False.
    ''' </summary>
    Private Function Save2in(ByVal pathsave As String) As Boolean
        ' colch is passed to Csv.Init without being filled here; cols maps each saved column to a
        ' channel index.
        Dim colch(19) As String, k As Long, i As Integer, FS As Double
        Dim Chinfo() As ClassCH, cols() As Integer
        '以下为存到INTEST数据文件srcdata的值
        Dim SaveData(,) As Double, Csv As New Csave
        ' The channel count is taken from WaveformGraph1, but the samples are read from
        ' fenxi_graph, so fenxi_graph needs at least this many plots or the read throws and the
        ' function returns False.
        Dim chsnum As Integer = WaveformGraph1.Plots.Count
        Dim ex As Exception
        Try
            ' The sample rate is the reciprocal of the sampling interval; for example, fenxi_dt =
            ' 0.01 gives FS = 100 Hz.
            FS = 1 / fenxi_dt
            ReDim Chinfo(chsnum - 1)
            ReDim cols(chsnum - 1)
            For k = 0 To chsnum - 1
                ' k equals the column index, so column k holds plot k; none of the columns is
                ' marked as time (-1).
                cols(k) = k    '存放列通道的编号，如果某列为时间，这里设置为-1
                Chinfo(k) = New ClassCH
            Next
            '设置各通道的单位名称
            With Chinfo(0)
                ' Chinfo(0) to Chinfo(3) are set by fixed indices, so fewer than four plots in
                ' WaveformGraph1 raises an exception, which is caught and returns False.
                .Des = "汽车前进速度"
                .Units = "km/h"
                .Name = "CH01"
            End With
            With Chinfo(1)
                .Des = "转向盘转角 "
                .Units = "°"
                .Name = "CH02"
            End With
            With Chinfo(2)
                .Des = "汽车侧向加速度 "
                .Units = "m/s^2"
                .Name = "CH03"
            End With
            With Chinfo(3)
                .Des = "汽车横摆角速度 "
                .Units = "°/s"
                .Name = "CH04"
            End With
            ' Init must come before SaveHead, and the header is written before any of the range
            ' checks below.
            Csv.Init(FS, Chinfo, cols, colch, 1)
            Csv.SaveHead()

            ' If the cursors are not exactly two, ToolStripMenuItem4_Click is called first, and
            ' then cursor 0 and cursor 1 are set to the first and last X index of plot 0.
            If fenxi_graph.Cursors.Count <> 2 Then  '可能光标被误删
                ToolStripMenuItem4_Click(ToolStripMenuItem4, EventArgs.Empty)
                ' Position and Tag are both set to array indices; Tag is what the code below reads
                ' as the point index.
                fenxi_graph.Cursors(0).XPosition = 0
                fenxi_graph.Cursors(0).Tag = 0
                fenxi_graph.Cursors(1).XPosition = fenxi_graph.Plots(0).GetXData.GetUpperBound(0)
                fenxi_graph.Cursors(1).Tag = fenxi_graph.Plots(0).GetXData.GetUpperBound(0)
            End If
            ' Fewer than 10 Y points in plot 0 rejects the export.
            If fenxi_graph.Plots(0).GetYData.GetLength(0) < 10 Then
                MsgBox("请先导入足够的数据，并用光标选择有效数据！")
                Return False
            End If

            '记录开始和结束光标对应的点索引号（数组下标）
            Dim POINTstart As Long, POINTend As Long
            Dim TimeSet() As Double, columnCH1 As Double, CH1 As Double
            ' Val converts each Tag to a number; a Tag that is not numeric gives 0, which is the
            ' first point.
            POINTstart = Val(fenxi_graph.Cursors(0).Tag)
            POINTend = Val(fenxi_graph.Cursors(1).Tag)
            TimeSet = fenxi_graph.Plots(0).GetXData
            ' Swaps the two ends, using k as the temporary, so the cursors may be placed in either
            ' order.
            If POINTstart > POINTend Then
                k = POINTstart
                POINTstart = POINTend
                POINTend = k
            End If
            ' The two ends must be at least 10 points apart: start 100 with end 109 is rejected,
            ' while end 110 is accepted.
            If POINTend - POINTstart < 10 Then
                MsgBox("选择的有效数据量太小，请重新设置！")
                Return False
            End If
            ' The ends are clamped to the bounds of plot 0's X array; clamping can shrink the
            ' range, which is why the length is checked again below.
            If POINTend > TimeSet.GetUpperBound(0) Then POINTend = TimeSet.GetUpperBound(0)
            If POINTstart < TimeSet.GetLowerBound(0) Then POINTstart = TimeSet.GetLowerBound(0)
            '计算需要存到INTEST数据文件srcdata的矩阵
            ReDim TimeSet(0)
            Dim nn As Long
            ' The count includes both ends: start 100 and end 110 give nn = 11.
            nn = POINTend - POINTstart + 1
            If nn < 10 Then
                MsgBox("指定的数据段太小，请修改！")
                Return False
            End If
            ' The array is channel-major: the first dimension is the plot and the second is the
            ' sample within the segment.
            ReDim SaveData(chsnum - 1, nn - 1)

            ' For each sample k, every plot is read at point k + POINTstart. With start 100, nn =
            ' 11 takes points 100 to 110 into columns 0 to 10.
            For k = 0 To nn - 1
                For i = 0 To chsnum - 1 ' 列 
                    ' GetDataPoint returns X and Y; only Y is kept, and X is overwritten on each
                    ' call.
                    fenxi_graph.Plots(i).GetDataPoint(k + POINTstart, columnCH1, CH1)
                    SaveData(i, k) = CH1
                Next
            Next
            ' The data is written after the header that SaveHead already wrote.
            Csv.SaveData(SaveData, 0)
        Catch ex
            ' Any exception from Init to SaveData ends here as False, with no message.
            Return (False)
        End Try
        Return (True)
    End Function

    ''' <summary>
    ''' Exports the selected segment as a tab-separated text file with an .xls extension.
    ''' </summary>
    Private Sub MicrosoftExcelxlsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MicrosoftExcelxlsToolStripMenuItem.Click
        Dim result As DialogResult, mypath As String, ex As Exception
        Dim Csv As New Csave
        Try
            If (fenxi_graph.Plots(1).GetXData.GetLength(0) < 10) Then
                MsgBox("请先导入数据！"): Exit Sub
            End If
        Catch ex
            MsgBox("请先导入数据！")
            Exit Sub
        End Try
        SaveFileDialog1.Filter = "数据文件(*.xls)|*.xls"
        SaveFileDialog1.InitialDirectory = System.IO.Directory.GetCurrentDirectory
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.Title = "请指定存储文件名："
        SaveFileDialog1.DefaultExt = ".xls"
        result = SaveFileDialog1.ShowDialog()
        If result <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        mypath = SaveFileDialog1.FileName
        ' Save2in runs first so that save.in holds the current cursor selection; Save2Excel then
        ' reads save.in, not the graph.
        If (Not Save2in(mypath)) Then
            MsgBox("导出数据失败！")
            Exit Sub
        End If
        ' The chosen path is the one Save2Excel opens for output.
        If (Not Save2Excel(mypath)) Then
            MsgBox("导出数据失败！")
        Else
            MsgBox("导出数据成功！")
        End If
    End Sub

    ''' <summary>
    ''' Reads save.in back through Csave and writes an info block, a column header and one
    ''' tab-separated row per sample to pathsave.
    ''' </summary>
    Private Function Save2Excel(ByVal pathsave As String) As Boolean
        Dim colch() As Byte, k As Long, i As Long, FS As Double, tmpstr1, isstr As String, ttk As Double
        Dim colnum As Integer, colsample(-1) As Short, cols() As Integer, collabels() As String, starttime As Date
        Dim Csv As New Csave, sampls As Long, ttt As Long, readls As Long, numrows As Long, SaveData(,) As Double
        Dim uns() As String, f1 As String, j As Long, savepath As String, t As Integer
        Dim maxrows As Integer = 60000 * 4
        ReDim collabels(9)
        savepath = pathsave
        readls = 0
        f1 = ".xls"

        ReDim colch(19)
        Dim colout(7) As Byte
        ReDim cols(-1)
        ReDim uns(-1)
        collabels(0) = "实验名称："
        collabels(1) = "实验时间："
        collabels(2) = "实验地点："
        collabels(3) = "实验人员："
        collabels(4) = "实验设备："
        collabels(5) = "客户名称："
        collabels(6) = "客户地址："
        collabels(7) = "样品名称："
        collabels(8) = "样品编号："
        collabels(9) = "试验备注："
        SaveData = Nothing
        Try
            ' LoadFile fills colnum, FS, SaveData, cols and uns by reference; SaveData holds
            ' channels in the first dimension and samples in the second.
            tmpstr1 = Csv.LoadFile(Application.StartupPath & "\" & "save.in", colnum, FS, SaveData, cols, uns)
            t = colnum
            starttime = Csv.StartTime
            ' ttk is the sample period; for example, a rate of 100 Hz gives 0.01 s per row.
            ttk = 1 / Csv.mySampleRate

            f1 = ".xls"
            ' At most 60000 samples can be exported: 60001 samples is rejected before anything is
            ' written.
            numrows = 60000
            sampls = SaveData.GetLength(1)
            If sampls > numrows Then
                MsgBox("数据量太大，请用光标选择更小数据段！")
                Return False
            End If

            tmpstr1 = "测试日期:" & vbTab & CStr(Csv.StartTime) & vbNewLine
            tmpstr1 = tmpstr1 & "采样率(Hz):" & vbTab & CStr(Csv.mySampleRate) & vbNewLine
            ' Each entry of uns is labelled with collabels(i), which has 10 entries; more than 10
            ' entries would throw and return False.
            For i = 0 To uns.GetLength(0) - 1
                tmpstr1 = tmpstr1 & collabels(i) & vbTab & uns(i).Trim & vbNewLine
            Next
            ' Each channel column is headed as name:description(units), after the row-number and
            ' time columns.
            isstr = "序号" & vbTab & "时间" & vbTab
            For i = 0 To Csv.Chinfo.GetLength(0) - 1
                isstr = isstr & Csv.Chinfo(i).chName.Trim & ":" & Csv.Chinfo(i).Des.Trim & "(" & Csv.Chinfo(i).units.Trim & ")" & vbTab
            Next
            ' The last character of the info block is dropped before the column header is joined
            ' on a new line.
            tmpstr1 = Mid(tmpstr1, 1, Len(tmpstr1) - 1)
            isstr = tmpstr1 & vbNewLine & isstr
            tmpstr1 = isstr
            ' 打开保存文件
            FileOpen(3 + j, savepath, OpenMode.Output)
            ' The file was opened above as number 3 + j. j is never assigned, so it is 0 and the
            ' file number is 3. OpenMode.Output replaces any existing file.
            PrintLine(3 + j, isstr)     ' 把标题写入文件

            k = 0
            ttt = 0
            ' Both limits hold the loop to the loaded samples and to numrows; the sample check
            ' above already keeps the count within 60000.
            Do While k < SaveData.GetLength(1) And k < numrows
                ttt = ttt + 1
                ' The time column is k times the period, stored through the String variable: at
                ' 100 Hz, row k = 5 gets time 0.05 and row number 6.
                tmpstr1 = k * ttk
                isstr = ttt & vbTab & (tmpstr1)
                For i = 0 To SaveData.GetLength(0) - 1
                    ' Each value is formatted with the format string that Csv.GetFmtST returns for
                    ' its channel.
                    isstr = isstr & vbTab & SaveData(i, k).ToString(Csv.GetFmtST(i))
                Next
                PrintLine(3 + j, isstr)
                k = k + 1
            Loop
            ' With j = 0 this closes only file number 3, the one opened above.
            For i = 0 To j
                FileClose(3 + i)
            Next

            ' True is returned only after every row has been written and the file closed.
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Shares the .xls export with its menu item.
    ''' </summary>
    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        MicrosoftExcelxlsToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The save button runs the .in export.
    ''' </summary>
    Private Sub 保存SToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存SToolStripButton.Click
        INTESTs数据文件inToolStripMenuItem_Click(sender, e)
    End Sub

    '时间频谱对数
    Private Sub 线性ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 线性ToolStripMenuItem.Click
        ' Sets the X axis of WaveformGraph2 to linear and keeps the two check marks mutually
        ' exclusive.
        WaveformGraph2.XAxes(0).ScaleType = NationalInstruments.UI.ScaleType.Linear
        线性ToolStripMenuItem.Checked = True : 对数ToolStripMenuItem.Checked = False
    End Sub

    Private Sub 对数ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 对数ToolStripMenuItem.Click
        WaveformGraph2.XAxes(0).ScaleType = NationalInstruments.UI.ScaleType.Logarithmic
        线性ToolStripMenuItem.Checked = False : 对数ToolStripMenuItem.Checked = True
    End Sub

    ''' <summary>
    ''' Show3FPn takes the side letter first and the mode letter second, the reverse of ShowFP.
    ''' </summary>
    Private Sub 左向ToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 左向ToolStripMenuItem2.Click
        Show3FPn("Z", "F")
    End Sub
    Private Sub 右相ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 右相ToolStripMenuItem.Click
        Show3FPn("Y", "F")
    End Sub
    Private Sub 左向ToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 左向ToolStripMenuItem3.Click
        Show3FPn("Z", "P")
    End Sub
    Private Sub 右相ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 右相ToolStripMenuItem1.Click
        Show3FPn("Y", "P")
    End Sub

    ''' <summary>
    ''' Writes a 31-row text table of frequency, magnitude and phase values for the left and right
    ''' sets.
    ''' </summary>
    Private Sub 导出结果数据到TXTToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 导出结果数据到TXTToolStripMenuItem.Click
        Dim result As DialogResult, mypath As String, ex As Exception
        Dim i As Integer, contexttxt As String
        Try
            ' Export is refused when all six LED values sum to 0; any exception while reading them
            ' gives the same message.
            If (Led1.Value + Led2.Value + Led3.Value + Led4.Value + Led5.Value + Led6.Value = 0) Then
                MsgBox("请先导入数据！"): Exit Sub
            End If
        Catch ex
            MsgBox("请先导入数据！")
            Exit Sub
        End Try
        SaveFileDialog1.Filter = "数据文件(*.txt)|*.txt"
        SaveFileDialog1.InitialDirectory = System.IO.Directory.GetCurrentDirectory
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.Title = "请指定存储数据文件的路径及文件名称："
        SaveFileDialog1.DefaultExt = ".txt"
        result = SaveFileDialog1.ShowDialog()
        If result <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        Else
            mypath = SaveFileDialog1.FileName
            Try
                contexttxt = "幅频特性和相频特性分析结果" & vbNewLine
                contexttxt = contexttxt & "频率值" & vbTab & "幅频左1" & vbTab & "幅频左2" & vbTab & "幅频左3" & vbTab &
                                "相频左1" & vbTab & "相频左2" & vbTab & "相频左3"
                contexttxt = contexttxt & vbTab & "幅频右1" & vbTab & "幅频右2" & vbTab & "幅频右3" & vbTab &
                                "相频右1" & vbTab & "相频右2" & vbTab & "相频右3"
                ' The first write uses append False, so it replaces any existing file; each later
                ' row is appended with a separate call.
                My.Computer.FileSystem.WriteAllText(mypath, contexttxt, False)
                ' Rows run from i = 0 to 30, so the frequency column goes from 0 to 3.0 in steps
                ' of 0.1, and each row starts with a newline.
                For i = 0 To 30
                    contexttxt = vbNewLine & CStr(0.1 * i)
                    ' An array is written only if it has exactly 31 entries; otherwise an empty
                    ' tab keeps the later columns aligned.
                    If (mag1.GetLength(0) = 31) Then contexttxt = contexttxt & vbTab & mag1(i) Else contexttxt = contexttxt & vbTab
                    If (Mag2.GetLength(0) = 31) Then contexttxt = contexttxt & vbTab & Mag2(i) Else contexttxt = contexttxt & vbTab
                    If (Mag3.GetLength(0) = 31) Then contexttxt = contexttxt & vbTab & Mag3(i) Else contexttxt = contexttxt & vbTab
                    ' Phases are converted from radians to degrees: 1.5708 becomes about 90.
                    If (Ph1.GetLength(0) = 31) Then contexttxt = contexttxt & vbTab & Ph1(i) * 180 / 3.141592653589793 Else contexttxt = contexttxt & vbTab
                    If (Ph2.GetLength(0) = 31) Then contexttxt = contexttxt & vbTab & Ph2(i) * 180 / 3.141592653589793 Else contexttxt = contexttxt & vbTab
                    If (Ph3.GetLength(0) = 31) Then contexttxt = contexttxt & vbTab & Ph3(i) * 180 / 3.141592653589793 Else contexttxt = contexttxt & vbTab
                    ' The right-side columns follow the same order as the left: three magnitudes,
                    ' then three phases.
                    If (Mag4.GetLength(0) = 31) Then contexttxt = contexttxt & vbTab & Mag4(i) Else contexttxt = contexttxt & vbTab
                    If (Mag5.GetLength(0) = 31) Then contexttxt = contexttxt & vbTab & Mag5(i) Else contexttxt = contexttxt & vbTab
                    If (Mag6.GetLength(0) = 31) Then contexttxt = contexttxt & vbTab & Mag6(i) Else contexttxt = contexttxt & vbTab
                    If (Ph4.GetLength(0) = 31) Then contexttxt = contexttxt & vbTab & Ph4(i) * 180 / 3.141592653589793 Else contexttxt = contexttxt & vbTab
                    If (Ph5.GetLength(0) = 31) Then contexttxt = contexttxt & vbTab & Ph5(i) * 180 / 3.141592653589793 Else contexttxt = contexttxt & vbTab
                    If (Ph6.GetLength(0) = 31) Then contexttxt = contexttxt & vbTab & Ph6(i) * 180 / 3.141592653589793 Else contexttxt = contexttxt & vbTab
                    ' Any exception in this block ends the export with no message; rows written
                    ' before it stay in the file.
                    My.Computer.FileSystem.WriteAllText(mypath, contexttxt, True)
                Next
            Catch ex
            End Try
        End If
    End Sub

    ''' <summary>
    ''' These two items only set the check marks and the FPdb flag; nothing is redrawn here.
    ''' </summary>
    Private Sub 对数20logyToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 对数20logyToolStripMenuItem.Click
        对数20logyToolStripMenuItem.Checked = True : 线性ToolStripMenuItem1.Checked = False : FPdb = True
    End Sub
    Private Sub 线性ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 线性ToolStripMenuItem1.Click
        对数20logyToolStripMenuItem.Checked = False : 线性ToolStripMenuItem1.Checked = True : FPdb = False

    End Sub
End Class
