' Handles the menu and toolbar commands of a vehicle-test form. It appends averaged results to a
' daily ini file, toggles the curves of WaveformGraph1 and copies graphs. It also exports the
' cursor-selected part of fenxi_graph to a .in or tab-separated .xls file. Export always goes
' through Save2in first: that call, through Csave, produces the save.in file in the startup
' folder. The .in handler then copies save.in to the chosen path, while Save2Excel reads save.in
' back and rewrites it as text. So Save2Excel depends on a successful Save2in run just before it.
Option Compare Text


Imports System.Math

Imports System.IO

Imports System.Data.OleDb

Imports NationalInstruments.Analysis

Imports TY_Test.clsEditTxt

Imports NationalInstruments

Partial Public Class Frm1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Refuses to save unless all ten fields of the first group (TextBox14 … TextBox214) are
    ''' non-blank. It then stores the plain mean of each ten-field group, always dividing by 10.
    ''' Fields of the second group (TextBox9 … TextBox209) are not checked, so a blank or
    ''' non-numeric entry counts as 0 through Val. Each mean is appended to a semicolon-separated
    ''' list under section Lab1-SXSY. For example, an R list of "1.20" and a new mean of 1.354
    ''' becomes "1.20;1.35".
    ''' </summary>
    Private Sub 保存ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 保存ToolStripMenuItem.Click

        Dim fn As String
        Dim rd1 As Double, rd2 As Double
        ' The date in the name gives one result file per calendar day in the pinfen subfolder, so
        ' lists restart each day.
        fn = Application.StartupPath + "\" + "pinfen\" + Format(Now.Date, "yyyy-MM-dd") + "alltest.ini"

        Dim MfileInfo2 As System.IO.FileInfo

        Dim strtem As String

        If Trim(TextBox14.Text) = "" Or Trim(TextBox34.Text) = "" Or Trim(TextBox74.Text) = "" Or Trim(TextBox94.Text) = "" Or Trim(TextBox114.Text) = "" Or Trim(TextBox134.Text) = "" Or Trim(TextBox154.Text) = "" Or Trim(TextBox174.Text) = "" Or Trim(TextBox194.Text) = "" Or Trim(TextBox214.Text) = "" Then
            MsgBox("实验没做完整！")
            Exit Sub
        End If
        strtem = ""
        rd2 = Val(Trim(TextBox14.Text)) + Val(Trim(TextBox34.Text)) + Val(Trim(TextBox74.Text)) + Val(Trim(TextBox94.Text)) + Val(Trim(TextBox114.Text)) + Val(Trim(TextBox134.Text)) + Val(Trim(TextBox154.Text)) + Val(Trim(TextBox174.Text)) + Val(Trim(TextBox194.Text)) + Val(Trim(TextBox214.Text))
        rd2 = rd2 / 10
        rd1 = Val(Trim(TextBox9.Text)) + Val(Trim(TextBox29.Text)) + Val(Trim(TextBox69.Text)) + Val(Trim(TextBox89.Text)) + Val(Trim(TextBox109.Text)) + Val(Trim(TextBox129.Text)) + Val(Trim(TextBox149.Text)) + Val(Trim(TextBox169.Text)) + Val(Trim(TextBox189.Text)) + Val(Trim(TextBox209.Text))
        rd1 = rd1 / 10
        Try
            MfileInfo2 = New System.IO.FileInfo(fn)
            ' Creates the file with placeholder text when it is missing, before any key is read or
            ' written.
            If MfileInfo2.Exists = False Then My.Computer.FileSystem.WriteAllText(fn, "Result", False)
            strtem = Rini.GetKey("Lab1-SXSY", "R", fn)
            ' Labelshow holds the existing list while the new value is appended, so the form also
            ' shows the previous results.
            Me.Labelshow.Text = Trim(strtem)
            ' An empty key starts the list with the new value alone, avoiding a leading semicolon.
            If Len(Me.Labelshow.Text) = 0 Then
                strtem = rd2.ToString("0.00")
            Else
                strtem = Me.Labelshow.Text + ";" + rd2.ToString("0.00")
            End If
            Rini.SetKey("Lab1-SXSY", "R", strtem, fn)

            ' Q goes through the same read-append-write cycle as R, using the mean of the second
            ' field group.
            strtem = Rini.GetKey("Lab1-SXSY", "Q", fn)
            Me.Labelshow.Text = Trim(strtem)
            If Len(Me.Labelshow.Text) = 0 Then
                strtem = rd1.ToString("0.00")
            Else
                strtem = Me.Labelshow.Text + ";" + rd1.ToString("0.00")
            End If
            Rini.SetKey("Lab1-SXSY", "Q", strtem, fn)
            MsgBox("存储成功！")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "存储失败")
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the form-level distance value in step with the numeric editor each time it changes.
    ''' </summary>
    Private Sub Numericdt1_ValueChanged(sender As Object, e As System.EventArgs) Handles NumericEdit1.ValueChanged
        Dim ned1 As NationalInstruments.UI.WindowsForms.NumericEdit = sender
        distance = ned1.Value
    End Sub



    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        Dim pdffile As String
        ' Opens the PDF in the bzdoc folder with whatever program the system associates with that
        ' file type.
        pdffile = Application.StartupPath + "\bzdoc\1.pdf"
        Process.Start(pdffile)
    End Sub

    Private Sub 关于ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关于ToolStripMenuItem.Click
        FrmAbout.ShowDialog()
    End Sub
    Private Sub GroupBox2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub


    ''' <summary>
    ''' Clicking a legend label toggles its curve, here plot 1, and greys the label while the curve
    ''' is hidden. Setting the Y axis to AutoScaleExact and then back to AutoScaleLoose makes it
    ''' rescale to the curves still shown.
    ''' </summary>
    Private Sub Label2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.Click
        WaveformGraph1.Plots.Item(1).Visible = Not WaveformGraph1.Plots.Item(1).Visible
        Me.Label2.ForeColor = IIf(WaveformGraph1.Plots.Item(1).Visible, Color.Black, Color.Gray)
        Me.WaveformGraph1.YAxes.Item(0).Mode = UI.AxisMode.AutoScaleExact
        Me.WaveformGraph1.YAxes.Item(0).Mode = UI.AxisMode.AutoScaleLoose
    End Sub

    ''' <summary>
    ''' Same toggle-and-rescale pattern as Label2, for plot 2.
    ''' </summary>
    Private Sub Label3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3.Click
        WaveformGraph1.Plots.Item(2).Visible = Not WaveformGraph1.Plots.Item(2).Visible
        Me.Label3.ForeColor = IIf(WaveformGraph1.Plots.Item(2).Visible, Color.Black, Color.Gray)
        Me.WaveformGraph1.YAxes.Item(0).Mode = UI.AxisMode.AutoScaleExact
        Me.WaveformGraph1.YAxes.Item(0).Mode = UI.AxisMode.AutoScaleLoose
    End Sub

    ''' <summary>
    ''' Same toggle-and-rescale pattern, for plot 3.
    ''' </summary>
    Private Sub Label70_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label70.Click
        WaveformGraph1.Plots.Item(3).Visible = Not WaveformGraph1.Plots.Item(3).Visible
        Me.Label70.ForeColor = IIf(WaveformGraph1.Plots.Item(3).Visible, Color.Black, Color.Gray)
        Me.WaveformGraph1.YAxes.Item(0).Mode = UI.AxisMode.AutoScaleExact
        Me.WaveformGraph1.YAxes.Item(0).Mode = UI.AxisMode.AutoScaleLoose
    End Sub

    ''' <summary>
    ''' Same toggle-and-rescale pattern, for plot 0.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.Click
        WaveformGraph1.Plots.Item(0).Visible = Not WaveformGraph1.Plots.Item(0).Visible
        Me.Label1.ForeColor = IIf(WaveformGraph1.Plots.Item(0).Visible, Color.Black, Color.Gray)
        Me.WaveformGraph1.YAxes.Item(0).Mode = UI.AxisMode.AutoScaleExact
        Me.WaveformGraph1.YAxes.Item(0).Mode = UI.AxisMode.AutoScaleLoose
    End Sub


    ''' <summary>
    ''' Copies whichever graph is on screen: the XY graph when XYGraph1 is visible, otherwise
    ''' tormerel_graph0. This item passes False, while the white-background item passes True.
    ''' </summary>
    Private Sub 黑底曲线ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 黑底曲线ToolStripMenuItem.Click
        If Not XYGraph1.Visible Then
            tormerel_graph0.CopyGraph(False, 0)
        Else
            Copyxygraph(False)
        End If
    End Sub

    Private Sub 白底曲线ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 白底曲线ToolStripMenuItem.Click
        If Not XYGraph1.Visible Then
            tormerel_graph0.CopyGraph(True, 0)
        Else
            Copyxygraph(True)
        End If
    End Sub

    ''' <summary>
    ''' Hiding XYGraph1 also changes which graph the two copy commands pick.
    ''' </summary>
    Private Sub 切换到数据曲线示波器ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 切换到数据曲线示波器ToolStripMenuItem.Click
        XYGraph1.Visible = False
    End Sub

    Private Sub 读取当前车辆信息ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 读取当前车辆信息ToolStripMenuItem.Click
        FrmSet.ShowDialog()
    End Sub

    Private Sub WaveformGraph1_PlotDataChanged(ByVal sender As Object, ByVal e As UI.XYPlotDataChangedEventArgs) Handles WaveformGraph1.PlotDataChanged

    End Sub

    Private Sub 帮助LToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 帮助LToolStripButton.Click
        FrmAbout.ShowDialog()
    End Sub


    ''' <summary>
    ''' The toolbar buttons below only forward to the matching menu handlers, so behaviour changes
    ''' belong in those handlers. Both ToolStripSplitButton1 and ToolStripButton2 route to the same
    ''' X handler.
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

    Private Sub 复制CToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 复制CToolStripButton.Click
        tormerel_graph0.CopyGraph(False, 0)
    End Sub

    Private Sub 打开OToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打开OToolStripButton.Click
        所有数据ToolStripMenuItem_Click(sender, e)
    End Sub


    ''' <summary>
    ''' Needs at least 10 X points in plot 1 of fenxi_graph. Any exception during that check, such
    ''' as no data loaded yet, is treated the same as too little data.
    ''' </summary>
    Private Sub INTESTs数据文件inToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles INTESTs数据文件inToolStripMenuItem.Click
        Dim dr As DialogResult
        Dim pathsave As String
        Try
            If fenxi_graph.Plots(1).GetXData.GetLength(0) < 10 Then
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

        dr = SaveFileDialog1.ShowDialog


        If dr <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        Else
            pathsave = SaveFileDialog1.FileName
            ' Save2in writes save.in in the startup folder. Only after it succeeds is that file
            ' copied over the user's chosen path.
            If Save2in(pathsave) Then
                FileCopy(Application.StartupPath + "\save.in", pathsave)
                MsgBox("数据导出成功！")
            Else
                MsgBox("数据导出失败！")
            End If
        End If

    End Sub




    ''' <summary>
    ''' Packs the cursor-selected range of the first four fenxi_graph plots into a channel-by-sample
    ''' array and saves it with a four-channel header through Csave. The channel count is fixed at 4
    ''' whatever the number of graph plots. The sample rate is the reciprocal of fenxi_dt, for
    ''' example 0.01 s giving 100 Hz. Any exception, such as a plot shorter than the selected range,
    ''' returns False.
    ''' </summary>
    Private Function Save2in(ByVal pathsave As String) As Boolean
        Dim m_Csave As Csave
        Dim tclinfo() As String
        Dim mi As Long
        Dim fmtst() As Integer
        Dim chinfo() As ClassCH
        Dim datasave(,) As Double

        m_Csave = New Csave
        ' Twenty empty information strings are passed to Csave as the test description.
        ReDim tclinfo(19)   'some infomation

        Dim ci As Integer
        ci = WaveformGraph1.Plots.Count
        ci = 4
        Try
            Dim mSampleRate As Double
            mSampleRate = 1.0 / fenxi_dt
            ReDim chinfo(ci - 1)
            ReDim fmtst(ci - 1)
            Dim mindex As Integer = 1
            For mi = 0 To ci - 1
                ' Format index i is simply channel i, so channel i later uses format i.
                fmtst(mi) = mi
                chinfo(mi) = New ClassCH
            Next
            With chinfo(0)
                .Des = "转向盘转角 "
                .Units = "°"
                .Name = "CH01"
            End With
            With chinfo(1)
                .Des = "横摆角速度 "
                .Units = "°/s"
                .Name = "CH02"
            End With
            With chinfo(2)
                .Des = "车身侧倾角 "
                .Units = "°"
                .Name = "CH03"
            End With
            With chinfo(3)
                .Des = "侧向加速度 "
                .Units = "m/s^2"
                .Name = "CH04"
            End With

            m_Csave.Init(mSampleRate, chinfo, fmtst, tclinfo, mindex)
            m_Csave.SaveHead()

            ' Without exactly two cursors, ToolStripMenuItem4's handler is run to create them.
            ' They are then placed at the first and last sample so the whole record is exported.
            ' Cursor Tags hold sample indices, and the rest of this method reads those Tags rather
            ' than the X positions.
            If fenxi_graph.Cursors.Count <> 2 Then
                ToolStripMenuItem4_Click(ToolStripMenuItem4, New EventArgs)
                fenxi_graph.Cursors(0).XPosition = 0
                fenxi_graph.Cursors(0).Tag = 0
                fenxi_graph.Cursors(1).XPosition = CDbl(fenxi_graph.Plots(0).GetXData().GetUpperBound(0))
                fenxi_graph.Cursors(1).Tag = fenxi_graph.Plots(0).GetXData().GetUpperBound(0)
            End If

            Dim mlower As Long, mupper As Long, ms() As Double, mdata() As Double
            Dim ti As Long, d1 As Double, d2 As Double, listi As Integer

            If fenxi_graph.Plots(0).GetYData().GetLength(0) < 10 Then
                MsgBox("请先导入足够的数据，并用光标选择有效数据！")
                Return False
            End If


            mlower = Val(fenxi_graph.Cursors(0).Tag)
            mupper = Val(fenxi_graph.Cursors(1).Tag)
            ms = fenxi_graph.Plots(0).GetXData()
            ' Cursors may be dragged in either order, so the indices are swapped to keep mlower ≤
            ' mupper.
            If mlower > mupper Then
                ti = mlower
                mlower = mupper
                mupper = ti
            End If
            If mupper - mlower < 10 Then
                MsgBox("选择的有效数据量太小，请重新设置！")
                Return False
            End If
            ' Clamping happens after the span check, so the span is checked again below as a
            ' sample count.
            If mupper > ms.GetUpperBound(0) Then mupper = ms.GetUpperBound(0)
            If mlower < ms.GetLowerBound(0) Then mlower = ms.GetLowerBound(0)
            ReDim ms(0)
            Dim imupper As Long
            ' The range is inclusive. Tags 100 and 349 give 250 samples, stored as columns 0 to
            ' 249.
            imupper = mupper - mlower + 1
            If imupper < 10 Then
                MsgBox("指定的数据段太小，请修改！")
                Return False
            End If
            ReDim datasave(ci - 1, imupper - 1)
            For ti = 0 To imupper - 1
                For listi = 0 To ci - 1
                    ' Only the Y value of each point is kept, and every plot is read at the same
                    ' index. Time is rebuilt later from the sample rate.
                    fenxi_graph.Plots(listi).GetDataPoint(CInt(ti + mlower), d1, d2)
                    datasave(listi, ti) = d2
                Next
            Next

            m_Csave.SaveData(datasave, 0)

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function


    Private Sub MicrosoftExcelxlsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MicrosoftExcelxlsToolStripMenuItem.Click
        Dim m_Csave As New Csave
        Dim pathsave As String
        Dim dr As DialogResult
        Try
            If fenxi_graph.Plots(1).GetXData.GetLength(0) < 10 Then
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


        dr = SaveFileDialog1.ShowDialog
        If dr <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        Else
            pathsave = SaveFileDialog1.FileName
            If Not Save2in(pathsave) Then
                MsgBox("导出数据失败！")
                Exit Sub
            End If
            If Not Save2Excel(pathsave) Then
                MsgBox("导出数据失败！")
            Else
                MsgBox("导出数据成功！")
            End If

        End If
    End Sub


    ''' <summary>
    ''' Reads save.in back through Csave and writes it to pathsave as tab-separated text with an
    ''' .xls name. The output has a block of test information, a column header row, then one row per
    ''' sample. More than 60000 samples is refused, so the user must narrow the cursor range
    ''' instead.
    ''' </summary>
    Private Function Save2Excel(ByVal pathsave As String) As Boolean
        Dim mm As Integer

        Dim mi As Long, ii As Integer
        Dim pdata() As Double
        Dim cuf() As Short = {}

        Dim tem As String, tem1 As String


        Dim testi As Long, iem As Long, itemstd As Long

        Dim inum As Long, inamei As String

        Dim strp As String
        Dim m_Csave As New Csave
        Dim tsi As Long, tlen As Long
        Dim tfs As Double

        Dim savestr As String '要写到Excel数据的信息
        Dim flag As Boolean
        Dim maxlen As Integer = 240000
        Dim infoname(9) As String


        Dim savefile As Boolean
        Dim saveinfo() As Integer
        Dim tdes() As String
        Dim ichinfo0 As Integer
        Dim i As Long
        Dim filename As String
        Dim ich_expand As String
        Dim M As Long

        Dim rdstr() As Byte
        Dim ch() As Byte
        Dim mstrR As String
        Dim rdt1 As Double
        Dim dataRead(,) As Double
        Dim testdate As Date

        infoname(0) = "实验名称："
        infoname(1) = "实验时间："
        infoname(2) = "实验地点："
        infoname(3) = "实验人员："
        infoname(4) = "实验设备："
        infoname(5) = "客户名称："
        infoname(6) = "客户地址："
        infoname(7) = "样品名称："
        infoname(8) = "样品编号："
        infoname(9) = "试验备注："
        filename = pathsave
        M = 0
        ich_expand = ".xls"
        ReDim rdstr(19)
        ReDim ch(7)
        ReDim saveinfo(-1)
        ReDim tdes(-1)
        Try
            ' ichinfo0, rdt1, dataRead, saveinfo and tdes are filled by LoadFile. dataRead is laid
            ' out channel by sample, the same way Save2in built it.
            mstrR = m_Csave.LoadFile(Application.StartupPath + "\" + "save.in", ichinfo0, rdt1, dataRead, saveinfo, tdes)
            ii = ichinfo0
            testdate = m_Csave.StartTime

            ' Sample period in seconds. At 100 Hz it is 0.01, so the time column reads 0, 0.01,
            ' 0.02 and so on.
            tfs = 1 / m_Csave.mySampleRate
            ich_expand = ".xls"


            ' 将数据保存到excel文件中
            itemstd = 60000       '数据超过60000不能保存，因为excle写入缓冲区一般不会超过60000
            iem = dataRead.GetLength(1)
            If iem > itemstd Then
                MsgBox("数据量太大，请用光标选择更小数据段！")
                Return False

            End If

            strp = "测试日期:" & vbTab & m_Csave.StartTime & vbCrLf
            strp += "采样率(Hz):" & vbTab & m_Csave.mySampleRate & vbCrLf

            ' Each loaded description string is paired with the label of the same index in
            ' infoname.
            For i = 0 To tdes.GetLength(0) - 1
                strp += infoname(i) & vbTab + tdes(i).Trim & vbCrLf
            Next

            tem = "序号" & vbTab & "时间" & vbTab

            ' Column headers take the form name:description(units), after the sequence and time
            ' columns.
            For i = 0 To m_Csave.Chinfo.GetLength(0) - 1
                tem = tem & m_Csave.Chinfo(i).chName.Trim + ":" + m_Csave.Chinfo(i).Des.Trim & "(" & m_Csave.Chinfo(i).units.Trim & ")" & vbTab
            Next
            strp = Mid(strp, 1, Len(strp) - 1)
            inamei = strp & vbCrLf & tem


            savestr = inamei
            ' Output mode replaces any existing file at the path. File number 3 + M is used, with
            ' M left at 0.
            FileOpen(3 + M, filename, OpenMode.Output)
            PrintLine(3 + M, savestr)

            tsi = 0
            inum = 0
            ' Row numbers start at 1, while the time is computed from the zero-based sample index.
            ' For example, row 3 at 100 Hz shows a time of 0.02.
            Do While tsi < dataRead.GetLength(1) And tsi < itemstd
                inum += 1       '序号
                tem1 = tsi * tfs
                tem = inum & vbTab & tem1

                For testi = 0 To dataRead.GetLength(0) - 1
                    ' Each channel uses its own number format from Csave, looked up by channel
                    ' index.
                    tem = tem & vbTab & dataRead(testi, tsi).ToString(m_Csave.GetFmtST(testi))
                Next

                PrintLine(3 + M, tem)

                tsi += 1
            Loop

            ' Closes file numbers 3 through 3 + M, which matches the single file opened while M is
            ' 0.
            For mm = 0 To M
                FileClose(3 + mm)
            Next mm

            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Shortcut for the Excel export, including its Save2in step.
    ''' </summary>
    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        MicrosoftExcelxlsToolStripMenuItem_Click(sender, e)
    End Sub
End Class
