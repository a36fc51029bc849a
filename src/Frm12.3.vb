' Turns the plots of WaveformGraph1 into exported files and drives the form's graph tools and run
' identification through the shared dataAnalysis module. The 所有数据 handler must run first, because
' it points dataAnalysis.fenxi_graph at WaveformGraph1 and sets fenxi_dt, and the export, plotting
' and cursor code all read those afterwards. For export, Save2in writes the span between the two
' cursors through Csave. Save2Excel then reads StartupPath\save.in back and writes it as
' tab-separated text. Most other handlers forward to tormerel_graph0 or to dataAnalysis, and many
' toolbar buttons call the matching menu handler.
Option Compare Text
Imports NationalInstruments.Analysis.Math
Imports NationalInstruments
Partial Public Class Frm12
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only after SaveData has run. Each rejection shows a message and returns False,
    ''' and the Catch turns any exception into a message and False as well. The header is written
    ''' through Init and SaveHead before any checks on the cursors, so a rejected span still has its
    ''' header written.
    ''' </summary>
    Private Function Save2in(ByVal pathsave As String) As Boolean
        Dim i, Maxdatonum As Long
        Dim ch As Integer
        Dim strbufferx(19) As String
        Dim tImage_double(,) As Double
        Dim nSaveCH As Integer
        Dim Chs() As ClassCH
        Dim ST() As Int32
        Dim SaveCsv As New Csave
        Dim nPlots As Integer = WaveformGraph1.Plots.Count

        Dim tSampleRate As Double
        Dim tyhD() As Double
        Dim IX2, IX1 As Long
        Dim dx, dy As Double
        Try
            ' The rate is the reciprocal of the sample interval; for example, fenxi_dt = 0.01
            ' gives 100 Hz. A zero interval gives Double Infinity rather than an exception.
            tSampleRate = 1 / dataAnalysis.fenxi_dt
            ' One channel descriptor and index per plot. With fewer than six plots, Chs(5) throws
            ' and the Catch returns False.
            ReDim Chs(nPlots - 1)
            ReDim ST(nPlots - 1)

            nSaveCH = 1
            For i = 0 To nPlots - 1
                ' ST maps output channel i to plot i, so channels are saved in plot order.
                ST(i) = i
                Chs(i) = New ClassCH
            Next
            ' Each of the six plots' channels gets its description, unit and name.
            Chs(0).Des = "汽车前进车速 " : Chs(0).Units = "km/h" : Chs(0).Name = "CH01"
            Chs(1).Des = "转向盘转角 " : Chs(1).Units = "°" : Chs(1).Name = "CH02"
            Chs(2).Des = "转向盘力矩 " : Chs(2).Units = "N.m" : Chs(2).Name = "CH03"
            Chs(3).Des = "侧向加速度 " : Chs(3).Units = "m/s^2" : Chs(3).Name = "CH04"
            Chs(4).Des = "横摆角速度 " : Chs(4).Units = "°/s" : Chs(4).Name = "CH05"
            Chs(5).Des = "车身侧倾角 " : Chs(5).Units = "°" : Chs(5).Name = "CH06"


            ' Init must come before SaveHead, and both must come before SaveData further down.
            SaveCsv.Init(tSampleRate, Chs, ST, strbufferx, nSaveCH)
            SaveCsv.SaveHead()

            ' If the graph does not have exactly two cursors, the menu handler adds them. Cursor 0
            ' is then put at index 0 and cursor 1 at the last X index, for example 999 for 1000
            ' points. Tag is set along with XPosition because the span below is read from Tag.
            If dataAnalysis.fenxi_graph.Cursors.Count <> 2 Then
                ToolStripMenuItem4_Click(ToolStripMenuItem4, New System.EventArgs)
                dataAnalysis.fenxi_graph.Cursors(0).XPosition = 0
                dataAnalysis.fenxi_graph.Cursors(0).Tag = 0
                dataAnalysis.fenxi_graph.Cursors(1).XPosition = dataAnalysis.fenxi_graph.Plots(0).GetXData.GetUpperBound(0)
                dataAnalysis.fenxi_graph.Cursors(1).Tag = dataAnalysis.fenxi_graph.Plots(0).GetXData.GetUpperBound(0)
            End If

            ' Checks the length of plot 0 before any cursor Tag is used as an index.
            If dataAnalysis.fenxi_graph.Plots(0).GetYData.GetLength(0) < 10 Then
                MsgBox("请先导入足够的数据，并用光标选择有效数据！")
                Return False
            End If

            ' The Tags hold sample indices, not X values, and GetDataPoint reads by these indices
            ' below.
            IX1 = Val(dataAnalysis.fenxi_graph.Cursors(0).Tag)
            IX2 = Val(dataAnalysis.fenxi_graph.Cursors(1).Tag)

            tyhD = dataAnalysis.fenxi_graph.Plots(0).GetXData
            ' Swaps the indices so that IX1 <= IX2 whichever cursor is on the left, using i as the
            ' temporary.
            If IX1 > IX2 Then
                i = IX1 : IX1 = IX2 : IX2 = i
            End If

            ' The span is checked before clamping, so it can shrink afterwards. Example: Tags 995
            ' and 1010 on 1000 points give a difference of 15, which passes; IX2 is then clamped
            ' to 999, Maxdatonum becomes 5, and the second check rejects it.
            If (IX2 - IX1) < 10 Then
                MsgBox("选择的有效数据量太小，请重新设置！")
                Return False
            End If
            If IX2 > tyhD.GetUpperBound(0) Then IX2 = tyhD.GetUpperBound(0)
            If IX1 < tyhD.GetLowerBound(0) Then IX1 = tyhD.GetLowerBound(0)

            ' tyhD was only needed for its bounds, so the ReDim drops the copied X array.
            ReDim tyhD(0)
            Maxdatonum = IX2 - IX1 + 1
            If Maxdatonum < 10 Then
                MsgBox("指定的数据段太小，请修改！")
                Return False
            End If
            ' The array is laid out as rows = plots and columns = samples. Each point is read at
            ' its absolute index i + IX1, and only dy is kept. The time axis is rebuilt later from
            ' the sample rate.
            ReDim tImage_double(nPlots - 1, Maxdatonum - 1)
            For i = 0 To Maxdatonum - 1
                For ch = 0 To nPlots - 1
                    dataAnalysis.fenxi_graph.Plots(ch).GetDataPoint(i + IX1, dx, dy)
                    tImage_double(ch, i) = dy
                Next
            Next
            SaveCsv.SaveData(tImage_double)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Uses GetLength on plot 1's X data as the data-loaded check. Any exception there, such as no
    ''' graph assigned yet or fewer than two plots, is reported the same way as too little data.
    ''' </summary>
    Private Sub INTESTs数据文件inToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles INTESTs数据文件inToolStripMenuItem.Click
        Dim result As DialogResult
        Dim pathsave As String

        Try
            If dataAnalysis.fenxi_graph.Plots(1).GetXData.GetLength(0) < 10 Then
                MsgBox("请先导入数据！")
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("请先导入数据！")
            Exit Sub
        End Try
        With SaveFileDialog1
            .Filter = "数据文件(*.in)|*.in"
            .InitialDirectory = IO.Directory.GetCurrentDirectory()
            .FileName = ""
            .Title = "请指定存储数据文件的路径及文件名称："
            .DefaultExt = ".in"
        End With
        result = SaveFileDialog1.ShowDialog()
        ' Cancelling the dialog leaves before anything is written.
        If result <> Windows.Forms.DialogResult.OK Then Exit Sub
        pathsave = SaveFileDialog1.FileName
        '首先保存到默认文件路径中去
        If Save2in(pathsave) = True Then
            '再把内容拷贝到指定路径下面
            FileCopy(Application.StartupPath + "\save.in", pathsave)
            MsgBox("数据导出成功！")
        Else

        End If
    End Sub


    ''' <summary>
    ''' Order matters here. Save2in refreshes save.in from the current cursor span, and Save2Excel
    ''' reads that same file back. Returning on a failed Save2in stops an older save.in from being
    ''' exported.
    ''' </summary>
    Private Sub MicrosoftExcelxlsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MicrosoftExcelxlsToolStripMenuItem.Click
        Dim result As DialogResult
        Dim pathsave As String
        Dim Cs As New Csave
        Try
            If dataAnalysis.fenxi_graph.Plots(1).GetXData.GetLength(0) < 10 Then
                MsgBox("请先导入数据！")
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("请先导入数据！")
            Exit Sub
        End Try


        With SaveFileDialog1
            .Filter = "数据文件(*.xls)|*.xls"
            .InitialDirectory = IO.Directory.GetCurrentDirectory()
            .FileName = ""
            .Title = "请指定存储文件名："
            .DefaultExt = ".xls"
        End With
        result = SaveFileDialog1.ShowDialog()
        If result <> Windows.Forms.DialogResult.OK Then Exit Sub

        pathsave = SaveFileDialog1.FileName
        If Save2in(pathsave) = False Then
            MsgBox("导出数据失败！")
            Exit Sub
        End If
        If Save2Excel(pathsave) = False Then
            MsgBox("导出数据失败！")
        Else
            MsgBox("导出数据成功！")
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds a text table from StartupPath\save.in. First comes a header with the start time,
    ''' sample rate and each info string after its label. Then comes a title row: 序号, 时间, then
    ''' name:description(units) for each channel. Then there is one line per sample. Any exception
    ''' returns False without a message, and the caller reports the failure.
    ''' </summary>
    Private Function Save2Excel(ByVal pathsave As String) As Boolean
        Dim ii, i, j, chn As Long
        Dim ch, chNum As Integer
        Dim tDate As DateTime
        Dim strf As String
        Dim strh As String
        Dim tImage_double(,) As Double
        Dim dtSample As Double
        Dim fz(-1) As Short
        Dim MaxLineEveryTime As Integer = 240000
        ' Label j goes with info string ST(j), so more than ten strings from LoadFile would throw
        ' at strbufferx(j), and the call would return False.
        Dim strbufferx(9) As String
        Dim StrSubTitle, strs, strt As String
        Dim numR As Long
        Dim MaxNum As Long
        Dim Cs As New Csave
        Dim pathfile As String
        pathfile = pathsave
        chn = 0
        strf = ".xls"
        Dim tByte(19), tByte8(7) As Byte
        Dim tyhi(-1) As Int32
        Dim ST(-1) As String
        strbufferx(0) = "实验名称："
        strbufferx(1) = "实验时间："
        strbufferx(2) = "实验地点："
        strbufferx(3) = "实验人员："
        strbufferx(4) = "实验设备："
        strbufferx(5) = "客户名称："
        strbufferx(6) = "客户地址："
        strbufferx(7) = "样品名称："
        strbufferx(8) = "样品编号："
        strbufferx(9) = "试验备注："

        Try
            strt = Cs.LoadFile(Application.StartupPath + "\save.in", chNum, dtSample, tImage_double, tyhi, ST)
            ch = chNum
            tDate = Cs.StartTime
            ' Replaces the interval returned through LoadFile with one derived from the file's
            ' sample rate; for example, 200 Hz gives 0.005 s.
            dtSample = 1 / Cs.mySampleRate
            strf = ".xls"
            ' Files with more than 60000 samples are rejected before the output file is opened.
            numR = 60000
            MaxNum = (tImage_double.GetLength(1))
            If MaxNum > numR Then
                MsgBox("数据量太大，请用光标选择更小数据段！")
                Return False
            End If
            strt = "测试日期:" & vbTab & Cs.StartTime & vbCrLf
            strt = strt & "采样率(Hz):" & vbTab & Cs.mySampleRate & vbCrLf
            For j = 0 To ST.GetLength(0) - 1
                strt = strt + strbufferx(j) + vbTab + ST(j).Trim + vbCrLf
            Next
            StrSubTitle = "序号" + vbTab + "时间" + vbTab
            For j = 0 To Cs.Chinfo.GetLength(0) - 1
                StrSubTitle = StrSubTitle + Cs.Chinfo(j).chName.Trim + ":" + Cs.Chinfo(j).Des.Trim + "(" + Cs.Chinfo(j).units.Trim + ")" + vbTab
            Next

            ' strt always ends in vbCrLf here. Mid removes its last character, the line feed, and
            ' the vbCrLf added next puts the title row on the following line.
            strt = Mid(strt, 1, Len(strt) - 1)
            strh = strt + vbCrLf + StrSubTitle
            strs = strh : '添加表头--------------------------------------
            ' chn is 0, so the table is written on file number 3, and the closing loop closes only
            ' that number.
            FileOpen(3 + chn, pathfile, OpenMode.Output)
            PrintLine(3 + chn, strh)
            i = 0
            ii = 0
            ' Each line holds a 1-based row number and the time i * dtSample, then every channel's
            ' value for sample i in the format from GetFmtST(j). With dt = 0.01, row 3 has time
            ' 0.02.
            Do While i < tImage_double.GetLength(1) And i < numR
                ii += 1
                strt = i * dtSample
                strs = ii & vbTab & strt
                For j = 0 To tImage_double.GetLength(0) - 1
                    strs = strs + vbTab + tImage_double(j, i).ToString(Cs.GetFmtST(j))
                Next
                PrintLine(3 + chn, strs)
                i += 1
            Loop
            For j = 0 To chn
                FileClose((3 + j))
            Next
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub ToolStripButton8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click

        Call MicrosoftExcelxlsToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub 保存SToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 保存SToolStripButton.Click
        Call INTESTs数据文件inToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub 满幅显示ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 满幅显示ToolStripMenuItem.Click
        tormerel_graph0.AutoScale("XY", 0)
    End Sub

    Private Sub XToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles XToolStripMenuItem2.Click
        tormerel_graph0.ZoomXY("x", 0)
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        XToolStripMenuItem2_Click(sender, e)
    End Sub

    Private Sub Y放大ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Y放大ToolStripMenuItem.Click
        tormerel_graph0.ZoomXY("y", 0)
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Y放大ToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub XYToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles XYToolStripMenuItem.Click
        tormerel_graph0.ZoomXY("xy", 0)
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        XYToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub XToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles XToolStripMenuItem1.Click
        tormerel_graph0.PanXY("X", 0)
    End Sub

    Private Sub Y方向平移ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Y方向平移ToolStripMenuItem.Click
        tormerel_graph0.PanXY("y", 0)
    End Sub

    Private Sub XY平移ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles XY平移ToolStripMenuItem.Click
        tormerel_graph0.PanXY("XY", 0)
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        XY平移ToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Shows the current date and time in the third status item on each tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        StatusStrip1.Items(2).Text = Now()
    End Sub

    ''' <summary>
    ''' Both properties must be set before ShowDialog, because FrmFilter is shown modally on
    ''' WaveformGraph1.
    ''' </summary>
    Private Sub 选择曲线ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 选择曲线ToolStripMenuItem.Click
        FrmFilter.xyType = "graph"
        FrmFilter.Cwgraph = WaveformGraph1
        FrmFilter.ShowDialog()
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        选择曲线ToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Adds two magenta cursors. Save2in calls this handler when the cursor count is not two.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        tormerel_graph0.AddCursors(2, System.Drawing.Color.FromArgb(255, 0, 255), 0)
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        ToolStripMenuItem4_Click(sender, e)
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        满幅显示ToolStripMenuItem_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Saves Chart1 as a BMP named after BW in the startup folder, loads the file back, puts the
    ''' image on the clipboard and then disposes the loaded Image.
    ''' </summary>
    Private Sub Copyxygraph(ByVal BW As Integer)
        Dim pathbmp As String
        Dim img As Image
        pathbmp = Application.StartupPath & "\" & BW & ".bmp"
        Chart1.SaveImage(pathbmp, System.Drawing.Imaging.ImageFormat.Bmp)
        img = Image.FromFile(pathbmp)
        Clipboard.Clear()
        Clipboard.SetImage(img)
        img.Dispose()
    End Sub
    ''' <summary>
    ''' This item and the 复制 toolbar button both pass False to CopyGraph; 白色底 passes True.
    ''' </summary>
    Private Sub 黑色底ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 黑色底ToolStripMenuItem.Click
        tormerel_graph0.CopyGraph(False, 0)
    End Sub

    Private Sub 白色底ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 白色底ToolStripMenuItem.Click
        tormerel_graph0.CopyGraph(True, 0)
    End Sub

    Private Sub 网格开关ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 网格开关ToolStripMenuItem.Click
        tormerel_graph0.GridOnOff(0)
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        tormerel_graph0.ClearData(0)
    End Sub

    Private Sub 自动范围ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 自动范围ToolStripMenuItem.Click
        tormerel_graph0.AutoScale("x", 0)
    End Sub

    Private Sub 指定范围ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 指定范围ToolStripMenuItem.Click
        tormerel_graph0.SetRange("x", 0)
    End Sub

    Private Sub 自动ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 自动ToolStripMenuItem.Click
        tormerel_graph0.AutoScale("y", 0)
    End Sub

    Private Sub 指定范围ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 指定范围ToolStripMenuItem1.Click
        tormerel_graph0.SetRange("y", 0)
    End Sub

    Private Sub 复制CToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 复制CToolStripButton.Click
        tormerel_graph0.CopyGraph(False, 0)
    End Sub

    Private Sub 打开OToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 打开OToolStripButton.Click
        Call 所有数据ToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Before branching, slot 1 of dataAnalysis gets Led1 and Button1, and fenxi_dt is set from
    ''' Numericdt. If Led1 is off, findata(12, 1) runs. If it is on, GetData(1) fills dataget, and
    ''' each row is plotted starting at 0 with increment fenxi_dt. Either way, the graph no longer
    ''' counts as showing the original plots.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim dataget(,) As Double
        ReDim dataget(-1, -1)
        dataAnalysis.fenxi_led(1) = Me.Led1
        dataAnalysis.fenxi_button(1) = Button1
        dataAnalysis.fenxi_dt = Me.Numericdt.Value
        If Led1.Value = False Then
            dataAnalysis.findata(12, 1)
        Else
            dataAnalysis.GetData(1, dataget)
            dataAnalysis.fenxi_graph.PlotYMultiple(dataget, NationalInstruments.UI.DataOrientation.RowOriented, 0, dataAnalysis.fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

    ''' <summary>
    ''' Does the same as Button1_Click with slot 2, Led2 and Button2.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim dataget(,) As Double
        ReDim dataget(-1, -1)

        dataAnalysis.fenxi_led(2) = Me.Led2
        dataAnalysis.fenxi_button(2) = Button2
        dataAnalysis.fenxi_dt = Me.Numericdt.Value
        If Led2.Value = False Then
            dataAnalysis.findata(12, 2)
        Else
            dataAnalysis.GetData(2, dataget)
            dataAnalysis.fenxi_graph.PlotYMultiple(dataget, NationalInstruments.UI.DataOrientation.RowOriented, 0, dataAnalysis.fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

    ''' <summary>
    ''' Does the same as Button1_Click with slot 3, Led3 and Button3.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim dataget(,) As Double
        ReDim dataget(-1, -1)
        dataAnalysis.fenxi_led(3) = Me.Led3
        dataAnalysis.fenxi_button(3) = Button3
        dataAnalysis.fenxi_dt = Me.Numericdt.Value
        If Led3.Value = False Then
            dataAnalysis.findata(12, 3)
        Else
            dataAnalysis.GetData(3, dataget)
            dataAnalysis.fenxi_graph.PlotYMultiple(dataget, NationalInstruments.UI.DataOrientation.RowOriented, 0, dataAnalysis.fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub
    ''' <summary>
    ''' Copies row index of slot 1's data. A row with ten or fewer values (upper bound below 10)
    ''' brings up the message.
    ''' </summary>
    Private Sub ShowResult(ByVal index As Integer)
        Dim dataget(,) As Double
        Dim data0() As Double
        ReDim dataget(-1, -1)
        dataAnalysis.GetData(1, dataget)
        data0 = ArrayOperation.CopyRow(dataget, index)
        If data0.GetUpperBound(0) < 10 Then
            MsgBox("没有识别数据或识别的数据不够，请检查！")
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' The graph, tormerel_graph0 and the status strip are handed to dataAnalysis before DataIn(12)
    ''' runs. If DataIn returns 0, or any value other than 1 or 2, the load continues. A return of 1
    ''' exits silently, and 2 shows the import error.
    ''' </summary>
    Private Sub 所有数据ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 所有数据ToolStripMenuItem.Click
        dataAnalysis.fenxi_graph = WaveformGraph1
        dataAnalysis.fenxi_tormerel_graph0 = tormerel_graph0
        dataAnalysis.fenxi_StatusStrip = StatusStrip1
        Select Case dataAnalysis.DataIn(12)
            Case 0
            Case 1
                Exit Sub
            Case 2
                MsgBox("文件导入错误！")
                Exit Sub
        End Select
        ' The loaded interval is copied into both Dt and Numericdt, and the Button handlers later
        ' read it back from Numericdt.
        Dt = dataAnalysis.fenxi_dt
        Me.Numericdt.Value = Dt
        ' Stores the six DataLoc entries in settings S120 to S125 and saves them. Button15 saves
        ' the same six entries.
        My.Settings.S120 = dataAnalysis.DataLoc(0)
        My.Settings.S121 = dataAnalysis.DataLoc(1)
        My.Settings.S122 = dataAnalysis.DataLoc(2)
        My.Settings.S123 = dataAnalysis.DataLoc(3)
        My.Settings.S124 = dataAnalysis.DataLoc(4)
        My.Settings.S125 = dataAnalysis.DataLoc(5)
        My.Settings.Save()
        isOrigDataPlots = True
    End Sub

    ''' <summary>
    ''' Each of these three handlers passes its run number to ShowResult.
    ''' </summary>
    Private Sub 第一周ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ShowResult(1)
    End Sub

    Private Sub 第二周ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ShowResult(2)
    End Sub

    Private Sub 第三周ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ShowResult(3)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ' Needs at least six plots. An error leaves earlier plots updated and isOrigDataPlots
        ' unchanged, and is shown.
        Try
            WaveformGraph1.Plots(0).PlotY(dataAnalysis.fenxi_data0)
            WaveformGraph1.Plots(1).PlotY(dataAnalysis.fenxi_data1)
            WaveformGraph1.Plots(2).PlotY(dataAnalysis.fenxi_data2)
            WaveformGraph1.Plots(3).PlotY(dataAnalysis.fenxi_data3)
            WaveformGraph1.Plots(4).PlotY(dataAnalysis.fenxi_data4)
            WaveformGraph1.Plots(5).PlotY(dataAnalysis.fenxi_data5)
            Me.Cursor = Windows.Forms.Cursors.Arrow
            tormerel_graph0.AddCursors(2, Drawing.Color.FromArgb(255, 0, 255), 0)
            isOrigDataPlots = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "绘图失败")
        End Try
    End Sub

    ''' <summary>
    ''' Continues only when all three LEDs are on, and then builds the report for test 12 into
    ''' DataGridView1 using WaveformGraph1.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button16.Click
        ' The averages column is filled once all three runs are identified.
        If Led1.Value = False Or Led2.Value = False Or Led3.Value = False Then
            MsgBox("请先识别数据，并进行计算，然后再生成报告")
            Exit Sub
        End If
        dataAnalysis.IsoReport(12, DataGridView1, WaveformGraph1)
    End Sub

    ''' <summary>
    ''' Saves the same six data locations as after a load before the form closes.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button15.Click
        My.Settings.S120 = dataAnalysis.DataLoc(0)
        My.Settings.S121 = dataAnalysis.DataLoc(1)
        My.Settings.S122 = dataAnalysis.DataLoc(2)
        My.Settings.S123 = dataAnalysis.DataLoc(3)
        My.Settings.S124 = dataAnalysis.DataLoc(4)
        My.Settings.S125 = dataAnalysis.DataLoc(5)
        My.Settings.Save()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel ' ends ShowDialog first: Mono leaves the menu disabled when a shown dialog is only disposed
        Me.Dispose()
    End Sub
End Class
