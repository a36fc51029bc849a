' Runs a window that shows four channel plots and can export data. Clicking a label shows or hides
' its plot, and the menu items copy a graph or show dialogs. Moving the mouse over xyGraph1 shows
' the pointer's axis values in the status bar, and the toolbar buttons reuse the menu handlers.
' Both exports read the samples between two cursors on dataAnalysis.fenxi_graph and write them
' with Csave into save.in in the startup folder. The .in export copies that file to the chosen
' path, while the Excel export runs Save2in first and then reads save.in back to write
' tab-separated text. The Ms2 items set dataAnalysis.Lab6_Afrom and check only the chosen item.
Option Explicit On
Imports NationalInstruments.UI.WindowsForms
Imports NationalInstruments.UI
Imports System.IO
Partial Public Class Frm6
    Inherits System.Windows.Forms.Form

#Region "添加Label通道控制功能"
    ''' <summary>
    ''' Shows or hides plot 0 and greys Label1 while the plot is hidden, so the label acts as that
    ''' channel's legend and toggle.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.Click
        WaveformGraph1.Plots(0).Visible = Not WaveformGraph1.Plots(0).Visible
        Me.Label1.ForeColor = IIf(WaveformGraph1.Plots(0).Visible, Color.Black, Color.Gray)
        ' The Y axis mode is set to loose and then back to exact, so after a visibility change the
        ' axis autoscales tightly again.
        CType(WaveformGraph1.YAxes(0), Axis).Mode = AxisMode.AutoScaleLoose
        CType(WaveformGraph1.YAxes(0), Axis).Mode = AxisMode.AutoScaleExact
    End Sub

    ''' <summary>
    ''' Works like Label1_Click, for plot index 1.
    ''' </summary>
    Private Sub Label2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.Click
        WaveformGraph1.Plots(1).Visible = Not WaveformGraph1.Plots(1).Visible
        Me.Label2.ForeColor = IIf(WaveformGraph1.Plots(1).Visible, Color.Black, Color.Gray)
        CType(WaveformGraph1.YAxes(0), Axis).Mode = AxisMode.AutoScaleLoose
        CType(WaveformGraph1.YAxes(0), Axis).Mode = AxisMode.AutoScaleExact
    End Sub
    Private Sub Label3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3.Click
        WaveformGraph1.Plots(2).Visible = Not WaveformGraph1.Plots(2).Visible
        Me.Label3.ForeColor = IIf(WaveformGraph1.Plots(2).Visible, Color.Black, Color.Gray)
        CType(WaveformGraph1.YAxes(0), Axis).Mode = AxisMode.AutoScaleLoose
        CType(WaveformGraph1.YAxes(0), Axis).Mode = AxisMode.AutoScaleExact
    End Sub

    ''' <summary>
    ''' Label17 controls plot index 3, the fourth channel.
    ''' </summary>
    Private Sub Label17_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label17.Click
        WaveformGraph1.Plots(3).Visible = Not WaveformGraph1.Plots(3).Visible
        Me.Label17.ForeColor = IIf(WaveformGraph1.Plots(3).Visible, Color.Black, Color.Gray)
        CType(WaveformGraph1.YAxes(0), Axis).Mode = AxisMode.AutoScaleLoose
        CType(WaveformGraph1.YAxes(0), Axis).Mode = AxisMode.AutoScaleExact
    End Sub
#End Region

#Region "状态栏时间设置"
    ''' <summary>
    ''' Writes the current time into the third status item and then turns the timer off, so the time
    ''' is set once, at the first tick, and not refreshed afterwards.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.StatusStrip1.Items(2).Text = Now
        Timer1.Enabled = False
    End Sub
#End Region
#Region "拷贝图形"
    Private Sub 黑色背景ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 黑色背景ToolStripMenuItem.Click

        ' The Boolean argument is False for the black-background item and True for the
        ' white-background item; the second argument is 0 in both cases.
        tormerel_graph0.CopyGraph(False, 0)
    End Sub

    Private Sub 白色背景ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 白色背景ToolStripMenuItem.Click

        tormerel_graph0.CopyGraph(True, 0)
    End Sub

    Private Sub 黑色背景ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 黑色背景ToolStripMenuItem1.Click
        ' The scatter graph is copied through Copyxygraph and not through tormerel_graph0.
        Copyxygraph(False)
    End Sub

    Private Sub 白色背景ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 白色背景ToolStripMenuItem1.Click
        Copyxygraph(True)
    End Sub
#End Region

#Region "设置曲线颜色"

    ''' <summary>
    ''' Opens FrmSet modally, so this window waits until that dialog is closed.
    ''' </summary>
    Private Sub ToolStripMenuItem12_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem12.Click
        FrmSet.ShowDialog()
    End Sub

#End Region
#Region "状态栏"
    ''' <summary>
    ''' Turns the pointer position into axis values by linear interpolation over each axis's current
    ''' range. With X from -5 to 5 and a virtual X of 0.3, dX = -5 + 0.3 × 10 = -2.
    ''' </summary>
    Private Sub xyGraph1_PlotAreaMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles xyGraph1.PlotAreaMouseMove


        Dim dX As Double
        Dim X_min As Double
        Dim X_max As Double
        X_min = xyGraph1.XAxes(0).Range.Minimum
        X_max = xyGraph1.XAxes(0).Range.Maximum
        Dim pwzb As PointF = xyGraph1.PointToVirtual(e.Location)
        dX = X_min + pwzb.X * (X_max - X_min)
        Dim dY As Double
        Dim Y_min As Double
        Dim Y_max As Double
        Y_min = xyGraph1.YAxes(0).Range.Minimum
        Y_max = xyGraph1.YAxes(0).Range.Maximum
        ' Repeats the same conversion as above; only the Y component is used here.
        pwzb = xyGraph1.PointToVirtual(e.Location)
        dY = Y_min + pwzb.Y * (Y_max - Y_min)

        ' The X value is shown with three decimals and the Y value with four.
        ToolStripStatusLabel1.Text = "侧向加速度ay: " + dX.ToString("0.000") + " m/s^2;  Y: " + dY.ToString("0.0000")

    End Sub
#End Region
#Region "曲线拟合"
    '不启用拟合
    '启用最小二乘法无常数项三次多项式拟合
    Private Sub 不启用曲线拟合ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 不启用曲线拟合ToolStripMenuItem.Click, 启用最小二乘法无常数项三次多项式拟合ToolStripMenuItem.Click
        ' Both fitting menu items share this handler. It unchecks every entry under
        ' ToolStripMenuItem14 and then checks the clicked one, so exactly one choice appears
        ' selected.
        Dim m As New ToolStripMenuItem
        For Each m In ToolStripMenuItem14.DropDownItems
            m.Checked = False
        Next

        ' sender is late-bound here, so this line depends on Option Strict being off.
        sender.checked = True

    End Sub

#End Region

#Region "工具栏按钮"
    ''' <summary>
    ''' Each toolbar handler below forwards to the matching menu handler with the same sender and e,
    ''' so the button and the menu item run identical code.
    ''' </summary>
    Private Sub 打开OToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打开OToolStripButton.Click
        所有数据ToolStripMenuItem_Click(sender, e)
    End Sub
    Private Sub 保存SToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存SToolStripButton.Click
        INTESTs数据文件inToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Copies the same way as the black-background menu item.
    ''' </summary>
    Private Sub 复制CToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 复制CToolStripButton.Click
        tormerel_graph0.CopyGraph(False, 0)
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        ToolStripMenuItem4_Click(sender, e)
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

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        满幅显示ToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub 关于ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关于ToolStripMenuItem.Click
        FrmAbout.ShowDialog()
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        选择曲线ToolStripMenuItem_Click(sender, e)
    End Sub
    Private Sub 帮助LToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 帮助LToolStripButton.Click
        FrmAbout.ShowDialog()
    End Sub
    ''' <summary>
    ''' The main part of the split button does the same as ToolStripButton2.
    ''' </summary>
    Private Sub ToolStripSplitButton1_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton1.ButtonClick
        XToolStripMenuItem2_Click(sender, e)
    End Sub
#End Region
#Region "数据存储"

    ''' <summary>
    ''' Exports the cursor-selected samples as an .in file. The guard, the save dialog, Save2in and
    ''' then a file copy must run in that order.
    ''' </summary>
    Private Sub INTESTs数据文件inToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles INTESTs数据文件inToolStripMenuItem.Click
        Try
            ' If plot 1 has fewer than 10 X points, the export is refused. An exception here, such
            ' as a missing plot or absent data, gets the same message.
            If dataAnalysis.fenxi_graph.Plots(1).GetXData.GetLength(0) < 10 Then
                MsgBox("请先导入数据！")
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("请先导入数据！")
            Exit Sub
        End Try

        SaveFileDialog1.Filter = "数据文件(*.in)|*.in"
        SaveFileDialog1.InitialDirectory = Directory.GetCurrentDirectory
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.Title = "请指定存储数据文件的路径及文件名称："
        SaveFileDialog1.DefaultExt = ".in"
        ' Cancelling the dialog ends the export before anything is written.
        Dim bl As DialogResult = SaveFileDialog1.ShowDialog
        If bl <> DialogResult.OK Then
            Exit Sub
        End If
        Dim ptah As String
        ptah = SaveFileDialog1.FileName
        ' Save2in leaves its output in save.in under the startup folder, and FileCopy then copies
        ' that file to the chosen name.
        If Save2in(ptah) Then
            FileCopy(Application.StartupPath + "\save.in", ptah)
            MsgBox("数据导出成功！", MsgBoxStyle.OkOnly, "提示：")
        Else
            MsgBox("导出数据失败！")
        End If
    End Sub

    ''' <summary>
    ''' Describes four channels, writes a Csave header and then writes the Y values between the two
    ''' cursors. It returns False on a refused range or on any exception.
    ''' </summary>
    Private Function Save2in(ByVal pathsave As String) As Boolean
        Dim objsave As New Csave
        Dim tmArr(19) As String
        Dim i As Integer
        ' The channel count comes from WaveformGraph1, but the data come from
        ' dataAnalysis.fenxi_graph. Chinfo(0) to Chinfo(3) need at least four plots, or the Catch
        ' returns False.
        Dim Num_Channel As Integer = WaveformGraph1.Plots.Count
        Dim Smply_Rate As Double
        Try
            ' The sample rate is the reciprocal of the step: a step of 0.01 gives 100 Hz.
            Smply_Rate = 1 / dataAnalysis.fenxi_dt
            Dim Chinfo(Num_Channel - 1) As ClassCH
            Dim ChId(Num_Channel - 1) As Integer
            Dim Coffs As Integer = 1 ''代表转换后的值
            For i = 0 To Num_Channel - 1
                ChId(i) = i
                Chinfo(i) = New ClassCH
            Next
            With Chinfo(0)
                .Des = "橫摆角速度 " : .Units = "°/s" : .Name = "CH01"
            End With
            With Chinfo(1)
                .Des = "前进车速 " : .Units = "km/h" : .Name = "CH02"
            End With
            With Chinfo(2)
                .Des = "车身侧倾角 " : .Units = "°" : .Name = "CH03"
            End With
            With Chinfo(3)
                .Des = "侧向加速度 " : .Units = "m/s^2" : .Name = "CH04"
            End With
            objsave.Init(Smply_Rate, Chinfo, ChId, tmArr, Coffs)
            objsave.SaveHead()

            ' Without exactly two cursors, the cursor handler is run and the two cursors are
            ' placed at the first and last sample. The Tag of each cursor holds the sample index
            ' read below.
            If dataAnalysis.fenxi_graph.Cursors.Count <> 2 Then        '采用缩放光标的方式，光标默认为全部数据
                ToolStripMenuItem4_Click(ToolStripMenuItem4, New EventArgs())
                dataAnalysis.fenxi_graph.Cursors(0).XPosition = 0
                dataAnalysis.fenxi_graph.Cursors(0).Tag = 0
                dataAnalysis.fenxi_graph.Cursors(1).XPosition = dataAnalysis.fenxi_graph.Plots(0).GetXData.GetUpperBound(0)
                dataAnalysis.fenxi_graph.Cursors(1).Tag = dataAnalysis.fenxi_graph.Plots(0).GetXData.GetUpperBound(0)
            End If
            If dataAnalysis.fenxi_graph.Plots(0).GetYData.GetLength(0) < 10 Then   '少于10个数据
                MsgBox("请先导入足够的数据，并用光标选择有效数据！")
                Return False
            End If
            '读出数据范围
            Dim x_index1 As Long
            Dim x_index2 As Long
            Dim x_index As Long
            ' The sample indices come from the cursor Tags and not from XPosition.
            x_index1 = Val(dataAnalysis.fenxi_graph.Cursors(0).Tag)
            x_index2 = Val(dataAnalysis.fenxi_graph.Cursors(1).Tag)
            Dim xbase() As Double
            xbase = dataAnalysis.fenxi_graph.Plots(0).GetXData
            ' Swaps the indices so index1 ≤ index2. Tags 500 and 120 become 120 and 500.
            If x_index1 > x_index2 Then
                x_index = x_index1
                x_index1 = x_index2
                x_index2 = x_index
            End If
            ' This check runs before clamping, so the span is checked again further down.
            If x_index2 - x_index1 < 10 Then
                MsgBox("选择的有效数据量太小，请重新设置！")
                Return False
            End If
            ' These lines clamp the indices to the first and last sample.
            If x_index2 > xbase.GetUpperBound(0) Then x_index2 = xbase.GetUpperBound(0)
            If x_index1 < xbase.GetLowerBound(0) Then x_index1 = xbase.GetLowerBound(0)
            ' Replaces the full X copy with a one-element array, since only its bounds were
            ' needed.
            ReDim xbase(0)
            '获取全部数据确定范围
            Dim Save_len As Long
            ' The count includes both ends, so indices 120 to 500 give 381 samples.
            Save_len = x_index2 - x_index1 + 1
            If Save_len < 10 Then
                MsgBox("指定的数据段太小，请修改！")
                Return False
            End If
            Dim t2 As Double
            ' The buffer is laid out as channel × sample, which is the shape passed to SaveData.
            Dim buf(Num_Channel - 1, Save_len - 1) As Double
            For x_index = 0 To Save_len - 1
                For i = 0 To Num_Channel - 1
                    ' Reads each channel's point at the absolute index x_index + x_index1. The X
                    ' value goes into t2 and is not used.
                    dataAnalysis.fenxi_graph.Plots(i).GetDataPoint(x_index + x_index1, t2, buf(i, x_index))
                Next
            Next
            objsave.SaveData(buf, 0)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Exports as tab-separated text with an .xls name. Save2in must succeed first because
    ''' Save2Excel reads the save.in file it writes.
    ''' </summary>
    Private Sub MicrosoftExcelxlsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MicrosoftExcelxlsToolStripMenuItem.Click

        Dim objsave As New Csave
        Try
            If dataAnalysis.fenxi_graph.Plots(1).GetXData.GetLength(0) < 10 Then
                MsgBox("请先导入数据！")
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("请先导入数据！")
            Exit Sub
        End Try

        SaveFileDialog1.Filter = "数据文件(*.xls)|*.xls"
        SaveFileDialog1.InitialDirectory = Directory.GetCurrentDirectory
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.Title = "请指定存储文件名："
        SaveFileDialog1.DefaultExt = ".xls"
        Dim bl As DialogResult = SaveFileDialog1.ShowDialog
        If bl <> DialogResult.OK Then
            Exit Sub
        End If

        Dim ptah As String
        ptah = SaveFileDialog1.FileName
        If Not Save2in(ptah) Then
            MsgBox("导出数据失败！")
            Exit Sub
        End If
        If Not Save2Excel(ptah) Then
            MsgBox("导出数据失败！")
        Else
            MsgBox("导出数据成功！")
        End If

    End Sub
    ''' <summary>
    ''' Reads save.in back through Csave.LoadFile. It writes a header, a column-title row and one
    ''' row per sample to pathsave using VB file numbers.
    ''' </summary>
    Private Function Save2Excel(ByVal pathsave As String) As Boolean

        Dim tmArr1() As Short
        ReDim tmArr1(-1)
        Dim objsave As New Csave
        Dim tmArr() As String
        ReDim tmArr(9)
        ' These labels are matched by position to Online_PhyName. More than ten names would index
        ' past tmArr and end in False through the Catch.
        tmArr(0) = "实验名称："
        tmArr(1) = "实验时间："
        tmArr(2) = "实验地点："
        tmArr(3) = "实验人员："
        tmArr(4) = "实验设备："
        tmArr(5) = "客户名称："
        tmArr(6) = "客户地址："
        tmArr(7) = "样品名称："
        tmArr(8) = "样品编号："
        tmArr(9) = "试验备注："

        Dim ptah As String
        ptah = pathsave
        Dim nouse As Long
        nouse = 0
        Dim ext As String
        ext = ".xls"
        Dim f_status(19) As Byte
        Dim b_status(7) As Byte

        Dim Page_Point_Max As Integer = 240000
        Dim Online_Chname(-1) As Integer
        Dim Online_PhyName(-1) As String

        Dim datReadsec(,) As Double = Nothing

        Dim PDataInfo As String
        Dim i As Long
        Dim Num_Page As Integer
        Dim Num_Channel As Integer
        Dim Num_Sample As Integer
        Dim Num_Sample_iout As Long
        Dim satrt_date As Date
        Dim t As Double
        Dim Smply_Rate As Double
        Num_Page = 1

        Try
            ' LoadFile fills datReadsec as channel × sample, along with the channel names and
            ' physical names used below.
            PDataInfo = objsave.LoadFile(Application.StartupPath + "\save.in", Num_Channel, Smply_Rate, datReadsec, Online_Chname, Online_PhyName)
            Num_Sample = Num_Channel
            satrt_date = objsave.StartTime
            t = 1 / objsave.mySampleRate
            ext = ".xls"

            '数据量判断处理
            Dim PageLeftalot As Long
            ' Samples beyond 60000 are refused outright rather than split across pages.
            PageLeftalot = 60000
            Dim LenData As Long
            LenData = datReadsec.GetLength(1)
            If LenData > PageLeftalot Then
                MsgBox("数据量太大，请用光标选择更小数据段！")
                Return False
            End If
            Dim i_file As Long
            '保存文件
            Dim head_txt As String

            ' The header holds the start time and the sample rate, each followed by one line per
            ' physical name.
            head_txt = "测试日期:" + vbTab + CStr(objsave.StartTime) + vbCrLf
            head_txt = head_txt & "采样率(Hz):" + vbTab + CStr(objsave.mySampleRate) + vbCrLf
            For i = 0 To Online_PhyName.GetLength(0) - 1
                head_txt = head_txt + tmArr(i) + vbTab + Online_PhyName(i).Trim + vbCrLf
            Next
            Dim PHYname_txt As String
            PHYname_txt = "序号" + vbTab + "时间" + vbTab
            ' Builds one column title per channel as name:description(units), after the row-number
            ' and time columns.
            For i = 0 To objsave.Chinfo.GetLength(0) - 1
                PHYname_txt = PHYname_txt & objsave.Chinfo(i).chName.Trim & ":" & objsave.Chinfo(i).Des.Trim & "(" & objsave.Chinfo(i).units.Trim & ")" & vbTab
            Next
            ' Drops the last character of the header, which is the LF of the final vbCrLf.
            head_txt = Mid(head_txt, 1, Len(head_txt) - 1)

            Dim strAll As String
            strAll = head_txt & vbCrLf & PHYname_txt
            Dim linwrite As String
            linwrite = strAll
            ' i_file stays 0, so file number 3 is used. Output mode replaces any existing file.
            FileOpen(3 + i_file, ptah, OpenMode.Output)
            PrintLine(3 + i_file, strAll)
            Dim index As Long
            index = 0
            Dim numline As Long
            numline = 0
            ' The second condition never cuts the loop short, because longer data were already
            ' refused above.
            Do While index < datReadsec.GetLength(1) And index < PageLeftalot
                numline = numline + 1
                Dim str_time As String
                ' The time is index × t, where t is 1/sample rate. At 100 Hz, row index 250 gives
                ' 2.5.
                str_time = CStr(index * t)
                linwrite = CStr(numline) & vbTab & str_time
                For i = 0 To datReadsec.GetLength(0) - 1
                    ' Each value is formatted with the channel's own format string from GetFmtST.
                    linwrite = linwrite & vbTab & datReadsec(i, index).ToString(objsave.GetFmtST(i))
                Next
                PrintLine(3 + i_file, linwrite)
                index = index + 1
            Loop
            ' Closes file numbers 3 through 3 + i_file, which matches the single file opened.
            For i = 0 To i_file
                FileClose(3 + i)
            Next
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region
#Region "Ms2切换"

    ''' <summary>
    ''' Toolbar button 8 runs the Excel export.
    ''' </summary>
    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        MicrosoftExcelxlsToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Each Ms2 item clears all five checks, sets Lab6_Afrom and checks itself. Item 1 gives 1.0,
    ''' item 2 gives 1.5, the unnumbered item 0.5, item 3 2.0 and item 4 2.5.
    ''' </summary>
    Private Sub Ms2ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ms2ToolStripMenuItem1.Click
        AfromChekedClear()
        dataAnalysis.Lab6_Afrom = 1.0
        Ms2ToolStripMenuItem1.Checked = True
    End Sub
    ''' <summary>
    ''' Lists every item in the group. A new item must be added here, or two items could appear
    ''' checked at once.
    ''' </summary>
    Private Sub AfromChekedClear()
        Ms2ToolStripMenuItem1.Checked = False
        Ms2ToolStripMenuItem.Checked = False
        Ms2ToolStripMenuItem2.Checked = False
        Ms2ToolStripMenuItem3.Checked = False
        Ms2ToolStripMenuItem4.Checked = False
    End Sub

    Private Sub Ms2ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ms2ToolStripMenuItem2.Click
        AfromChekedClear()
        dataAnalysis.Lab6_Afrom = 1.5
        Ms2ToolStripMenuItem2.Checked = True
    End Sub

    Private Sub Ms2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ms2ToolStripMenuItem.Click
        AfromChekedClear()
        dataAnalysis.Lab6_Afrom = 0.5
        Ms2ToolStripMenuItem.Checked = True
    End Sub

    Private Sub Ms2ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ms2ToolStripMenuItem3.Click
        AfromChekedClear()
        dataAnalysis.Lab6_Afrom = 2.0
        Ms2ToolStripMenuItem3.Checked = True
    End Sub

    Private Sub Ms2ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ms2ToolStripMenuItem4.Click
        AfromChekedClear()
        dataAnalysis.Lab6_Afrom = 2.5
        Ms2ToolStripMenuItem4.Checked = True
    End Sub
#End Region
End Class
