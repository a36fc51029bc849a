' Drives a vehicle test-data analysis form built around a National Instruments waveform graph. It
' shows the values under the mouse, exports the samples between two graph cursors, and passes
' zoom, pan, scale, grid, cursor and copy commands to a graph menu helper. Mouse moves store the
' pointer position that the right-click menu later uses. Dragging a cursor tags the nearer cursor
' with its position, and Save2in reads those two tags as the sample range to export. Both export
' paths run Save2in first: the .in path copies save.in from the startup folder, and the Excel path
' reloads save.in and writes it as tab-separated text.
Option Compare Text

Imports System.IO
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms
Imports System.Drawing.Imaging

Partial Public Class Frm11
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Graph menu helper; the zoom, pan, scale, grid, cursor, clear and copy handlers below call it
    ''' with graph index 0.
    ''' </summary>
    Dim tormerel_graph0 As TORMEREL_Graph_Menu

#Region "鼠标右键菜单"
    Private Sub WaveformGraph1_MouseDown(sender As Object, e As MouseEventArgs) Handles WaveformGraph1.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Opens the menu at the pixel position stored by the last PlotAreaMouseMove, not at
            ' e.Location, so that handler must have run first.
            Me.ContextMenuStrip1.Show(Me.WaveformGraph1, CInt(result.xmouse), CInt(result.ymouse))
        End If
    End Sub

#End Region

#Region "鼠标移动事件"

    Private Sub WaveformGraph1_PlotAreaMouseMove(sender As Object, e As MouseEventArgs) Handles WaveformGraph1.PlotAreaMouseMove


        Dim xScale_min, xscale_max, yScale_min, yscale_max, xv, yv As Double
        xScale_min = WaveformGraph1.XAxes.Item(0).Range.Minimum
        xscale_max = WaveformGraph1.XAxes.Item(0).Range.Maximum

        ' PointToVirtual gives the position as a fraction of the plot area, and that fraction is
        ' scaled onto the axis range; e.g. an axis from 0 to 2000 and a fraction of 0.25 give xv =
        ' 500.
        xv = xScale_min + WaveformGraph1.PointToVirtual(e.Location).X * (xscale_max - xScale_min)

        yScale_min = WaveformGraph1.YAxes.Item(0).Range.Minimum
        yscale_max = WaveformGraph1.YAxes.Item(0).Range.Maximum

        yv = yScale_min + WaveformGraph1.PointToVirtual(e.Location).Y * (yscale_max - yScale_min)

        ToolStripStatusLabel1.Text = "X:" + xv.ToString("0") + " Y:" + yv.ToString("0.00")


        ' Stored for WaveformGraph1_MouseDown, which places the context menu at this point.
        result.xmouse = e.X
        result.ymouse = e.Y

#Region "内容显示"

        Dim xd As Double
        Dim yd As Double
        Dim Label_x, Label_y As Integer
        Dim Stro As String = ""

        Label_x = 86
        Label_y = 605
        ' The readout updates only while the left button is held and the graph shows the Hand or
        ' SizeWE pointer, i.e. while something on the graph is being dragged; otherwise the label
        ' keeps its last text.
        If Control.MouseButtons = MouseButtons.Left And _
           (WaveformGraph1.Cursor.Handle = Cursors.Hand.Handle Or WaveformGraph1.Cursor.Handle = Cursors.SizeWE.Handle) Then

            ' Any failure, such as fewer than six plots or fewer than two cursors, is swallowed
            ' and the label stays as it was.
            Try
                ' xv is rounded to a point index, and xd receives that point's X value, which is
                ' then compared with both cursor positions.
                WaveformGraph1.Plots.Item(0).GetDataPoint(CInt(xv), xd, yd) '准换成插入（伪）
                Dim tmpx1, tmpx2 As Integer
                tmpx1 = CInt(WaveformGraph1.Cursors.Item(0).XPosition)
                tmpx2 = CInt(WaveformGraph1.Cursors.Item(1).XPosition)
                ' The nearer cursor gets its rounded position written to Tag, and Save2in reads
                ' the two Tags as the export range; e.g. with cursors at 100 and 900 and xd = 300,
                ' cursor 0 is tagged 100.
                If Math.Abs(tmpx1 - xd) < Math.Abs(tmpx2 - xd) Then
                    xd = tmpx1
                    WaveformGraph1.Cursors.Item(0).Tag = tmpx1
                Else
                    xd = tmpx2
                    WaveformGraph1.Cursors.Item(1).Tag = tmpx2
                End If
                Stro = Stro + "X:" + xd.ToString("0.000") + vbCrLf
                ' dx is the distance between the two cursors, whichever one is being dragged.
                Stro = Stro + "dx:" + Math.Abs(tmpx2 - tmpx1).ToString("0.000") + vbCrLf '增加dx，主要用于确定库时间等
                ' Each lookup below passes the xd written by the previous call as the next index;
                ' plots 0 to 5 must be in the order of the six channel names.
                WaveformGraph1.Plots.Item(0).GetDataPoint(CInt(xd), xd, yd) '准换成插入（伪）
                Stro = Stro + "汽车前进车速:" + _
                    yd.ToString("0.000") + vbCrLf

                WaveformGraph1.Plots.Item(1).GetDataPoint(CInt(xd), xd, yd) '准换成插入（伪）
                Stro = Stro + "转向盘转角:" + _
                    yd.ToString("0.000") + vbCrLf

                WaveformGraph1.Plots.Item(2).GetDataPoint(CInt(xd), xd, yd) '准换成插入（伪）
                Stro = Stro + "转向盘力矩:" + _
                    yd.ToString("0.000") + vbCrLf

                WaveformGraph1.Plots.Item(3).GetDataPoint(CInt(xd), xd, yd) '准换成插入（伪）
                Stro = Stro + "侧向加速度:" + _
                    yd.ToString("0.000") + vbCrLf

                WaveformGraph1.Plots.Item(4).GetDataPoint(CInt(xd), xd, yd) '准换成插入（伪）
                Stro = Stro + "横摆角速度:" + _
                    yd.ToString("0.000") + vbCrLf

                WaveformGraph1.Plots.Item(5).GetDataPoint(CInt(xd), xd, yd) '准换成插入（伪）
                Stro = Stro + "车身侧倾角:" + _
                    yd.ToString("0.000") + vbCrLf


                Labelgb99.Text = Stro
                ' The label moves to the left (86) when the pointer is in the right half of the X
                ' range, and to 605 otherwise, so it stays clear of the pointer.
                If xv > (WaveformGraph1.XAxes.Item(0).Range.Minimum + (WaveformGraph1.XAxes.Item(0).Range.Maximum - WaveformGraph1.XAxes.Item(0).Range.Minimum) / 2) Then
                    Labelgb99.Left = Label_x
                Else
                    Labelgb99.Left = Label_y
                End If
            Catch ex As Exception

            End Try


        End If
#End Region

    End Sub

#End Region

    Sub CopyGraph(Optional ByVal White As Boolean = True, Optional Ngraph As Integer = 0)

    End Sub

#Region "将数据保存ToolStripMenuItem_Click"
    '将数据保存ToolStripMenuItem_Click
    Private Function Save2in(ByVal pathsave As String) As Boolean
        Dim Nplot As Integer         '图的总个数
        Dim A As Csave
        Dim NumCH As Integer
        Dim xyData(,) As Double
        Dim CH() As ClassCH
        Dim chNum(), Num As Integer
        Dim dx As Double
        Dim i As Long
        Dim s As Long
        Dim xdata() As Double
        Dim yd1, yd2 As Double
        Dim WaveFm() As String = New String(19) {}

        ' Returns True only after SaveData runs; every message-box exit and every exception
        ' returns False.
        A = New Csave
        Nplot = WaveformGraph1.Plots.Count
        Try
            ' dx is the reciprocal of fenxi_dt; e.g. fenxi_dt 0.01 gives 100.
            dx = 1.0 / fenxi_dt

            ' Sized to the current plot count; the six plots' channels get a description, unit
            ' and name below. With fewer than six plots, setting CH(5) throws and the function
            ' returns False.
            ReDim CH(Nplot - 1)
            ' chNum maps each channel to the plot with the same index.
            ReDim chNum(Nplot - 1)
            Num = 1 '这里要指定数据段。默认是1

            For i = 0 To Nplot - 1
                chNum(i) = i '确定第几个图对象

                CH(i) = New ClassCH
            Next i
            CH(0).Des = "汽车前进车速 " : CH(0).Units = "km/h" : CH(0).Name = "CH01"
            CH(1).Des = "转向盘转角 " : CH(1).Units = "°" : CH(1).Name = "CH02"
            CH(2).Des = "转向盘力矩 " : CH(2).Units = "N.m" : CH(2).Name = "CH03"
            CH(3).Des = "侧向加速度 " : CH(3).Units = "m/s^2" : CH(3).Name = "CH04"
            CH(4).Des = "横摆角速度 " : CH(4).Units = "°/s" : CH(4).Name = "CH05"
            CH(5).Des = "车身侧倾角 " : CH(5).Units = "°" : CH(5).Name = "CH06"


            ' Init receives the channel list, the plot mapping and the 20 info fields, all still
            ' empty, and runs before SaveHead and SaveData.
            A.Init(dx, CH, chNum, WaveFm, Num)
            A.SaveHead()
            ' Without exactly two cursors, two are added and placed at the first and last sample
            ' so the whole record is exported. Both Tags are set too, because the range is read
            ' from Tag and not from XPosition.
            If fenxi_graph.Cursors.Count <> 2 Then
                '未设定光标
                ToolStripMenuItem4_Click(ToolStripMenuItem4, New System.EventArgs())
                fenxi_graph.Cursors.Item(0).XPosition = 0
                fenxi_graph.Cursors.Item(0).Tag = 0

                fenxi_graph.Cursors.Item(1).XPosition = fenxi_graph.Plots(0).GetXData().GetUpperBound(0)
                fenxi_graph.Cursors.Item(1).Tag = fenxi_graph.Plots(0).GetXData().GetUpperBound(0)

            End If
            ' Only plot 0 is checked; fewer than 10 samples aborts.
            If fenxi_graph.Plots(0).GetYData().GetLength(0) < 10 Then
                MsgBox("请先导入足够的数据，并用光标选择有效数据！")
                Return False
            End If


            '获取光标之间的数据元。
            Dim m1, m2 As Long
            ' Val turns the Tag text into a number; the Tags come from cursor drags in the
            ' mouse-move handler or from the defaults set above.
            m1 = CLng(Val(fenxi_graph.Cursors.Item(0).Tag))
            m2 = CLng(Val(fenxi_graph.Cursors.Item(1).Tag))

            xdata = fenxi_graph.Plots(0).GetXData()

            ' The cursors can be in either order, and swapping makes m1 the start; e.g. tags 1200
            ' and 200 become m1 = 200, m2 = 1200.
            If m1 > m2 Then       '检测刻度对应的数据
                i = m1
                m1 = m2
                m2 = i
            End If
            If (m2 - m1) < 10 Then
                MsgBox("选择的有效数据量太小，请重新设置！")
                Return False
            End If

            ' Clamping to the X array bounds can shrink the span, so the size is checked again
            ' below.
            If m2 > xdata.GetUpperBound(0) Then
                m2 = xdata.GetUpperBound(0)
            End If
            If m1 < xdata.GetLowerBound(0) Then
                m1 = xdata.GetLowerBound(0)
            End If
            ' Only the bounds were needed, so the X array is cut to one element.
            ReDim xdata(0)
            ' Inclusive count: m1 = 200 and m2 = 1200 give s = 1001.
            s = m2 - m1 + 1     '确定获取的最大数据量。
            If s < 10 Then
                MsgBox("指定的数据段太小，请修改！")
                Return False

            End If

            ' One row per plot and one column per sample; only Y values are kept, and X follows
            ' from dx.
            ReDim xyData(Nplot - 1, s - 1)
            For i = 0 To s - 1
                For NumCH = 0 To Nplot - 1
                    ' Index i + m1 maps column 0 to the first selected sample.
                    fenxi_graph.Plots(NumCH).GetDataPoint(CInt(i + m1), yd1, yd2)
                    xyData(NumCH, i) = yd2
                Next
            Next

            A.SaveData(xyData, 0)
            Return True

        Catch ex As Exception
            ' Every failure ends here as False; callers show only a generic message.
            Return False
        End Try

    End Function

    Private Sub INTESTs数据文件inToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles INTESTs数据文件inToolStripMenuItem.Click
        Dim myResult1 As DialogResult

        Dim PATH As String
        Try
            ' Plot 1 is checked, so a graph with fewer than two plots throws and gets the same
            ' prompt.
            If fenxi_graph.Plots.Item(1).GetXData().GetLength(0) < 10 Then
                MsgBox("请先导入数据！")
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("请先导入数据！")
            Exit Sub
        End Try
        SaveFileDialog1.Filter = "数据文件(*.in)|*.in"
        SaveFileDialog1.InitialDirectory = System.IO.Directory.GetCurrentDirectory
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.Title = "请指定存储数据文件的路径及文件名称："
        SaveFileDialog1.DefaultExt = ".in"
        myResult1 = SaveFileDialog1.ShowDialog()
        If myResult1 <> DialogResult.OK Then
            Exit Sub
        Else
            PATH = SaveFileDialog1.FileName
            Dim flag As Boolean
            ' On success, save.in from the startup folder is copied over the chosen path.
            flag = Save2in(PATH)
            If flag = True Then
                FileCopy(Application.StartupPath + "\save.in", PATH)
                MsgBox("数据导出成功！")
            Else
                MsgBox("导出数据失败！")
                Exit Sub
            End If

        End If
    End Sub
#End Region

#Region "将数据保存到Excel文件"
    '将数据保存到Excel文件

    Private Sub MicrosoftExcelxlsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MicrosoftExcelxlsToolStripMenuItem.Click

        Dim Aexcel As New Csave
        Dim PATH As String
        Dim myResult1 As DialogResult
        Try
            If fenxi_graph.Plots.Item(1).GetXData().GetLength(0) < 10 Then
                MsgBox("请先导入数据！")
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("请先导入数据！")
            Exit Sub
        End Try

        SaveFileDialog1.Filter = "数据文件(*.xls)|*.xls"
        SaveFileDialog1.InitialDirectory = System.IO.Directory.GetCurrentDirectory
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.Title = "请指定存储文件名："
        SaveFileDialog1.DefaultExt = ".xls"
        myResult1 = SaveFileDialog1.ShowDialog()
        If myResult1 <> DialogResult.OK Then
            Exit Sub
        Else
            PATH = SaveFileDialog1.FileName
            ' Save2in refreshes save.in, which Save2Excel reads back; calling Save2Excel alone
            ' would export whatever save.in held from an earlier run.
            If Not Save2in(PATH) Then
                MsgBox("导出数据失败！")
                Exit Sub
            End If

            ' Writes the text table straight to the chosen path.
            If Not Save2Excel(PATH) Then
                MsgBox("导出数据失败！")
            Else
                MsgBox("导出数据成功！")
                Exit Sub
            End If

        End If
    End Sub

    Private Sub ToolStripButton8_Click(sender As Object, e As EventArgs) Handles ToolStripButton8.Click
        MicrosoftExcelxlsToolStripMenuItem_Click(sender, e)


    End Sub
    Private Sub 保存SToolStripButton_Click(sender As Object, e As EventArgs) Handles 保存SToolStripButton.Click
        INTESTs数据文件inToolStripMenuItem_Click(sender, e)

    End Sub

    Private Function Save2Excel(ByVal pathsave As String) As Boolean
        Dim NumCH, i, N1 As Integer       '设定选择的通道
        Dim A0(-1) As Short
        Dim A As New Csave
        Dim Nsample As Integer
        Dim dX As Double
        Dim Maxsegment As Integer
        Dim xyData(,) As Double
        Dim Num() As Integer
        Dim Wname(-1) As String
        Dim WaveFm() As String = New String(9) {}
        Dim MaxRow As Integer = 240000
        Dim vStrfrom As String
        Dim vStrfile As String
        Dim vFrom As Long
        Dim j, s, s0 As Long
        Dim Yfirst As String
        Dim A2 As String
        Dim Arr As String

        Dim ch(19) As Byte
        Dim longtime(7) As Byte

        Num = New Integer() {}
        Wname = New String() {}

        ' Labels for the info fields. LoadFile's Wname entries are paired with them by index, so
        ' more than ten names makes the loop throw and the function return False.
        WaveFm(0) = "实验名称："
        WaveFm(1) = "实验时间："
        WaveFm(2) = "实验地点："
        WaveFm(3) = "实验人员："
        WaveFm(4) = "实验设备："
        WaveFm(5) = "客户名称："
        WaveFm(6) = "客户地址："
        WaveFm(7) = "样品名称："
        WaveFm(8) = "样品编号："
        WaveFm(9) = "试验备注："

        xyData = Nothing                  '置类的实例为空
        Try
            ' Reads the samples, channel info, sample rate and start time back from save.in;
            ' xyData holds one channel per row and one sample per column.
            vStrfile = A.LoadFile(Application.StartupPath + "\save.in", Nsample, dX, xyData, Num, Wname)
            Maxsegment = Nsample
            Dim dt As DateTime
            dt = A.StartTime
            ' The step from LoadFile is replaced by the reciprocal of the sample rate; e.g. 100 Hz
            ' gives 0.01 s per row.
            dX = 1 / A.mySampleRate

            vStrfrom = ".xls"
            vFrom = 60000         '数据最多的行数
            s = xyData.GetLength(1)
            ' More than 60000 samples are refused here, so the loop's 60000-row limit never cuts
            ' data off silently.
            If s > vFrom Then
                MsgBox("数据量太大，请用光标选择更小数据段！")
                Return False
            End If

            A2 = "测试日期:" + vbTab + CStr(A.StartTime) + vbCrLf

            A2 = A2 & "采样率(Hz):" + vbTab + CStr(A.mySampleRate) + vbCrLf

            For i = 0 To Wname.GetLength(0) - 1
                A2 = A2 & WaveFm(i) + vbTab + Wname(i).Trim + vbCrLf
            Next i
            Arr = "序号" + vbTab + "时间" + vbTab.ToString
            For i = 0 To A.Chinfo.GetLength(0) - 1
                Arr = Arr & A.Chinfo(i).chName.Trim + ":" + _
                        A.Chinfo(i).Des.Trim + "(" + A.Chinfo(i).units.Trim + ")" + vbTab.ToString
            Next i

            ' Drops the final character of the info block before the column header line is added.
            A2 = Mid(A2, 1, Len(A2) - 1)
            Yfirst = A2 + vbCrLf + Arr

            Dim sname As String
            s0 = 0

            ' File number 3 is used; s0 stays 0, so the closing loop closes only file 3.
            FileOpen(3 + s0, pathsave, OpenMode.Output)
            PrintLine(3 + s0, Yfirst)
            j = 0
            While (j < xyData.GetLength(1)) And (j < vFrom)  '最多60000行数据，操作系统
                ' N1 starts at 0, so the first data row is numbered 1.
                N1 = N1 + 1
                ' The time column is j times dX as text; e.g. j = 250 at 100 Hz gives 2.5.
                sname = j * dX
                A2 = N1 & vbTab + sname

                For NumCH = 0 To xyData.GetLength(0) - 1
                    ' Each channel uses the number format that Csave returns for its index.
                    A2 = A2 + vbTab + xyData(NumCH, j).ToString(A.GetFmtST(NumCH))
                Next
                PrintLine(3 + s0, A2)
                j = j + 1
            End While
            For j = 0 To s0
                FileClose(3 + j)
            Next

            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

#End Region


#Region "INTEST图像工具栏"


#Region "满幅显示"
    Private Sub 满幅显示ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 满幅显示ToolStripMenuItem.Click
        ' Scales both axes of graph 0 to fit the data.
        tormerel_graph0.AutoScale("XY", 0)
    End Sub


#End Region

#Region "X方向放大"
    Private Sub XToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles XToolStripMenuItem2.Click
        tormerel_graph0.ZoomXY("x", 0)

    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        XToolStripMenuItem2_Click(sender, e)
    End Sub
#End Region

#Region "Y方向放大"
    Private Sub Y放大ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Y放大ToolStripMenuItem.Click
        tormerel_graph0.ZoomXY("y", 0)
    End Sub

    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        Y放大ToolStripMenuItem_Click(sender, e)
    End Sub
#End Region

#Region "XY方向放大"
    Private Sub XYToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles XYToolStripMenuItem.Click
        tormerel_graph0.ZoomXY("xy", 0)
    End Sub

    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        XYToolStripMenuItem_Click(sender, e)
    End Sub

#End Region

#Region "X轴方向平移"
    Private Sub XToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles XToolStripMenuItem1.Click
        tormerel_graph0.PanXY("X", 0)

    End Sub
#End Region

#Region "Y轴方向平移"
    Private Sub Y方向平移ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Y方向平移ToolStripMenuItem.Click
        tormerel_graph0.PanXY("y", 0)

    End Sub
#End Region
#Region "XY方向平移"
    Private Sub XY平移ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles XY平移ToolStripMenuItem.Click
        tormerel_graph0.PanXY("XY", 0)
    End Sub

    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs) Handles ToolStripButton6.Click
        XY平移ToolStripMenuItem_Click(sender, e)
    End Sub
#End Region

#Region "时钟"
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick        'timer控件
        ' Status item 2 shows the current date and time on each tick.
        Me.StatusStrip1.Items(2).Text = CStr(Now)
    End Sub
#End Region


#Region "曲线的选择"
    Private Sub 选择曲线ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 选择曲线ToolStripMenuItem.Click
        ' FrmFilter gets the "graph" type and WaveformGraph1 before it opens modally, so it works
        ' on this graph directly.
        My.Forms.FrmFilter.xyType = "graph"
        My.Forms.FrmFilter.Cwgraph = WaveformGraph1
        My.Forms.FrmFilter.ShowDialog()
    End Sub

    Private Sub ToolStripButton7_Click(sender As Object, e As EventArgs) Handles ToolStripButton7.Click
        选择曲线ToolStripMenuItem_Click(sender, e)
    End Sub
#End Region


#Region "增加两个光标"
    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        ' Adds two magenta cursors to graph 0; Save2in also calls this when the cursor count is
        ' not two.
        tormerel_graph0.AddCursors(2, System.Drawing.Color.FromArgb(255, 0, 255), 0)
    End Sub
#End Region

#End Region

#Region "处理XY图片的复制=================================================================================="
    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        ToolStripMenuItem4_Click(sender, e)

    End Sub


    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        满幅显示ToolStripMenuItem_Click(sender, e)

    End Sub

    Private Sub Copyxygraph(ByVal BW As Integer)
        Dim portableBitMap As System.Drawing.Image
        Dim FileName As String

        ' The file name depends only on BW, so each BW value overwrites its own bitmap in the
        ' startup folder.
        FileName = Application.StartupPath + "\" + BW.ToString + ".bmp"
        Me.Chart1.SaveImage(FileName, ImageFormat.Bmp)
        portableBitMap = System.Drawing.Image.FromFile(FileName)
        Clipboard.Clear()
        Clipboard.SetImage(portableBitMap)
        portableBitMap.Dispose()

    End Sub


#End Region
    Private Sub 黑色底ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 黑色底ToolStripMenuItem.Click
        ' False selects the black-background copy; the white-background item passes True.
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
    ''' Set to False after every Button1 click, whichever branch ran.
    ''' </summary>
    Private isOrigDataPlots As Boolean

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim dataPoints(,) As Double
        ReDim dataPoints(-1, -1)


        ' Stores this form's LED and button in slot 1 of the shared arrays and reads fenxi_dt from
        ' Numericdt before either branch uses them.
        fenxi_led(1) = Led1
        fenxi_button(1) = Button1
        fenxi_dt = Numericdt.Value

        ' With the LED off the data is fetched through findata(11, 1). With it on, GetData fills
        ' the matrix for slot 1 and it is replotted one row per plot, with 0 and fenxi_dt as the
        ' last two arguments.
        If Led1.Value = False Then
            findata(11, 1)
        Else
            '获取 通道在显示层面的数据。
            GetData(1, dataPoints)
            fenxi_graph.PlotYMultiple(dataPoints, DataOrientation.DataInRows, 0, fenxi_dt)
        End If
        isOrigDataPlots = False
    End Sub

End Class
