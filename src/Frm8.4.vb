' Handles the menus and toolbar of Frm8: copying graphs to the clipboard, writing a result key to
' an ini file, exporting a cursor-selected stretch of five plotted channels, and drawing cubic
' fits over measured XY data. Most toolbar buttons forward to a menu handler so that each action
' lives in one place. Both exports pass through the fixed file StartupPath\save.in. The .in export
' copies that file to the chosen name after Save2in returns True, and the .xls export runs Save2in
' and then has Save2Excel read the same file back. ShowResult points the shared tormerel_graph0 at
' XYGraph1 and makes it visible, which decides where the copy menu entries and the axis commands
' act afterwards.
Partial Public Class Frm8
    Inherits System.Windows.Forms.Form

    Private Sub 黑色底ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 黑色底ToolStripMenuItem.Click
        ' While XYGraph1 is visible, the XY graph is copied. Otherwise the graph held by
        ' tormerel_graph0 is copied.
        If XYGraph1.Visible = False Then
            tormerel_graph0.CopyGraph(False, 0)
        Else
            Me.Copyxygraph(False)
        End If
    End Sub

    ''' <summary>
    ''' This is the white-background counterpart of the handler above: it passes True to whichever
    ''' copy path the visibility of XYGraph1 selects.
    ''' </summary>
    Private Sub 白色底ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 白色底ToolStripMenuItem.Click
        If XYGraph1.Visible = False Then
            tormerel_graph0.CopyGraph(True, 0)
        Else
            Me.Copyxygraph(True)
        End If
    End Sub

    Private Sub 读取当前车辆信息ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 读取当前车辆信息ToolStripMenuItem.Click
        FrmSet.ShowDialog()
    End Sub

    Private Sub 保存ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存ToolStripMenuItem.Click

        ' The file name begins with today's date as yyyy-MM-dd, so saves made on the same day
        ' share one file and each new day starts a new one.
        Dim path As String = System.Windows.Forms.Application.StartupPath + "\pinfen\" + Format(Now.Date, "yyyy-MM-dd") + "alltest.ini"
        Dim str As String = ""
        Try
            Dim MyFileTag As New System.IO.FileInfo(path)
            ' The file is seeded with the text Result only when it does not exist, so an existing
            ' file for the day keeps its contents before the key is written.
            If MyFileTag.Exists = False Then
                My.Computer.FileSystem.WriteAllText(path, "Result", False)
            End If
            Dim fencun As String
            ' Writes key T_R in section Lab2-ZJJY of the dated file.
            Rini.SetKey("Lab2-ZJJY", "T_R", fencun, path)
            MsgBox("存储成功！")
        Catch ex As Exception
            ' Any exception, for example from a missing pinfen folder when the file is created,
            ' ends up in this message box and nothing is retried.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.OkOnly + MsgBoxStyle.OkOnly, "存储失败")
        End Try

    End Sub

    ''' <summary>
    ''' Performs the same key write as the save handler above, but to a file the user picks; the
    ''' dialog opens in the pinfen folder.
    ''' </summary>
    Private Sub 另存为ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 另存为ToolStripMenuItem.Click
        SaveFileDialog1.Filter = "设置文件(*.ini)|*.ini"
        SaveFileDialog1.InitialDirectory = System.Windows.Forms.Application.StartupPath + "\pinfen"


        Dim saveResult1 = SaveFileDialog1.ShowDialog
        ' Only Cancel aborts; any other dialog result goes on with FileName.
        If saveResult1 = DialogResult.Cancel Then Exit Sub
        Dim path As String = SaveFileDialog1.FileName
        Dim str As String = ""
        Try

            Dim MyFileTag As New System.IO.FileInfo(path)
            If MyFileTag.Exists = False Then
                My.Computer.FileSystem.WriteAllText(path, "Result", False)
            End If
            Dim fencun As String
            Rini.SetKey("Lab2-ZJJY", "T_R", fencun, path)

            MsgBox("存储成功！")
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.OkOnly + MsgBoxStyle.OkOnly, "存储失败")
        End Try
    End Sub

    Private Sub 关于ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关于ToolStripMenuItem.Click
        FrmAbout.ShowDialog()
    End Sub

    Private Sub 帮助LToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 帮助LToolStripButton.Click
        FrmAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' The toolbar buttons from here on reuse menu handlers and pass along the original sender and
    ''' arguments. ToolStripSplitButton1 and ToolStripButton2 both end in XToolStripMenuItem2_Click.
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
    ''' Unlike the copy menu entries, this button always goes through tormerel_graph0 with False and
    ''' does not check whether XYGraph1 is visible.
    ''' </summary>
    Private Sub 复制CToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 复制CToolStripButton.Click
        tormerel_graph0.CopyGraph(False, 0)
    End Sub

    Private Sub 打开OToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打开OToolStripButton.Click
        所有数据ToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub INTESTs数据文件inToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles INTESTs数据文件inToolStripMenuItem.Click
        Dim saveResult1 As DialogResult
        Try
            ' Plot 1 must hold at least 10 X samples. If the graph or the plot is absent, the
            ' exception is handled like too little data.
            If dataAnalysis.fenxi_graph.Plots(1).GetXData.GetLength(0) < 10 Then
                MsgBox("请先导入数据！")
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox("请先导入数据！")
            Exit Sub
        End Try

        SaveFileDialog1.Filter = "数据文件(*.in)|*.in"
        ' The dialog opens in the process's current directory, not in the startup folder.
        SaveFileDialog1.InitialDirectory = System.IO.Directory.GetCurrentDirectory
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.Title = "请指定存储数据文件的路径及文件名称："
        SaveFileDialog1.DefaultExt = ".in"
        saveResult1 = SaveFileDialog1.ShowDialog
        ' Any result other than OK, including closing the dialog, stops the export.
        If saveResult1 <> DialogResult.OK Then Exit Sub

        Dim filename As String = SaveFileDialog1.FileName

        ' On success the freshly written save.in in the startup folder is copied to the name the
        ' user chose.
        If Save2in(filename) = True Then
            FileCopy(Application.StartupPath + "\save.in", filename)

            MsgBox("数据导出成功！")
        Else
            MsgBox("导出数据失败！")
        End If

    End Sub

    ''' <summary>
    ''' Builds the export from the cursor-selected stretch of the five channel plots (0 to 4) of
    ''' WaveformGraph1. Callers read StartupPath\save.in back after a True result. Any exception,
    ''' including one from fewer than five plots, gives False.
    ''' </summary>
    Private Function Save2in(ByVal pathsave As String) As Boolean

        Dim myCsave As New Csave

        ' Twenty empty header strings are passed unchanged to Csave.Init.
        Dim strnamein(0 To 19) As String

        Dim colorCAN As Integer

        colorCAN = 5
        Try
            ' The sample rate is the reciprocal of the time step, so a step of 0.01 s gives 100. A
            ' zero step gives Infinity under Double division rather than an exception.
            Dim myfreq = 1 / (dataAnalysis.fenxi_dt)
            Dim mych(colorCAN - 1) As ClassCH

            Dim i0 As Integer

            ' numch maps output column k to channel k (0 to 4), and mych holds the description,
            ' unit and name of each channel.
            Dim numch(colorCAN - 1) As Integer
            Dim smode As Integer = 1
            For i0 = 0 To colorCAN - 1
                numch(i0) = i0
                mych(i0) = New ClassCH
            Next

            With mych(0)
                .Des = "汽车前进速度 "
                .units = "km/h"
                .Name = "CH01"
            End With

            With mych(1)
                .Des = "转向盘转角 "
                .units = "°"
                .Name = "CH02"
            End With

            With mych(2)

                .Des = "转向盘力矩 "
                .units = "N.m"
                .Name = "CH03"
            End With

            With mych(3)

                .Des = "侧向加速度 "
                .units = "m/s^2"
                .Name = "CH04"
            End With

            With mych(4)

                .Des = "横摆角速度 "
                .units = "°/s"
                .Name = "CH05"
            End With


            myCsave.Init(myfreq, mych, numch, strnamein, smode)
            myCsave.SaveHead()
            ' Without exactly two cursors, the handler behind ToolStripButton5 runs first, and
            ' then cursors 0 and 1 are set to the first and last X index so that the whole record
            ' is exported. A cursor's Tag carries the sample index that is read below.
            If dataAnalysis.fenxi_graph.Cursors.Count <> 2 Then

                Call ToolStripMenuItem4_Click(ToolStripMenuItem4, New System.EventArgs)
                dataAnalysis.fenxi_graph.Cursors(0).XPosition = 0
                dataAnalysis.fenxi_graph.Cursors(0).Tag = 0
                dataAnalysis.fenxi_graph.Cursors(1).XPosition = dataAnalysis.fenxi_graph.Plots(0).GetXData.GetUpperBound(0)
                dataAnalysis.fenxi_graph.Cursors(1).Tag = dataAnalysis.fenxi_graph.Plots(0).GetXData.GetUpperBound(0)
            End If
            ' Plot 0 must have at least 10 Y samples before any range is taken.
            If dataAnalysis.fenxi_graph.Plots(0).GetYData.GetLength(0) < 10 Then
                MsgBox("请先导入足够的数据，并用光标选择有效数据！")
                Save2in = False
                Exit Function
            End If

            ' The indices come from the cursor Tags through Val, not from XPosition; a Tag that is
            ' not numeric yields 0.
            Dim n1 As Long = Val(dataAnalysis.fenxi_graph.Cursors(0).Tag)
            Dim n2 As Long = Val(dataAnalysis.fenxi_graph.Cursors(1).Tag)
            Dim t1 As Long
            Dim xdatnew() As Double = dataAnalysis.fenxi_graph.Plots(0).GetXData

            ' Orders the pair so that n1 <= n2; for example, tags 500 and 120 become n1=120 and
            ' n2=500.
            If n1 > n2 Then
                t1 = n1
                n1 = n2
                n2 = t1
            End If
            ' The span is tested before clamping. A range that clamping shrinks below 10 samples
            ' is caught again by the n0 test further down.
            If n2 - n1 < 10 Then
                MsgBox("选择的有效数据量太小，请重新设置！")
                Save2in = False
                Exit Function
            End If

            ' The indices are clamped to the plot's first and last sample.
            If n2 > xdatnew.GetUpperBound(0) Then
                n2 = xdatnew.GetUpperBound(0)
            End If
            If n1 < xdatnew.GetLowerBound(0) Then
                n1 = xdatnew.GetLowerBound(0)
            End If
            ' Only the bounds of the X copy were needed, so it is replaced by a one-element array.
            ReDim xdatnew(0)
            ' Both ends are inclusive: n1=120 and n2=500 give 381 samples.
            Dim n0 As Long = n2 - n1 + 1
            If n0 < 10 Then
                MsgBox("指定的数据段太小，请修改！")
                Save2in = False
                Exit Function
            End If
            ' datout has one row per channel and one column per selected sample.
            Dim datout(0 To colorCAN - 1, 0 To n0 - 1) As Double
            Dim k As Integer
            Dim xx As Double
            Dim yy As Double
            Dim k0 As Long
            For k0 = 0 To n0 - 1
                For k = 0 To colorCAN - 1
                    ' Every channel is read at the same absolute index k0+n1, which was derived
                    ' from plot 0's bounds; only the Y value is kept.
                    dataAnalysis.fenxi_graph.Plots(k).GetDataPoint((k0 + n1), xx, yy)
                    datout(k, k0) = yy
                Next
            Next

            ' The data is written after SaveHead has written the header for the same Csave
            ' instance.
            myCsave.SaveData(datout, 0)
            Save2in = True
        Catch ex As Exception
            Save2in = False
        End Try
    End Function

    ''' <summary>
    ''' Save2in runs first so that save.in holds the current selection, and Save2Excel then converts
    ''' that file. A failure in either step shows the same failure message.
    ''' </summary>
    Private Sub MicrosoftExcelxlsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MicrosoftExcelxlsToolStripMenuItem.Click
        Dim saveResult1 As DialogResult
        Dim myCsave As New Csave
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
        SaveFileDialog1.InitialDirectory = System.IO.Directory.GetCurrentDirectory
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.Title = "请指定存储文件名："
        SaveFileDialog1.DefaultExt = ".xls"
        saveResult1 = SaveFileDialog1.ShowDialog
        If saveResult1 <> DialogResult.OK Then Exit Sub

        Dim filename As String = SaveFileDialog1.FileName

        If Save2in(filename) = False Then
            MsgBox("导出数据失败！")
            Exit Sub
        End If
        If Save2Excel(filename) = False Then
            MsgBox("导出数据失败！")
        Else
            MsgBox("导出数据成功！")
        End If


    End Sub
    ''' <summary>
    ''' Reads save.in back and writes pathsave as tab-separated text under the .xls name. The output
    ''' is a header block, a row of column titles, and then one row per sample holding a 1-based row
    ''' number, the time and each channel value. Any exception returns False.
    ''' </summary>
    Private Function Save2Excel(ByVal pathsave As String) As Boolean
        Dim myCsave As New Csave
        Dim fileeach As Integer = 240000
        Dim filenumber As Long
        Dim strnamein(0 To 9) As String
        Dim pwd() As Short = {}
        Dim k0, n0, j As Long
        Dim n2 As Long
        Dim i As Long
        Dim mystr As String
        Dim mystr0 As String
        Dim mystr1 As String
        Dim path0 As String = pathsave
        Dim filename0 As String = ".xls"
        Dim filename1 As String
        Dim byte1(0 To 19) As Byte
        Dim samplemode As Integer
        Dim noch() As Integer = {}
        Dim sd0 As Double
        Dim samplerate As Double
        Dim teststartime As Date
        Dim ch() As String = {}
        Dim tstr0 As String
        Dim bstr0(0 To 7) As Byte
        Dim LastModified As Long = 0

        ' These labels pair by position with the ch strings that LoadFile returns.
        strnamein(0) = "实验名称："
        strnamein(1) = "实验时间："
        strnamein(2) = "实验地点："
        strnamein(3) = "实验人员："
        strnamein(4) = "实验设备："
        strnamein(5) = "客户名称："
        strnamein(6) = "客户地址："
        strnamein(7) = "样品名称："
        strnamein(8) = "样品编号："
        strnamein(9) = "试验备注："
        Dim Matrix2(,) As Double = Nothing
        Try
            ' LoadFile fills Matrix2, laid out as channel by sample, and the ch header strings
            ' that are used below.
            tstr0 = myCsave.LoadFile(Application.StartupPath + "\save.in", samplemode, sd0, Matrix2, noch, ch)
            Dim chnum As Integer = samplemode
            teststartime = myCsave.StartTime
            ' samplerate actually holds the sample period: a rate of 100 Hz gives 0.01 s per row.
            samplerate = 1 / myCsave.mySampleRate
            filename1 = ".xls"
            n0 = 60000
            n2 = Matrix2.GetLength(1)
            ' More than 60000 samples aborts before any output file is opened.
            If n2 > n0 Then
                MsgBox("数据量太大，请用光标选择更小数据段！")
                Save2Excel = False
                Exit Function
            End If

            mystr = "测试日期:" + vbTab + myCsave.StartTime + vbCrLf
            mystr = mystr + "采样率(Hz):" & vbTab & myCsave.mySampleRate & vbCrLf
            For i = 0 To ch.GetLength(0) - 1
                mystr = mystr + strnamein(i) + vbTab + ch(i).Trim + vbCrLf
            Next
            mystr0 = "序号" + vbTab + "时间" + vbTab
            For i = 0 To myCsave.Chinfo.GetLength(0) - 1

                mystr0 = mystr0 + myCsave.Chinfo(i).chName.Trim + ":" + myCsave.Chinfo(i).Des.Trim + "(" + myCsave.Chinfo(i).units.Trim + ")" + vbTab

            Next
            ' Mid drops the final character, the line feed of the last vbCrLf, before the title
            ' row is joined on with a new vbCrLf.
            mystr = Mid(mystr, 1, Len(mystr) - 1)
            tstr0 = mystr + vbCrLf + mystr0
            mystr1 = tstr0
            ' filenumber stays 0, so file number 3 is used. OpenMode.Output replaces any existing
            ' file at pathsave.
            FileOpen(3 + filenumber, path0, OpenMode.Output)
            PrintLine(3 + filenumber, tstr0)
            j = 0
            k0 = 0
            Do
                k0 = k0 + 1
                ' The time column is j times the period: row j=250 at 100 Hz gives 2.5.
                tstr0 = j * samplerate
                mystr1 = k0 & vbTab & tstr0
                For i = 0 To Matrix2.GetLength(0) - 1

                    ' Each channel value is formatted with the format string that GetFmtST returns
                    ' for that channel.
                    mystr1 = mystr1 + vbTab + Matrix2(i, j).ToString(myCsave.GetFmtST(i))


                Next
                PrintLine(3 + filenumber, mystr1)
                j = j + 1
            Loop While j < Matrix2.GetLength(1) And j < n0
            ' Closes file numbers 3 through 3+filenumber, which here is just 3.
            For i = 0 To filenumber
                FileClose(3 + i)
            Next i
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
    ''' <summary>
    ''' These handlers act on graph 0 of tormerel_graph0; the letter x or Y selects the axis to
    ''' autoscale or to prompt a range for.
    ''' </summary>
    Private Sub 网格开关ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 网格开关ToolStripMenuItem.Click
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

    Private Sub Led5_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles Led3.StateChanged

    End Sub

    Private Sub ToolsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolsToolStripMenuItem.Click

    End Sub
    Private Sub 横摆角速度与转向盘转角关系曲线ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 横摆角速度与转向盘转角关系曲线ToolStripMenuItem.Click
    End Sub

    Private Sub 侧向加速度与转向盘转角关系曲线ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 侧向加速度与转向盘转角关系曲线ToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Runs only when the LED for dataset Nzs is on. It plots measured row Yindex against row
    ''' Xindex of that dataset, overlays the two cubic fits from my5XS(Nzs, Nqx, 0) and my5XS(Nzs,
    ''' Nqx, 1), pastes a white-background image into RichTextBox1, and appends both fit equations
    ''' below it.
    ''' </summary>
    Private Sub ShowResult(ByVal Xindex As Integer, ByVal Yindex As Integer, ByVal Nzs As Integer, ByVal Nqx As Integer, ByVal Xname As String, ByVal Yname As String)


        Dim rowquery As Integer = 1
        Dim listx As New List(Of Double)
        Dim listy As New List(Of Double)
        Dim Mydata As dataAnalysis.NiHe, MydataX As dataAnalysis.NiHe
        Dim i As Integer
        Dim datout(-1, -1) As Double
        Dim k0 As Long
        Dim minx As Double
        Dim maxx As Double
        Dim x0, y0 As Double
        ' The LED is looked up by name in GroupBox1, so Nzs 1 to 4 selects Led1 to Led4.
        Dim myled As NationalInstruments.UI.WindowsForms.Led = Me.GroupBox1.Controls("Led" & Nzs)
        If myled.Value = True Then
            XYGraph1.Visible = True
            ' tormerel_graph0 now wraps XYGraph1, so the later axis and copy commands act on this
            ' graph. The visible flag makes the copy menu entries take the Copyxygraph path.
            tormerel_graph0 = New TORMEREL_Graph_Menu(XYGraph1)
            XYGraph1.ClearData()
            rowquery = Nzs
            dataAnalysis.GetData(rowquery, datout)
            ' CopyRow takes whole rows, so datout holds one quantity per row, and Xindex and
            ' Yindex are row numbers.
            Dim xdat() As Double = NationalInstruments.Analysis.Math.ArrayOperation.CopyRow(datout, Xindex)
            Dim ydat() As Double = NationalInstruments.Analysis.Math.ArrayOperation.CopyRow(datout, Yindex)
            XYGraph1.Plots(0).PlotXY(xdat, ydat)

            maxx = NationalInstruments.Analysis.Math.ArrayOperation.GetMax(xdat)
            minx = NationalInstruments.Analysis.Math.ArrayOperation.GetMin(xdat)
            ' k0 counts the 0.1 steps across the X range, and the conversion to Long rounds. For
            ' example, minx -30 and maxx 45 give 750 points from -30 up to 44.9.
            k0 = (maxx - minx) / 0.1

            listx.Clear()
            listy.Clear()
            MydataX = dataAnalysis.my5XS(Nzs, Nqx, 0)
            For i = 0 To k0 - 1
                x0 = i * 0.1 + minx
                ' Evaluates a0+a1*x+a2*x^2+a3*x^3 with the first fit, which goes to plot 1; the
                ' loop below uses the second fit and goes to plot 2, so XYGraph1 needs at least
                ' three plots.
                y0 = MydataX.a0 + MydataX.a1 * x0 + MydataX.a2 * (x0 ^ 2) + MydataX.a3 * (x0 ^ 3)
                listx.Add(x0)
                listy.Add(y0)
            Next
            XYGraph1.Plots(1).PlotXY(listx.ToArray, listy.ToArray)
            listx.Clear()
            listy.Clear()
            Mydata = dataAnalysis.my5XS(Nzs, Nqx, 1)
            For i = 0 To k0 - 1
                x0 = i * 0.1 + minx
                y0 = Mydata.a0 + Mydata.a1 * x0 + Mydata.a2 * (x0 ^ 2) + Mydata.a3 * (x0 ^ 3)
                listx.Add(x0)
                listy.Add(y0)
            Next
            XYGraph1.Plots(2).PlotXY(listx.ToArray, listy.ToArray)
            XYGraph1.XAxes(0).Caption = Xname
            XYGraph1.YAxes(0).Caption = Yname
            XYGraph1.Caption = Yname + "与" + Xname + "关系曲线"
            ' Puts the white-background image on the clipboard, replacing whatever it held, so
            ' that Paste inserts it at the caret in RichTextBox1.
            Me.CopyGraph(True, 0)
            RichTextBox1.Paste()
            RichTextBox1.AppendText(vbCrLf)
            ' Coefficients are printed with at most five decimals, so 0.1234567 appears as
            ' 0.12346.
            RichTextBox1.AppendText("Y上=" + MydataX.a0.ToString("0.#####") + "+(" + MydataX.a1.ToString("0.#####") + ")*x+(" + MydataX.a2.ToString("0.#####") + ")*x^2+(" + MydataX.a3.ToString("0.#####") + ")*x^3 ")

            RichTextBox1.AppendText(vbCrLf)
            RichTextBox1.AppendText("Y下=" + Mydata.a0.ToString("0.#####") + "+(" + Mydata.a1.ToString("0.#####") + ")*x+(" + Mydata.a2.ToString("0.#####") + ")*x^2+(" + Mydata.a3.ToString("0.#####") + ")*x^3 ")


        Else
            MsgBox("本次实验数据没有识别完全！")
        End If

    End Sub

    ''' <summary>
    ''' With White, the plot area turns white and a single plot's line turns black, the graph
    ''' shrinks to 80% for the image, and the size is then restored. The plot area goes back to
    ''' Black, not to its earlier colour. Ngraph does not affect the result.
    ''' </summary>
    Public Sub CopyGraph(Optional ByVal White As Boolean = True, Optional ByVal Ngraph As Integer = 0)
        Dim mycolor As Color
        If White Then
            XYGraph1.PlotAreaColor = Color.White
            If XYGraph1.Plots.Count = 1 Then
                mycolor = XYGraph1.Plots(0).LineColor
                XYGraph1.Plots(0).LineColor = Color.Black
            End If
            Dim ydpi = XYGraph1.Size
            Dim ydpi0 As Size = ydpi
            ' A 500 by 300 graph is captured at 400 by 240; assigning to the Integer Width and
            ' Height rounds the products.
            ydpi.Width = ydpi.Width * 0.8
            ydpi.Height = ydpi.Height * 0.8


            XYGraph1.Size = ydpi
            Clipboard.Clear()

            Clipboard.SetImage(XYGraph1.ToImage())

            XYGraph1.Size = ydpi0
            XYGraph1.PlotAreaColor = Color.Black
            ' mycolor is captured and restored under the same one-plot condition, so the restore
            ' only happens when the colour was saved.
            If XYGraph1.Plots.Count = 1 Then
                XYGraph1.Plots(0).LineColor = mycolor
            End If
        Else
            ' Without White, the graph is captured at its current size and colours.
            Clipboard.Clear()

            Clipboard.SetImage(XYGraph1.ToImage())
        End If
    End Sub

    ''' <summary>
    ''' Plots row 2 against row 1 of dataset 1 and uses fit set 0; the three handlers below change
    ''' only the dataset number.
    ''' </summary>
    Private Sub 第一周ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 第一周ToolStripMenuItem.Click
        ShowResult(1, 2, 1, 0, "转角(°)", "力矩(N.m)")
    End Sub

    Private Sub 第二周ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 第二周ToolStripMenuItem.Click
        ShowResult(1, 2, 2, 0, "转角(°)", "力矩(N.m)")
    End Sub

    Private Sub 第三周ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 第三周ToolStripMenuItem.Click
        ShowResult(1, 2, 3, 0, "转角(°)", "力矩(N.m)")
    End Sub

    Private Sub 第四周ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 第四周ToolStripMenuItem.Click
        ShowResult(1, 2, 4, 0, "转角(°)", "力矩(N.m)")
    End Sub

    ''' <summary>
    ''' These handlers plot row 4 instead of row 2 and use fit set 1, for datasets 1 and 2.
    ''' </summary>
    Private Sub 第一周ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 第一周ToolStripMenuItem1.Click
        ShowResult(1, 4, 1, 1, "转角(°)", "横摆角速度(°/s)")
    End Sub

    Private Sub 第二周ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 第二周ToolStripMenuItem1.Click
        ShowResult(1, 4, 2, 1, "转角(°)", "横摆角速度(°/s)")
    End Sub


End Class
