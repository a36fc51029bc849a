' Loads three recorded braking runs of a vehicle onto a three-plot waveform graph of forward
' speed, pitch angle and longitudinal acceleration, and lets the user mark a range with two
' cursors and export it. Importing through 所有数据 hands WaveformGraph1, the graph menu helper and
' the status strip to the shared dataAnalysis module, and the run buttons, Save2in and ShowResult
' all work through those shared fields afterwards. Each export passes through Save2in first; the
' callers then read or copy save.in from the startup folder. ShowResult draws a straight-line fit
' of pitch against acceleration for one run on Chart1, and Button16 builds the report only after
' all three run LEDs are on. Option Compare Text makes every string comparison in this file
' case-insensitive.
Option Compare Text
Public Class Frm15
    ''' <summary>
    ''' Wraps WaveformGraph1 for zoom, pan, scaling, grid, copy and cursor commands; every call in
    ''' this form passes 0 as the last argument.
    ''' </summary>
    Dim tormerel_graph0 As TORMEREL_Graph_Menu
    Dim cursorStatus As Boolean = True
    ''' <summary>
    ''' Set True after an import or a restore of the three original channels, and False after a run
    ''' button replots the graph.
    ''' </summary>
    Dim isOrigDataPlots As Boolean = False

    ''' <summary>
    ''' Button16 is wired here with AddHandler rather than a Handles clause, so adding Handles
    ''' Button16.Click as well would run its handler twice per click.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Button16.Click, AddressOf Button16_Click
    End Sub

    Private Sub Frm14_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' tormerel_graph0 must exist before ToolStripMenuItem4_Click below, which adds the two
        ' cursors through it.
        tormerel_graph0 = New TORMEREL_Graph_Menu(WaveformGraph1)
        StatusStrip1.Items.Item(0).Text = "请导入要进行处理的数据！"
        If My.Settings.AutoName <> "" Then
            Me.Text = Me.Text + "   当前车辆名称：" + My.Settings.AutoName
        End If
        WaveformGraph1.SendToBack()  '图形装在其他的控件的最上边，否则被遮住了看不到

        Dim SCreenSize As Rectangle = System.Windows.Forms.Screen.PrimaryScreen.Bounds  ' 用属性获得屏幕的分辨率

        ' A primary screen exactly 1024 pixels wide counts as small, so the form is maximized;
        ' 1025 or wider gives a normal, centred window.
        If (SCreenSize.Width > 1024) Then    '分辨率宽度大于1024则正常界面居中，否则最大化
            Me.WindowState = FormWindowState.Normal
            Me.StartPosition = FormStartPosition.CenterScreen
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
        ' Two cursors exist from the start, which Save2in and the drag readout in
        ' PlotAreaMouseMove rely on.
        ToolStripMenuItem4_Click(sender, e)

        ' These are the data positions saved by the import and close handlers; any failure to read
        ' the settings is swallowed and leaves DataLoc unchanged.
        Try
            dataAnalysis.DataLoc(0) = My.Settings.S150
            dataAnalysis.DataLoc(1) = My.Settings.S151
            dataAnalysis.DataLoc(2) = My.Settings.S152
        Catch ex As Exception

        End Try

        ' Plot order 0, 1, 2 is speed, pitch and acceleration, the same order as the channels
        ' Save2in writes and the lines of the drag readout.
        WaveformGraph1.Plots(0).Tag = "汽车前进车速"
        WaveformGraph1.Plots(1).Tag = "俯仰角"
        WaveformGraph1.Plots(2).Tag = "纵向加速度"

        ' Four rows: one per braking run and a mean row, with the label in column 0.
        DataGridView1.Rows.Clear()
        DataGridView1.Rows.Add(4)
        With DataGridView1 '把表格缺省行打开做测试
            .Item(0, 0).Value = "第 1 次制动(deg/g)"
            .Item(0, 1).Value = "第 2 次制动(deg/g)"
            .Item(0, 2).Value = "第 3 次制动(deg/g)"
            .Item(0, 3).Value = "均值(deg/g)"
        End With
    End Sub

    Private Sub WaveformGraph1_CursorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles WaveformGraph1.CursorChanged
        ' The readout label is shown only while the graph's pointer is the Hand or SizeWE shape.
        If WaveformGraph1.Cursor.Handle = Cursors.Hand.Handle Or WaveformGraph1.Cursor.Handle = Cursors.SizeWE.Handle Then
            Labelgb99.Visible = True
        Else
            Labelgb99.Visible = False
        End If
    End Sub

    Private Sub WaveformGraph1_MouseDown(sender As Object, e As MouseEventArgs) Handles WaveformGraph1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The menu opens at the last position stored by PlotAreaMouseMove in result.xmouse and
            ' result.ymouse, not at e.Location.
            ContextMenuStrip1.Show(WaveformGraph1, CInt(result.xmouse), CInt(result.ymouse))
        End If
    End Sub

    Private Sub WaveformGraph1_PlotAreaMouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles WaveformGraph1.PlotAreaMouseMove
        Dim xmin As Double = WaveformGraph1.XAxes(0).Range.Minimum
        Dim xmax As Double = WaveformGraph1.XAxes(0).Range.Maximum

        Dim pxy As PointF = WaveformGraph1.PointToVirtual(e.Location)
        ' PointToVirtual gives a fraction of the plot area, mapped linearly onto the axis range;
        ' with an X range of 0 to 1000 and a fraction of 0.25, px is 250.
        Dim px As Double = xmin + pxy.X * (xmax - xmin)
        Dim ymin, ymax, py As Double
        ymin = WaveformGraph1.YAxes(0).Range.Minimum
        ymax = WaveformGraph1.YAxes(0).Range.Maximum
        pxy = WaveformGraph1.PointToVirtual(e.Location)
        py = ymin + pxy.Y * (ymax - ymin)
        '求出绝对值坐标
        ToolStripStatusLabel1.Text = "X:" + px.ToString("0") + " Y:" + py.ToString("0.00")
        result.xmouse = e.X
        result.ymouse = e.Y
        Dim RU As String = ""
        ' Fixed pixel positions for Labelgb99: it moves to the left when the pointer is in the
        ' right half of the X range, and to the right otherwise, so it sits away from the pointer.
        Dim leftv As Integer = 86
        Dim rightv As Integer = 605

        ' The Hand and SizeWE cursors are the same pair tested in WaveformGraph1_CursorChanged;
        ' keep both places in step or the readout label and the drag readout disagree.
        If Windows.Forms.Control.MouseButtons = Windows.Forms.MouseButtons.Left And (WaveformGraph1.Cursor.Handle = Cursors.Hand.Handle Or WaveformGraph1.Cursor.Handle = Cursors.SizeWE.Handle) Then
            ' Any lookup error, such as a missing cursor or an index past the end of a plot, is
            ' swallowed and the readout is simply not updated.
            Try
                Dim xCursor1, xCursor2 As Integer
                Dim xvalue, yvalue As Double
                WaveformGraph1.Plots(0).GetDataPoint(CInt(px), xvalue, yvalue)
                xCursor1 = CInt(WaveformGraph1.Cursors.Item(0).XPosition)
                xCursor2 = CInt(WaveformGraph1.Cursors.Item(1).XPosition)
                ' The cursor closer to the pointer is the one being dragged; with cursors at 100
                ' and 400 and the pointer at 300, cursor 1 wins (100 < 200) and its Tag becomes
                ' 400. These Tags are what Save2in reads as the export range.
                If Math.Abs(xCursor1 - xvalue) < Math.Abs(xCursor2 - xvalue) Then
                    xvalue = xCursor1
                    WaveformGraph1.Cursors(0).Tag = xCursor1
                Else
                    xvalue = xCursor2
                    WaveformGraph1.Cursors(1).Tag = xCursor2
                End If
                ' The readout shows the dragged cursor's sample from each plot, plus the distance
                ' between the two cursors as dx.
                WaveformGraph1.Plots(0).GetDataPoint(CInt(xvalue), xvalue, yvalue)
                RU = RU & "X:" & xvalue.ToString("0.000") & vbCrLf
                RU = RU & "dx:" & Math.Abs(xCursor2 - xCursor1).ToString("0.000") & vbCrLf
                RU = RU & "车速:" & yvalue.ToString("0.000") & vbCrLf
                WaveformGraph1.Plots(1).GetDataPoint(CInt(xvalue), xvalue, yvalue)
                RU = RU & "俯仰角:" & yvalue.ToString("0.000") & vbCrLf
                WaveformGraph1.Plots(2).GetDataPoint(CInt(xvalue), xvalue, yvalue)
                RU = RU & "纵向加速度:" & yvalue.ToString("0.000") & vbCrLf
                Labelgb99.Text = RU

                If px > WaveformGraph1.XAxes(0).Range.Minimum + (WaveformGraph1.XAxes(0).Range.Maximum - WaveformGraph1.XAxes(0).Range.Minimum) / 2 Then
                    Labelgb99.Left = leftv
                Else
                    Labelgb99.Left = rightv
                End If
            Catch ex As Exception

            End Try

        End If
    End Sub
    Public Sub CopyGraph(Optional ByVal White As Boolean = True, Optional ByVal Ngraph As Integer = 0)

    End Sub
    ''' <summary>
    ''' Builds a three-channel Csave record from the graph, takes the cursor Tags as start and end
    ''' sample indices, and writes those samples of every plot. Returns False after showing a
    ''' message on each rejection or exception, and True once SaveData has run.
    ''' </summary>
    Private Function Save2in(ByVal pathsave As String) As Boolean

        Dim info() As String, ch() As ClassCH, datasave(,) As Double
        Dim save As New Csave
        ' Twenty empty info strings go to Csave.Init.
        ReDim info(19)
        Dim iNchanel As Integer = WaveformGraph1.Plots.Count

        Try
            ' Samples are fenxi_dt apart, so dt = 0.01 gives a rate of 100 Hz.
            Dim sampleRate As Double = 1 / dataAnalysis.fenxi_dt
            ' One channel per plot; only the first three get names and units below, so any extra
            ' plot keeps the defaults of a new ClassCH.
            ReDim ch(iNchanel - 1)
            Dim chorder(iNchanel - 1) As Integer
            Dim icolor As Integer = 1
            Dim k As Long

            For k = 0 To iNchanel - 1
                chorder(k) = k

                ch(k) = New ClassCH     ' Creates a new instance of classCH class
            Next

            ' The three channels are the plots' speed, pitch and longitudinal acceleration, in the
            ' units the channel dialog names.
            With ch(0)
                .Des = "汽车前进车速 " : .Units = "km/h" : .Name = "CH01"
            End With
            With ch(1)
                .Des = "俯仰角 " : .Units = "°" : .Name = "CH02"
            End With
            With ch(2)
                .Des = "纵向加速度 " : .Units = "m/s^2" : .Name = "CH03"
            End With

            '初始化 保存数据
            save.Init(sampleRate, ch, chorder, info, icolor)
            save.SaveHead() '保存数据头
            ' Without exactly two cursors the export covers the whole record: two cursors are
            ' added, with Tags 0 and the last X index of plot 0.
            If dataAnalysis.fenxi_graph.Cursors.Count <> 2 Then '没有显示光标认为用户分析所有数据
                ToolStripMenuItem4_Click(ToolStripMenuItem4, New System.EventArgs) '显示光标
                dataAnalysis.fenxi_graph.Cursors.Item(0).XPosition = 0
                dataAnalysis.fenxi_graph.Cursors.Item(0).Tag = 0
                dataAnalysis.fenxi_graph.Cursors.Item(1).XPosition = dataAnalysis.fenxi_graph.Plots.Item(0).GetXData.GetUpperBound(0)
                dataAnalysis.fenxi_graph.Cursors.Item(1).Tag = dataAnalysis.fenxi_graph.Plots.Item(0).GetXData.GetUpperBound(0)
            End If
            If dataAnalysis.fenxi_graph.Plots.Item(0).GetYData.GetLength(0) < 10 Then
                MsgBox("请先导入足够的数据，并用光标选择有效数据！")
                Return False
            End If

            ' Tags come from dragging in PlotAreaMouseMove or from the branch above. Tags 500 and
            ' 120 are swapped to start 120 and end 500, giving 381 samples.
            Dim startdat As Long = CLng(Val(dataAnalysis.fenxi_graph.Cursors.Item(0).Tag)) '保存到文件中的数据起始点
            Dim enddat As Long = CLng(Val(dataAnalysis.fenxi_graph.Cursors.Item(1).Tag))
            Dim xdata() As Double = dataAnalysis.fenxi_graph.Plots.Item(0).GetXData()
            If startdat > enddat Then
                k = startdat : startdat = enddat : enddat = k
            End If
            ' The size is checked again after clamping, because clamping can shrink it; with 1000
            ' samples (last index 999), Tags 995 and 2000 pass here but clamp to 995..999, only 5
            ' samples, and are rejected below.
            If enddat - startdat < 10 Then
                MsgBox("选择的有效数据量太小，请重新设置！")
                Return False
            End If
            ' The range is clamped to the first and last sample of plot 0.
            If enddat > xdata.GetUpperBound(0) Then
                enddat = xdata.GetUpperBound(0)
            End If
            If startdat < xdata.GetLowerBound(0) Then
                startdat = xdata.GetLowerBound(0)
            End If
            ' Only the bounds were needed, so the full X array is released before the large copy.
            ReDim xdata(0)
            Dim ndata As Long = enddat - startdat + 1
            If ndata < 10 Then
                MsgBox("指定的数据段太小，请修改！")
                Return False
            End If
            ' Rows are channels and columns are samples, with column 0 being sample startdat of
            ' every plot.
            ReDim datasave(iNchanel - 1, ndata - 1)
            For k = 0 To ndata - 1
                Dim xValue, yValue As Double
                Dim i As Integer
                For i = 0 To iNchanel - 1
                    dataAnalysis.fenxi_graph.Plots.Item(i).GetDataPoint(CInt(k + startdat), xValue, yValue)
                    datasave(i, k) = yValue
                Next
            Next
            save.SaveData(datasave, 0)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Exports the cursor range as a .in file by running Save2in and then copying save.in from the
    ''' startup folder to the chosen path.
    ''' </summary>
    Private Sub INTESTs数据文件inToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles INTESTs数据文件inToolStripMenuItem.Click

        Try
            ' Reading plot 1 throws when nothing has been imported, and that case gets the same
            ' prompt as a record shorter than 10 samples.
            If dataAnalysis.fenxi_graph.Plots.Item(1).GetXData().GetLength(0) < 10 Then
                MsgBox("请先导入数据！")
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("请先导入数据！")
            Exit Sub
        End Try
        SaveFileDialog1.Filter = "数据文件(*.in)|*.in"
        SaveFileDialog1.InitialDirectory = System.IO.Directory.GetCurrentDirectory()
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.Title = "请指定存储数据文件的路径及文件名称："
        SaveFileDialog1.DefaultExt = ".in"
        ' This local result shadows the mouse-position result used by the graph handlers.
        Dim result As System.Windows.Forms.DialogResult
        result = SaveFileDialog1.ShowDialog()
        If result <> System.Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        Dim pathSave As String = SaveFileDialog1.FileName
        If Save2in(pathSave) = True Then
            FileCopy(System.Windows.Forms.Application.StartupPath + "\save.in", pathSave)
            MsgBox("数据导出成功！")
        End If
    End Sub

    ''' <summary>
    ''' Writes the cursor range as tab-separated text with an .xls extension, at the path the user
    ''' chose.
    ''' </summary>
    Private Sub MicrosoftExcelxlsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MicrosoftExcelxlsToolStripMenuItem.Click
        Dim save As New Csave
        Try
            If dataAnalysis.fenxi_graph.Plots.Item(1).GetXData().GetLength(0) < 10 Then
                MsgBox("请先导入数据！")
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("请先导入数据！")
            Exit Sub
        End Try
        SaveFileDialog1.Filter = "数据文件(*.xls)|*.xls"
        SaveFileDialog1.InitialDirectory = System.IO.Directory.GetCurrentDirectory()
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.Title = "请指定存储文件名："
        SaveFileDialog1.DefaultExt = ".xls"
        Dim result As System.Windows.Forms.DialogResult
        result = SaveFileDialog1.ShowDialog()
        If result <> System.Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If
        Dim fpathSave As String = SaveFileDialog1.FileName

        ' Save2Excel runs only after Save2in succeeds, so it reads the current save.in.
        If Save2in(fpathSave) = False Then
            MsgBox("导出数据失败！")
            Exit Sub
        End If

        If Save2Excel(fpathSave) = False Then
            MsgBox("导出数据失败！")
        Else
            MsgBox("导出数据成功！")
        End If
    End Sub
    ''' <summary>
    ''' Reads save.in back through Csave.LoadFile and writes a text table at pathsave: a header with
    ''' test time, sample rate and info lines, a column title row, then one row per sample. Returns
    ''' False on any exception or when there are too many samples.
    ''' </summary>
    Private Function Save2Excel(ByVal pathsave As String) As Boolean

        Dim header, Buff, ComNameCSV_do() As String
        Dim fmtstrtime As String, k As Long
        Dim tleft, n As Integer
        Dim headerfmt, header2, txtfmt As String
        Dim fenxi_save As New Csave
        Dim sampleRate As Double
        Dim ComNameCSV() As Integer
        Dim testInfo() As String
        Dim buffIn() As Byte
        Dim pathSaveIn As String
        Dim buffIn2() As Byte
        Dim EXlSize As Integer = 24 * 10000
        ReDim ComNameCSV_do(9)

        pathSaveIn = pathsave
        Dim nrowana As Long = 0
        txtfmt = ".xls"
        ReDim buffIn(19) : ReDim buffIn2(7)
        ReDim ComNameCSV(-1) : ReDim testInfo(-1)
        ComNameCSV_do(0) = "实验名称："
        ComNameCSV_do(1) = "实验时间："
        ComNameCSV_do(2) = "实验地点："
        ComNameCSV_do(3) = "实验人员："
        ComNameCSV_do(4) = "实验设备："
        ComNameCSV_do(5) = "客户名称："
        ComNameCSV_do(6) = "客户地址："
        ComNameCSV_do(7) = "样品名称："
        ComNameCSV_do(8) = "样品编号："
        ComNameCSV_do(9) = "试验备注："
        Dim testdatalsave(,) As Double = Nothing
        Try
            Dim ErrorMessage As String = fenxi_save.LoadFile(System.Windows.Forms.Application.StartupPath + "\save.in", tleft, sampleRate, testdatalsave, ComNameCSV, testInfo)
            n = tleft
            Dim st As Date
            st = fenxi_save.StartTime
            Dim fs As Double = 1 / fenxi_save.mySampleRate
            txtfmt = ".xls"
            ' The record is rejected as a whole when it has more than 60000 samples; the loop
            ' limit below applies the same cap.
            Dim maxEXcelrow As Long = 60000
            Dim SizechooseArray As Long = testdatalsave.GetLength(1)
            If SizechooseArray > maxEXcelrow Then
                MsgBox("数据量太大，请用光标选择更小数据段！")
                Return False
            End If
            header = "测试日期:" & vbTab & fenxi_save.StartTime & vbCrLf  '获取实验时间
            header = header & "采样率(Hz):" & vbTab & fenxi_save.mySampleRate & vbCrLf
            ' Each info entry is labelled with the matching entry of ComNameCSV_do, so more than
            ' ten entries run past its ten labels, and the exception makes the function return
            ' False.
            For k = 0 To testInfo.GetLength(0) - 1
                header = header & ComNameCSV_do(k) & vbTab & testInfo(k).Trim() & vbCrLf
            Next

            ' Column titles: row number, time, then one column per channel as
            ' name:description(units).
            Buff = "序号" & vbTab & "时间" & vbTab
            For k = 0 To fenxi_save.Chinfo.GetLength(0) - 1
                Buff = Buff & fenxi_save.Chinfo(k).chName.Trim() & ":" & fenxi_save.Chinfo(k).Des.Trim() & "(" & fenxi_save.Chinfo(k).units.Trim() & ")" & vbTab
            Next

            ' Drops the last character of the header, the line feed of the final vbCrLf, before
            ' the title row is joined on.
            header = Mid(header, 1, Len(header) - 1)

            '-----------------------------------------------------
            '准备Excel文件保存--限制每个Excel文件的数据量 
            '-----------------------------------------------------
            header2 = header & vbCrLf & Buff
            headerfmt = header2

            ' nrowana stays 0, so file number 3 is used for writing and is the only one closed
            ' below. Output mode starts the file empty.
            FileOpen(CInt(3 + nrowana), pathSaveIn, OpenMode.Output)
            PrintLine(CInt(3 + nrowana), header2)

            Dim j As Long = 0
            Dim BinLine As Long = 0
            While (j < testdatalsave.GetLength(1) And j < maxEXcelrow)
                ' Row numbers start at 1, while the time is j / sample rate; at 100 Hz the third
                ' row (j = 2) shows 0.02.
                BinLine = BinLine + 1
                fmtstrtime = CStr(j * fs)
                headerfmt = BinLine & vbTab & fmtstrtime

                For k = 0 To testdatalsave.GetLength(0) - 1
                    ' Each channel uses the number format Csave gives for that channel.
                    headerfmt = headerfmt & vbTab & testdatalsave(CInt(k), CInt(j)).ToString(fenxi_save.GetFmtST(CInt(k)))
                Next

                PrintLine(CInt(3 + nrowana), headerfmt)
                j = j + 1
            End While

            For k = 0 To nrowana
                FileClose(CInt(3 + k))
            Next
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The toolbar buttons below forward to their menu handlers, so a change of behaviour belongs
    ''' in the menu handler.
    ''' </summary>
    Private Sub ToolStripButton8_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton8.Click
        MicrosoftExcelxlsToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub 保存SToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles 保存SToolStripButton.Click
        INTESTs数据文件inToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub 满幅显示ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 满幅显示ToolStripMenuItem.Click
        tormerel_graph0.AutoScale("XY", 0)
    End Sub

    Private Sub XToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles XToolStripMenuItem2.Click
        tormerel_graph0.ZoomXY("x", 0)
    End Sub

    Private Sub ToolStripButton2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton2.Click
        XToolStripMenuItem2_Click(sender, e)
    End Sub

    Private Sub Y放大ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Y放大ToolStripMenuItem.Click
        tormerel_graph0.ZoomXY("y", 0)
    End Sub

    Private Sub ToolStripButton3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton3.Click
        Y放大ToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub XYToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles XYToolStripMenuItem.Click
        tormerel_graph0.ZoomXY("xy", 0)
    End Sub

    Private Sub ToolStripButton4_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton4.Click
        XYToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub XToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles XToolStripMenuItem1.Click
        tormerel_graph0.PanXY("X", 0)
    End Sub

    Private Sub Y方向平移ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Y方向平移ToolStripMenuItem.Click
        tormerel_graph0.PanXY("y", 0)
    End Sub

    Private Sub XY平移ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles XY平移ToolStripMenuItem.Click
        tormerel_graph0.PanXY("XY", 0)
    End Sub

    Private Sub ToolStripButton6_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton6.Click
        XY平移ToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Status item 2 shows the current date and time on each tick.
        StatusStrip1.Items.Item(2).Text = CStr(Now())
    End Sub

    Private Sub 选择曲线ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 选择曲线ToolStripMenuItem.Click
        ' FrmFilter's default instance gets its type and graph before ShowDialog, since the dialog
        ' works on whatever graph was set last.
        My.Forms.FrmFilter.xyType = "graph"
        My.Forms.FrmFilter.Cwgraph = WaveformGraph1
        My.Forms.FrmFilter.ShowDialog()
    End Sub

    Private Sub ToolStripButton7_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton7.Click
        选择曲线ToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' Adds two cursors coloured RGB(255, 0, 255) through the helper; Save2in and the drag
        ' readout expect exactly this pair.
        tormerel_graph0.AddCursors(2, Color.FromArgb(255, 0, 255), 0)
    End Sub

    Private Sub ToolStripButton5_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton5.Click
        ToolStripMenuItem4_Click(sender, e)
    End Sub

    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click
        满幅显示ToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Saves Chart1 as a bitmap named after BW in the startup folder (BW = 1 gives 1.bmp), loads it
    ''' back and puts it on the clipboard.
    ''' </summary>
    Private Sub Copyxygraph(ByVal BW As Integer)


        Dim pathSave As String = System.Windows.Forms.Application.StartupPath + "\" & BW & ".bmp"
        Chart1.SaveImage(pathSave, System.Drawing.Imaging.ImageFormat.Bmp)
        Dim bmp As Image = Image.FromFile(pathSave)
        Clipboard.Clear()
        Clipboard.SetImage(bmp)
        bmp.Dispose()

    End Sub

    Private Sub 黑色底ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 黑色底ToolStripMenuItem.Click
        ' The black-background item and the copy button both pass False; the white-background item
        ' passes True.
        tormerel_graph0.CopyGraph(False, 0)
    End Sub

    Private Sub 白色底ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 白色底ToolStripMenuItem.Click
        tormerel_graph0.CopyGraph(True, 0)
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

    Private Sub 复制CToolStripButton_Click(sender As Object, e As EventArgs) Handles 复制CToolStripButton.Click
        tormerel_graph0.CopyGraph(False, 0)
    End Sub

    Private Sub 打开OToolStripButton_Click(sender As Object, e As EventArgs) Handles 打开OToolStripButton.Click
        所有数据ToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Handlers for runs 1 to 3 are the same except for the index. The LED and button are stored at
    ''' that index for dataAnalysis, and dt comes from Numericdt. While the LED is off, findata is
    ''' called; once it is on, the run's rows are replotted starting at 0, with dt between samples.
    ''' The value 15 is also passed to DataIn and IsoReport.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim fenxi_data As Double(,) = New Double(-1, -1) {}
        dataAnalysis.fenxi_led(1) = Led1 : dataAnalysis.fenxi_button(1) = Button1
        dataAnalysis.fenxi_dt = Numericdt.Value
        If Not Led1.Value Then
            dataAnalysis.findata(15, 1)
        Else
            dataAnalysis.GetData(1, fenxi_data) : dataAnalysis.fenxi_graph.PlotYMultiple(fenxi_data, NationalInstruments.UI.DataOrientation.DataInRows, 0, dataAnalysis.fenxi_dt)
        End If

        isOrigDataPlots = False
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim fenxi_data As Double(,) = New Double(-1, -1) {}
        dataAnalysis.fenxi_led(2) = Led2 : dataAnalysis.fenxi_button(2) = Button2
        dataAnalysis.fenxi_dt = Numericdt.Value
        If Not Led2.Value Then
            dataAnalysis.findata(15, 2)
        Else
            dataAnalysis.GetData(2, fenxi_data) : dataAnalysis.fenxi_graph.PlotYMultiple(fenxi_data, NationalInstruments.UI.DataOrientation.DataInRows, 0, dataAnalysis.fenxi_dt)
        End If

        isOrigDataPlots = False
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim fenxi_data As Double(,) = New Double(-1, -1) {}
        dataAnalysis.fenxi_led(3) = Led3 : dataAnalysis.fenxi_button(3) = Button3
        dataAnalysis.fenxi_dt = Numericdt.Value
        If Not Led3.Value Then
            dataAnalysis.findata(15, 3)
        Else
            dataAnalysis.GetData(3, fenxi_data) : dataAnalysis.fenxi_graph.PlotYMultiple(fenxi_data, NationalInstruments.UI.DataOrientation.DataInRows, 0, dataAnalysis.fenxi_dt)
        End If

        isOrigDataPlots = False
    End Sub
    ''' <summary>
    ''' Holds the sample interval read back after the last successful import.
    ''' </summary>
    Dim Dt As Double
    Private Sub 所有数据ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 所有数据ToolStripMenuItem.Click
        ' These shared fields must be set before DataIn, because the run buttons and Save2in later
        ' reach the graph through dataAnalysis.fenxi_graph.
        dataAnalysis.fenxi_graph = WaveformGraph1 : dataAnalysis.fenxi_tormerel_graph0 = tormerel_graph0 : dataAnalysis.fenxi_StatusStrip = StatusStrip1
        ' DataIn returning 1 ends quietly and 2 shows an import error; 0 and any other value
        ' continue on to store dt and the data positions.
        Select Case dataAnalysis.DataIn(15)
            Case 0
            Case 1 : Exit Sub
            Case 2 : MsgBox("文件导入错误！") : Exit Sub
        End Select
        ' The data positions are saved at once, so the next Load restores them even if the form is
        ' not closed through Button15.
        Dt = dataAnalysis.fenxi_dt : Numericdt.Value = Dt : My.Settings.S150 = dataAnalysis.DataLoc(0) : My.Settings.S151 = dataAnalysis.DataLoc(1) : My.Settings.S152 = dataAnalysis.DataLoc(2) : My.Settings.Save()
        isOrigDataPlots = True
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        Try
            ' The three imported channels are restored and the cursors re-added. Errors, such as
            ' no import yet, are shown.
            WaveformGraph1.Plots.Item(0).PlotY(dataAnalysis.fenxi_data0)
            WaveformGraph1.Plots.Item(1).PlotY(dataAnalysis.fenxi_data1)
            WaveformGraph1.Plots.Item(2).PlotY(dataAnalysis.fenxi_data2)
            Me.Cursor = Cursors.Arrow
            tormerel_graph0.AddCursors(2, Color.FromArgb(255, 0, 255), 0)

            isOrigDataPlots = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "绘图失败")
        End Try
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        '关闭前，保存用户的选择
        My.Settings.S150 = dataAnalysis.DataLoc(0) : My.Settings.S151 = dataAnalysis.DataLoc(1) : My.Settings.S152 = dataAnalysis.DataLoc(2) : My.Settings.Save()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel ' ends ShowDialog first: Mono leaves the menu disabled when a shown dialog is only disposed
        Me.Dispose()
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        ' Clicking a legend label toggles its plot, greying the label while the plot is hidden.
        ' The same two Y-axis mode assignments follow the toggle in all three label handlers.
        WaveformGraph1.Plots(0).Visible = Not WaveformGraph1.Plots(0).Visible
        Label1.ForeColor = IIf(WaveformGraph1.Plots(0).Visible, Color.Black, Color.Gray)
        WaveformGraph1.YAxes(0).Mode = CType(1, NationalInstruments.UI.AxisMode)
        WaveformGraph1.YAxes(0).Mode = CType(2, NationalInstruments.UI.AxisMode)
    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click
        WaveformGraph1.Plots(1).Visible = Not WaveformGraph1.Plots(1).Visible
        Label5.ForeColor = IIf(WaveformGraph1.Plots(1).Visible, Color.Black, Color.Gray)
        WaveformGraph1.YAxes(0).Mode = CType(1, NationalInstruments.UI.AxisMode)
        WaveformGraph1.YAxes(0).Mode = CType(2, NationalInstruments.UI.AxisMode)
    End Sub

    Private Sub Label70_Click(sender As Object, e As EventArgs) Handles Label70.Click
        WaveformGraph1.Plots(2).Visible = Not WaveformGraph1.Plots(2).Visible
        Label70.ForeColor = IIf(WaveformGraph1.Plots(2).Visible, Color.Black, Color.Gray)
        WaveformGraph1.YAxes(0).Mode = CType(1, NationalInstruments.UI.AxisMode)
        WaveformGraph1.YAxes(0).Mode = CType(2, NationalInstruments.UI.AxisMode)
    End Sub
    ''' <summary>
    ''' Plots one run's pitch against its longitudinal acceleration on Chart1, with a least-squares
    ''' straight line over it. index must be 1 to 3, and that run's LED must be on.
    ''' </summary>
    Public Sub ShowResult(ByVal index As Integer)
        Dim data(-1, -1) As Double
        Dim rterr, rif, y0 As Double
        If (index = 1 AndAlso Led1.Value = False) OrElse (index = 2 AndAlso Led2.Value = False) OrElse (index = 3 AndAlso Led3.Value = False) Then
            MsgBox("请显识别数据")
        Else
            ' Row 1 of the run data gives the chart's Y values (pitch) and row 2 its X values
            ' (acceleration); row 0 is not used here.
            dataAnalysis.GetData(index, data)

            Dim cyup() As Double = NationalInstruments.Analysis.Math.ArrayOperation.CopyRow(data, 1)
            Dim cxspeed() As Double = NationalInstruments.Analysis.Math.ArrayOperation.CopyRow(data, 2)
            Dim n As Integer = cxspeed.Length
            Dim ybak() As Double = cyup.Clone
            ' The fit overwrites ydata with the fitted line, so a separate clone keeps cyup as the
            ' measured values for series 0.
            Dim ydata() As Double = cyup.Clone
            NationalInstruments.Analysis.Math.CurveFit.LinearFitInPlace(cxspeed, ydata, NationalInstruments.Analysis.Math.FitMethod.LeastSquare, y0, rterr, rif)
            Dim xdata() As Double = cxspeed
            Chart1.Series(0).Points.Clear()
            Chart1.Series(1).Points.Clear()
            Chart1.Series(0).Points.DataBindXY(cxspeed, New System.Collections.IEnumerable() {cyup})
            Chart1.Series(1).Points.DataBindXY(cxspeed, New System.Collections.IEnumerable() {ydata})
            ' The X axis is fixed at -10 to 0, so acceleration values outside that span fall
            ' outside the view.
            Chart1.ChartAreas.Item(0).AxisX.Minimum = -10
            Chart1.ChartAreas.Item(0).AxisX.Maximum = 0
            Chart1.Titles.Item(0).Text = "俯仰角随着纵向加速度的变化曲线"
            Chart1.ChartAreas.Item(0).AxisX.Title = "纵向加速度(m/s^2)"
            Chart1.ChartAreas.Item(0).AxisY.Title = "俯仰角(deg)"
            TabControl1.SelectedIndex = 1
        End If
    End Sub
    Private Sub 第一次ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 第一次ToolStripMenuItem.Click
        ShowResult(1)
    End Sub

    Private Sub 第二次ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 第二次ToolStripMenuItem.Click
        ShowResult(2)
    End Sub

    Private Sub 第三次ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 第三次ToolStripMenuItem.Click
        ShowResult(3)
    End Sub
    Private Sub Button16_Click(sender As Object, e As EventArgs)
        ' The report needs all three runs; any LED still off stops it with a message.
        If Not Led1.Value Or Not Led2.Value Or Not Led3.Value Then
            MsgBox("请先识别数据，并进行计算，全部处理后再生成报告")
            Exit Sub
        End If
        dataAnalysis.IsoReport(15, DataGridView1, WaveformGraph1)
    End Sub
End Class
