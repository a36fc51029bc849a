' Handles the menus, toolbar and legend labels of the form's graphs. Clicking a legend label shows
' or hides a plot. The copy items send the graph to tormerel_graph0 or Copyxygraph. The save items
' append two result boxes to an INI file. The export items turn the samples between the two
' fenxi_graph cursors into a .in file and a tab-separated .xls text. Both exports must call
' Save2in first: it writes StartupPath\save.in, the .in export copies that file to the chosen
' path, and Save2Excel reads it back with Csave.LoadFile.
Option Compare Text
Imports TORMEREL.LANRODEX_lab_lib
Imports NationalInstruments.SignalAnalyzers
Imports NationalInstruments.Analysis.SignalGeneration
Imports NationalInstruments.Analysis.SpectralMeasurements
Imports NationalInstruments.Analysis.Math
Imports NationalInstruments.Analysis.Conversion
Imports NationalInstruments.Analysis.Dsp.Filters
Imports NationalInstruments.Analysis.Monitor
Imports NationalInstruments.UI
Imports NationalInstruments.UI.Examples
Imports NationalInstruments.UI.WindowsForms
Imports System.Math
Partial Public Class Frm2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both save handlers refuse to run unless TextBox36 and TextBox41 hold non-blank text.
    ''' </summary>
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' One dialog serves Save As, the .in export and the .xls export. Save As sets only Filter and
    ''' InitialDirectory, so the Title and FileName left by an earlier export stay in place.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog

    ''' <summary>
    ''' Shows or hides plot 2 and greys the label while the plot is hidden. The two Mode assignments
    ''' that follow leave the Y axis in AutoScaleExact, whatever mode it had, after the set of
    ''' visible plots changes.
    ''' </summary>
    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        WaveformGraph1.Plots(2).Visible = Not WaveformGraph1.Plots(2).Visible
        Label3.ForeColor = IIf(WaveformGraph1.Plots(2).Visible, Color.Black, Color.Gray)


        WaveformGraph1.YAxes(0).Mode = AxisMode.AutoScaleLoose
        WaveformGraph1.YAxes(0).Mode = AxisMode.AutoScaleExact
    End Sub

    ''' <summary>
    ''' Same toggle as Label3_Click, but for plot 3.
    ''' </summary>
    Private Sub Label70_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label70.Click
        WaveformGraph1.Plots(3).Visible = Not WaveformGraph1.Plots(3).Visible
        Label70.ForeColor = IIf(WaveformGraph1.Plots(3).Visible, Color.Black, Color.Gray)
        WaveformGraph1.YAxes(0).Mode = AxisMode.AutoScaleLoose
        WaveformGraph1.YAxes(0).Mode = AxisMode.AutoScaleExact
    End Sub

    ''' <summary>
    ''' Same toggle for plot 4. Label13 and Label14 are the fields declared at the top of the class.
    ''' </summary>
    Private Sub Label13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.Click
        WaveformGraph1.Plots(4).Visible = Not WaveformGraph1.Plots(4).Visible
        Label13.ForeColor = IIf(WaveformGraph1.Plots(4).Visible, Color.Black, Color.Gray)
        WaveformGraph1.YAxes(0).Mode = AxisMode.AutoScaleLoose
        WaveformGraph1.YAxes(0).Mode = AxisMode.AutoScaleExact
    End Sub

    ''' <summary>
    ''' Same toggle for plot 5, the last plot the legend labels reach.
    ''' </summary>
    Private Sub Label14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label14.Click
        WaveformGraph1.Plots(5).Visible = Not WaveformGraph1.Plots(5).Visible
        Label14.ForeColor = IIf(WaveformGraph1.Plots(5).Visible, Color.Black, Color.Gray)
        WaveformGraph1.YAxes(0).Mode = AxisMode.AutoScaleLoose
        WaveformGraph1.YAxes(0).Mode = AxisMode.AutoScaleExact
    End Sub

    ''' <summary>
    ''' The flag is False here and True in the other copy handler. XYGraph1 is copied whenever it is
    ''' visible; otherwise the graph is copied through tormerel_graph0.
    ''' </summary>
    Private Sub 黑色底ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 黑色底ToolStripMenuItem.Click
        If XYGraph1.Visible = False Then
            tormerel_graph0.CopyGraph(False, 0)
        Else
            Copyxygraph(False)
        End If
    End Sub

    Private Sub 白色底ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 白色底ToolStripMenuItem.Click
        If XYGraph1.Visible = False Then
            tormerel_graph0.CopyGraph(True, 0)
        Else
            Copyxygraph(True)
        End If

    End Sub

    Private Sub 读取当前车辆信息ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 读取当前车辆信息ToolStripMenuItem.Click
        FrmSet.ShowDialog()

    End Sub

    Private Sub WaveformGraph1_PlotDataChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.XYPlotDataChangedEventArgs) Handles WaveformGraph1.PlotDataChanged

    End Sub

    ''' <summary>
    ''' Appends today's two results to pinfen\&lt;yyyy-MM-dd&gt;alltest.ini under the StartupPath,
    ''' so each calendar day builds up its own file.
    ''' </summary>
    Private Sub 保存ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存ToolStripMenuItem.Click
        Dim pfile, pfilepath, pstr, str1 As String
        Dim finfo As IO.FileInfo
        ' Or, not OrElse, evaluates both Trim calls. A blank in either box stops the save before
        ' any file is touched.
        If Trim(Me.TextBox36.Text) = "" Or Trim(Me.TextBox41.Text) = "" Then
            MsgBox("实验没做完整！")
            Exit Sub
        End If
        pfilepath = Application.StartupPath & "\pinfen\"
        str1 = CStr(Format(Now.Date, "yyyy-MM-dd"))
        pfile = pfilepath + str1 + "alltest.ini"
        pstr = ""
        Try
            finfo = New IO.FileInfo(pfile)
            ' A missing file is first created with the single word Result, so the key reads below
            ' always have an existing file.
            If (Not finfo.Exists) Then
                My.Computer.FileSystem.WriteAllText(pfile, "Result", False)

            End If
            ' Append rule: the stored T_L value is trimmed and TextBox6 is joined on with a
            ' semicolon. A stored "1.2" and a box value "1.5" give "1.2;1.5". An empty stored
            ' value gives just "1.5". Labelshow is used as the holder, so after the save it shows
            ' the old T_R value.
            pstr = Rini.GetKey("Lab2-ZJJY", "T_L", pfile)
            Labelshow.Text = Trim(pstr)
            If Len(Labelshow.Text) = 0 Then
                pstr = Trim(Me.TextBox6.Text)
            Else
                pstr = Labelshow.Text + ";" + Trim(Me.TextBox6.Text)
            End If
            Rini.SetKey("Lab2-ZJJY", "T_L", pstr, pfile)
            ' T_R is built the same way from TextBox11. It is written after T_L, so a failure here
            ' leaves T_L already extended.
            pstr = Rini.GetKey("Lab2-ZJJY", "T_R", pfile)
            Labelshow.Text = Trim(pstr)
            If Len(Labelshow.Text) = 0 Then
                pstr = Trim(Me.TextBox11.Text)
            Else
                pstr = Labelshow.Text + ";" + Trim(Me.TextBox11.Text)
            End If
            Rini.SetKey("Lab2-ZJJY", "T_R", pstr, pfile)
            MsgBox("存储成功！")

        Catch ex As Exception
            ' Any exception from the file system or Rini ends the save with its message and the
            ' "存储失败" title.
            MsgBox(ex.Message, , "存储失败")
        End Try
    End Sub

    ''' <summary>
    ''' Same append rule and values as the daily save, but the user picks the file.
    ''' </summary>
    Private Sub 另存为ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 另存为ToolStripMenuItem.Click
        Dim pfile As String
        Dim finfo As IO.FileInfo
        Dim qr As Integer
        Dim pstr, pstr2 As String
        If Trim(Me.TextBox36.Text) = "" Or Trim(Me.TextBox41.Text) = "" Then
            MsgBox("实验没做完整！")
            Exit Sub
        End If
        Me.SaveFileDialog1.Filter = "设置文件(*.ini)|*.ini"
        Me.SaveFileDialog1.InitialDirectory = Application.StartupPath & "\pinfen"
        ' Only Cancel stops here. Every other dialog result goes on to use FileName.
        qr = Me.SaveFileDialog1.ShowDialog
        If qr = DialogResult.Cancel Then
            Exit Sub
        End If
        pfile = Me.SaveFileDialog1.FileName
        pstr = ""
        Try
            finfo = New IO.FileInfo(pfile)
            If (Not finfo.Exists) Then
                My.Computer.FileSystem.WriteAllText(pfile, "Result", False)

            End If
            ' pstr2 holds the new value, so pstr keeps the raw stored text. The result matches the
            ' daily save.
            pstr = Rini.GetKey("Lab2-ZJJY", "T_L", pfile)
            Labelshow.Text = Trim(pstr)
            If Len(Labelshow.Text) = 0 Then
                pstr2 = Trim(Me.TextBox6.Text)
            Else
                pstr2 = Labelshow.Text + ";" + Trim(Me.TextBox6.Text)
            End If
            Rini.SetKey("Lab2-ZJJY", "T_L", pstr2, pfile)
            pstr = Rini.GetKey("Lab2-ZJJY", "T_R", pfile)
            Labelshow.Text = Trim(pstr)
            If Len(Labelshow.Text) = 0 Then
                pstr2 = Trim(Me.TextBox11.Text)
            Else
                pstr2 = Labelshow.Text + ";" + Trim(Me.TextBox11.Text)
            End If
            Rini.SetKey("Lab2-ZJJY", "T_R", pstr2, pfile)
            MsgBox("存储成功！")

        Catch ex As Exception
            MsgBox(ex.Message, , "存储失败")
        End Try
    End Sub

    Private Sub 关于ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关于ToolStripMenuItem.Click
        FrmAbout.ShowDialog()

    End Sub

    Private Sub 帮助LToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 帮助LToolStripButton.Click
        FrmAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' The toolbar buttons below only forward to the matching menu handlers. ToolStripSplitButton1
    ''' and ToolStripButton2 both run XToolStripMenuItem2_Click.
    ''' </summary>
    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        选择曲线ToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        满幅显示ToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripSplitButton1_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton1.ButtonClick
        XToolStripMenuItem2_Click(sender, e)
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

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        ToolStripMenuItem4_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Unlike the copy menu items, this button always copies through tormerel_graph0 with False,
    ''' even while XYGraph1 is visible.
    ''' </summary>
    Private Sub 复制CToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 复制CToolStripButton.Click
        tormerel_graph0.CopyGraph(False, 0)
    End Sub

    Private Sub 打开OToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打开OToolStripButton.Click
        所有数据ToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub INTESTs数据文件inToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles INTESTs数据文件inToolStripMenuItem.Click
        Dim my_dlg_res As System.Windows.Forms.DialogResult
        Dim mfilename As String
        Try

            ' Plot 1 needs at least 10 X points. An exception here, for example from a missing
            ' plot, is treated as no data loaded.
            If fenxi_graph.Plots(1).GetXData.GetLength(0) < 10 Then
                MsgBox("请先导入数据！")
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("请先导入数据！")
            Exit Sub

        End Try


        Me.SaveFileDialog1.Filter = "数据文件(*.in)|*.in"
        SaveFileDialog1.InitialDirectory = IO.Directory.GetCurrentDirectory
        Me.SaveFileDialog1.FileName = ""
        Me.SaveFileDialog1.Title = "请指定存储数据文件的路径及文件名称："
        Me.SaveFileDialog1.DefaultExt = ".in"
        my_dlg_res = Me.SaveFileDialog1.ShowDialog
        If (my_dlg_res <> DialogResult.OK) Then
            Exit Sub
        Else
            mfilename = Me.SaveFileDialog1.FileName
            ' Save2in receives the chosen name, but the file that ends up there is the copy of
            ' StartupPath\save.in. When Save2in returns False it has already shown its own
            ' message, so nothing more is shown.
            If Save2in(mfilename) Then
                FileCopy(Application.StartupPath + "\save.in", mfilename)
                MsgBox("数据导出成功！")
            Else

            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds the vendor-format export from the samples between the two fenxi_graph cursors. Any
    ''' exception shows its message and returns False.
    ''' </summary>
    Private Function Save2in(ByVal pathsave As String) As Boolean
        Dim bi1 As Long
        Dim saver As New Csave
        Dim chunit(19) As String
        Dim k As Integer
        ' The channel count comes from WaveformGraph1, but the samples are read from fenxi_graph
        ' plots with the same indexes. fenxi_graph must therefore have at least this many plots,
        ' and at least six, because s_CH(0) to s_CH(5) are filled below. Too few ends in the Catch
        ' and returns False.
        Dim ch_cnt As Integer = WaveformGraph1.Plots.Count
        Dim sampleR As Double
        Try



            Dim s_CH() As ClassCH
            Dim intensor() As Integer
            Dim kk As Integer
            Dim data_cnt As Long
            ' Sample rate is the reciprocal of the graph step. A fenxi_dt of 0.01 gives 100.
            sampleR = 1.0 / fenxi_dt
            ReDim s_CH(ch_cnt - 1)
            ReDim intensor(ch_cnt - 1)

            kk = 1

            For bi1 = 0 To ch_cnt - 1
                ' Channel k maps to sensor index k. Channels past the sixth keep a default
                ' ClassCH.
                intensor(bi1) = bi1

                s_CH(bi1) = New ClassCH()

            Next
            With s_CH(0)
                .Des = "汽车前进速度 "
                .Units = "km/h"
                .Name = "CH01"
            End With
            With s_CH(1)
                .Des = "转向盘转角 "
                .Units = "°"
                .Name = "CH02"
            End With

            With s_CH(2)
                .Des = "横摆角速度 "
                .Units = "°/s"
                .Name = "CH03"
            End With
            With s_CH(3)
                .Des = "车身侧倾角 "
                .Units = "°"
                .Name = "CH04"
            End With
            With s_CH(4)
                .Des = "侧向加速度 "
                .Units = "m/s^2"
                .Name = "CH05"
            End With
            With s_CH(5)
                .Des = "汽车重心侧偏角 "
                .Units = "°"
                .Name = "CH06"
            End With


            ' The header is written before the cursor checks. A later rejection therefore returns
            ' False after the head has already been saved.
            saver.Init(sampleR, s_CH, intensor, chunit, kk)
            saver.SaveHead()

            Dim rec_L, rec_R As Long
            Dim xarray() As Double

            ' Without exactly two cursors, ToolStripMenuItem4_Click is run, and the first two
            ' cursors then span the whole of plot 0. Their Tag is set to the sample index, because
            ' the range below is read from Tag rather than from XPosition.
            If fenxi_graph.Cursors.Count <> 2 Then
                ToolStripMenuItem4_Click(ToolStripMenuItem4, New EventArgs)
                fenxi_graph.Cursors(0).XPosition = 0
                fenxi_graph.Cursors(0).Tag = 0
                fenxi_graph.Cursors(1).XPosition = fenxi_graph.Plots(0).GetXData.GetUpperBound(0)
                fenxi_graph.Cursors(1).Tag = fenxi_graph.Plots(0).GetXData.GetUpperBound(0)
            End If

            If fenxi_graph.Plots(0).GetYData.GetLength(0) < 10 Then
                MsgBox("请先导入足够的数据，并用光标选择有效数据！")
                Save2in = False
                Exit Function
            End If
            rec_L = Val(fenxi_graph.Cursors(0).Tag)
            rec_R = Val(fenxi_graph.Cursors(1).Tag)
            xarray = fenxi_graph.Plots(0).GetXData
            ' The cursor indexes are ordered so rec_L is at most rec_R. bi1 serves as the swap
            ' temporary.
            If rec_L > rec_R Then
                bi1 = rec_L
                rec_L = rec_R
                rec_R = bi1
            End If
            ' A span under 10 indexes is rejected before clamping. Clamping can shrink it again,
            ' which is why data_cnt is checked a second time below.
            If rec_R - rec_L < 10 Then
                MsgBox("选择的有效数据量太小，请重新设置！")
                Save2in = False
                Exit Function
            End If
            ' Clamps the range to plot 0's index bounds. Cursors at 5 and 20 on a plot whose last
            ' index is 12 become 5 to 12. That gives data_cnt 8, which is then rejected.
            If rec_R > xarray.GetUpperBound(0) Then
                rec_R = xarray.GetUpperBound(0)
            End If
            If rec_L < xarray.GetLowerBound(0) Then
                rec_L = xarray.GetLowerBound(0)
            End If
            ' The X copy is only needed for its bounds, so it is shrunk to one element.
            ReDim xarray(0)
            Dim xrec As Double
            Dim mydata(,) As Double
            Dim yrec As Double
            data_cnt = rec_R - rec_L + 1
            If data_cnt < 10 Then
                MsgBox("指定的数据段太小，请修改！")
                Save2in = False
                Exit Function
            End If

            ' The matrix is channel-major: one row per channel, one column per sample. With rec_L
            ' 100 and rec_R 149, data_cnt is 50, and column 0 holds point 100 of each plot.
            ReDim mydata(ch_cnt - 1, data_cnt - 1)
            For bi1 = 0 To data_cnt - 1
                For k = 0 To ch_cnt - 1
                    ' Only the Y value is kept. xrec is overwritten and discarded, so times in the
                    ' export come from the sample rate, not the plot's X data.
                    fenxi_graph.Plots(k).GetDataPoint(bi1 + rec_L, xrec, yrec)
                    mydata(k, bi1) = yrec
                Next

            Next



            ' Nothing reaches this point unless the span has at least 10 samples.
            saver.SaveData(mydata, 0)
            Save2in = True

        Catch ex As Exception
            MsgBox(ex.Message, , "导出数据失败")
            Save2in = False
        End Try

    End Function

    Private Sub MicrosoftExcelxlsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MicrosoftExcelxlsToolStripMenuItem.Click
        Dim my_dlg_res As System.Windows.Forms.DialogResult
        Dim mfilename As String
        Dim saver As New Csave
        Try

            ' Same data guard as the .in export.
            If fenxi_graph.Plots(1).GetXData.GetLength(0) < 10 Then
                MsgBox("请先导入数据！")
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("请先导入数据！")
            Exit Sub
        End Try
        Me.SaveFileDialog1.Filter = "数据文件(*.xls)|*.xls"
        SaveFileDialog1.InitialDirectory = IO.Directory.GetCurrentDirectory
        Me.SaveFileDialog1.FileName = ""
        Me.SaveFileDialog1.Title = "请指定存储文件名："
        Me.SaveFileDialog1.DefaultExt = ".xls"
        my_dlg_res = Me.SaveFileDialog1.ShowDialog
        If (my_dlg_res <> DialogResult.OK) Then
            Exit Sub
        Else
            mfilename = Me.SaveFileDialog1.FileName
            ' A failed Save2in is reported and stops the export, since Save2Excel reads the
            ' save.in that Save2in writes in the program folder.
            If Not (Save2in(mfilename)) Then   'xls文件导出需要使用
                MsgBox("导出数据失败！")
                Exit Sub
            End If
            If Not Save2Excel(mfilename) Then
                MsgBox("导出数据失败！")
            Else
                MsgBox("导出数据成功！")
            End If

        End If
    End Sub
    ''' <summary>
    ''' Writes a tab-separated text file with the given name and the .xls extension, built from
    ''' StartupPath\save.in. The file has header lines, a column-title line, then one numbered row
    ''' per sample. Any exception returns False without a message, and the caller reports it.
    ''' </summary>
    Private Function Save2Excel(ByVal pathsave As String) As Boolean
        Dim maxp As Integer = 240000
        Dim desc(9) As String
        Dim filepath As String = pathsave
        Dim lognum As Long = 0
        Dim ftt As String = ".xls"
        Dim AB(19) As Byte
        Dim AB2(7) As Byte
        Dim aDate(-1) As Short
        Dim intensor(-1) As Integer
        Dim chunit(-1) As String
        desc(0) = "实验名称："
        desc(1) = "实验时间："
        desc(2) = "实验地点："
        desc(3) = "实验人员："
        desc(4) = "实验设备："
        desc(5) = "客户名称："
        desc(6) = "客户地址："
        desc(7) = "样品名称："
        desc(8) = "样品编号："
        desc(9) = "试验备注："

        Dim saver As New Csave
        Dim chignum As Integer
        Dim rowcnt As Double
        Dim rownum, colnum As Long
        Dim my_data(,) As Double
        Dim error_info As String
        Dim bi1, chnum As Long
        Dim allcollum As Integer
        Dim snum As Double
        Dim logstr, logstr1, logstr2 As String
        Dim ti As Date

        Try
            error_info = saver.LoadFile(Application.StartupPath & "\save.in", chignum, rowcnt, my_data, intensor, chunit)
            allcollum = chignum
            ti = saver.StartTime
            snum = 1 / saver.mySampleRate
            ftt = ".xls"

            ' At most 60000 samples, counted along the second dimension, are written. A larger
            ' block is rejected with a message before the file is opened.
            colnum = 60000
            rownum = my_data.GetLength(1)
            If rownum > colnum Then
                MsgBox("数据量太大，请用光标选择更小数据段！")
                Return False
            End If

            logstr2 = "测试日期:" & vbTab & saver.StartTime & vbCrLf

            logstr2 = logstr2 & "采样率(Hz):" & vbTab & saver.mySampleRate & vbCrLf
            ' Each entry from LoadFile's chunit is labelled with the desc caption at the same
            ' index. More than 10 entries would index past desc and end in the Catch.
            For bi1 = 0 To chunit.GetLength(0) - 1
                logstr2 = logstr2 & desc(bi1) & vbTab & chunit(bi1).Trim & vbCrLf
            Next

            logstr1 = "序号" & vbTab & "时间" & vbTab
            For bi1 = 0 To saver.Chinfo.GetLength(0) - 1

                ' Each channel column is titled name:description(units), using the Chinfo that
                ' LoadFile filled.
                logstr1 = logstr1 + saver.Chinfo(bi1).chName.Trim + ":" + saver.Chinfo(bi1).Des.Trim + "(" + saver.Chinfo(bi1).units.Trim + ")" + vbTab
            Next
            ' Drops the last character, the LF of the final vbCrLf, before the header block and
            ' the title line are joined with a new vbCrLf.
            logstr2 = Mid(logstr2, 1, Len(logstr2) - 1)
            logstr = logstr2 & vbCrLf & logstr1

            logstr1 = logstr

            ' lognum is 0, so file number 3 is used. OpenMode.Output creates the file or replaces
            ' an existing one.
            FileOpen(3 + lognum, filepath, OpenMode.Output)

            PrintLine(3 + lognum, logstr)
            Dim i, j As Long
            Dim timestr As String
            j = 0
            i = 0
            Do While j < my_data.GetLength(1) And j < colnum

                i = i + 1

                ' Time is the zero-based sample index times the sample period. At 100 Hz the third
                ' row, with j = 2 and number 3, shows 0.02.
                timestr = CStr(j * snum)
                logstr1 = CStr(i) & vbTab & timestr
                For bi1 = 0 To my_data.GetLength(0) - 1
                    ' Each channel value is formatted with the format string that GetFmtST returns
                    ' for that channel.
                    logstr1 = logstr1 & vbTab & my_data(bi1, j).ToString(saver.GetFmtST(bi1))

                Next
                PrintLine(3 + lognum, logstr1)
                j = j + 1
            Loop

            ' Closes file numbers 3 through 3 + lognum, which here is only file 3.
            For bi1 = 0 To lognum
                FileClose(3 + bi1)
            Next
            Save2Excel = True
        Catch ex As Exception
            Save2Excel = False
        End Try
    End Function

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        MicrosoftExcelxlsToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub 保存SToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存SToolStripButton.Click
        INTESTs数据文件inToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub 网格开关ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 网格开关ToolStripMenuItem.Click
        ' These graph items pass graph index 0 to tormerel_graph0. The axis is chosen by the
        ' letter passed: lowercase x for the X items and uppercase Y for the Y items.
        tormerel_graph0.GridOnOff(0)
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        tormerel_graph0.ClearData(0)
    End Sub

    Private Sub 自动范围ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 自动范围ToolStripMenuItem.Click
        tormerel_graph0.AutoScale("x", 0)
    End Sub

    Private Sub 指定范围ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 指定范围ToolStripMenuItem.Click
        tormerel_graph0.SetRange("x", 0)
    End Sub

    Private Sub 自动ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 自动ToolStripMenuItem.Click
        tormerel_graph0.AutoScale("Y", 0)
    End Sub

    Private Sub 指定范围ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 指定范围ToolStripMenuItem1.Click
        tormerel_graph0.SetRange("Y", 0)
    End Sub

End Class
