' Handles the export and plotting commands of a data-analysis form that works with the plots on
' dataAnalysis.fenxi_graph and a local XYGraph1. Save2in fills a Csave with five fixed channel
' descriptions and the samples between two graph cursors. The .in handler then copies save.in from
' the startup folder to the chosen path. The Excel handler runs Save2in first, and Save2Excel
' reads save.in back and writes it as tab-separated text. ShowResult plots one test's X/Y rows
' with two fitted cubic curves, copies the graph to the clipboard and pastes it, with the
' equations, into RichTextBox1.
Option Compare Text

Imports NationalInstruments.Analysis.Math

Partial Public Class Frm16
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toolbar buttons call the matching menu handlers, so both entry points share one code path.
    ''' </summary>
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
        ' The target graph depends on tormerel_graph0, which ShowResult rebinds to XYGraph1
        ' whenever it plots.
        tormerel_graph0.CopyGraph(False, 0)
    End Sub
    Private Sub 打开OToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打开OToolStripButton.Click
        所有数据ToolStripMenuItem_Click(sender, e)
    End Sub
    ''' <summary>
    ''' The .in export first checks that data is loaded and asks for a path. It then rebuilds
    ''' save.in through Save2in and copies that file to the chosen name.
    ''' </summary>
    Private Sub INTESTs数据文件inToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles INTESTs数据文件inToolStripMenuItem.Click
        Dim strName As String
        Dim a As System.Windows.Forms.DialogResult

        Try
            ' The Try turns a missing plot or missing data into the same "import data first"
            ' message as a plot with fewer than 10 points.
            If dataAnalysis.fenxi_graph.Plots(1).GetXData().GetLength(0) < 10 Then
                MsgBox("请先导入数据！")
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("请先导入数据！")
            Exit Sub
        End Try

        SaveFileDialog1.Filter = "数据文件(*.in)|*.in"
        SaveFileDialog1.InitialDirectory = System.IO.Directory.GetCurrentDirectory  '设置打开目录
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.Title = "请指定存储数据文件的路径及文件名称："
        SaveFileDialog1.DefaultExt = ".in"

        a = SaveFileDialog1.ShowDialog

        ' Cancel or closing the dialog leaves without writing anything.
        If Not a = Windows.Forms.DialogResult.OK Then Exit Sub

        strName = SaveFileDialog1.FileName

        '保存到In文件
        If (Save2in(strName)) Then
            ' The chosen file gets its content by copying save.in from the startup folder, the
            ' same file Save2Excel reads back.
            FileCopy(Application.StartupPath & "\" & "save.in", strName)

            MsgBox("数据导出成功！")
        Else
            MsgBox("导出数据失败！")
        End If

    End Sub
    ''' <summary>
    ''' Writes the header for five fixed channels and the cursor-selected samples of fenxi_graph's
    ''' plots through Csave. It returns False on too little data or on any exception, and shows a
    ''' message in the small-data cases.
    ''' </summary>
    Private Function Save2in(ByVal pathsave As String) As Boolean
        Dim blnResult As Boolean
        Dim myin As New Csave
        ' Twenty empty channel comments, passed to Init unchanged.
        Dim myChCmt(19) As String
        Dim Ng As Integer = 5 ' the five channel plots (0 to 4)
        Dim sampleRate As Double
        Dim myChInfo() As ClassCH
        Dim xindex() As Integer
        Dim myXsize As Integer = 1
        Dim lngCH, i, jj1 As Long
        Dim jj2 As Integer
        Dim sngData As Double
        Dim myData(,) As Double
        Dim xData As Double

        Try
            ' The rate is the reciprocal of the analysis time step: fenxi_dt = 0.001 s gives 1000
            ' Hz.
            sampleRate = 1 / dataAnalysis.fenxi_dt
            ReDim myChInfo(Ng - 1)
            ReDim xindex(Ng - 1)
            ' xindex is the identity map 0..4. Each ClassCH is created here before the With blocks
            ' fill it, and the entry order matches the plot index jj2 used when reading data.
            For i = 0 To Ng - 1
                xindex(i) = i
                myChInfo(i) = New ClassCH
            Next
            With myChInfo(0) '实际应用不可以这样定义，建议使用xml文件读取
                .Des = "汽车前进速度 "
                .Units = "km/h"
                .Name = "CH01"
            End With
            With myChInfo(1)
                .Des = "转向盘转角 "
                .Units = "°"
                .Name = "CH02"
            End With
            With myChInfo(2)
                .Des = "转向盘力矩 "
                .Units = "N.m"
                .Name = "CH03"
            End With
            With myChInfo(3)
                .Des = "侧向加速度 "
                .Units = "m/s^2"
                .Name = "CH04"
            End With
            With myChInfo(4)
                .Des = "横摆角速度 "
                .Units = "°/s"
                .Name = "CH05"
            End With

            ' Init has to come before SaveHead. Both run before the cursor checks, so the header
            ' is written even when the method later returns False.
            myin.Init(sampleRate, myChInfo, xindex, myChCmt, myXsize)
            myin.SaveHead()

            ' Without exactly two cursors, ToolStripMenuItem4_Click is invoked, and cursors 0 and
            ' 1 are set to the first and last index of plot 0, selecting the whole record. Tag
            ' holds the sample index that the rest of the method reads.
            If dataAnalysis.fenxi_graph.Cursors.Count <> 2 Then
                ToolStripMenuItem4_Click(ToolStripMenuItem4, New System.EventArgs)
                dataAnalysis.fenxi_graph.Cursors(0).XPosition = 0
                dataAnalysis.fenxi_graph.Cursors(0).Tag = 0
                dataAnalysis.fenxi_graph.Cursors(1).XPosition = dataAnalysis.fenxi_graph.Plots(0).GetXData().GetUpperBound(0)
                dataAnalysis.fenxi_graph.Cursors(1).Tag = dataAnalysis.fenxi_graph.Plots(0).GetXData().GetUpperBound(0)
            End If
            If dataAnalysis.fenxi_graph.Plots(0).GetYData().GetLength(0) < 10 Then
                MsgBox("请先导入足够的数据，并用光标选择有效数据！")
                Return False
            End If
            ' Val converts the Tag object to a number; non-numeric text becomes 0.
            Dim istart As Long = Val(dataAnalysis.fenxi_graph.Cursors(0).Tag)
            Dim iend As Long = Val(dataAnalysis.fenxi_graph.Cursors(1).Tag)
            Dim orixdata() As Double = dataAnalysis.fenxi_graph.Plots(0).GetXData()

            ' Cursors may be placed in either order, and lngCH is only the swap temporary. Tags
            ' 100 and 20 become istart 20 and iend 100.
            If istart > iend Then
                lngCH = istart
                istart = iend
                iend = lngCH
            End If
            ' This gap test runs before the clamp to the array bounds, so a range that passes here
            ' can still fall below ten after clamping; the size check after the clamp catches
            ' that.
            If (iend - istart) < 10 Then
                MsgBox("选择的有效数据量太小，请重新设置！")
                Return False
            End If

            If iend > orixdata.GetUpperBound(0) Then iend = orixdata.GetUpperBound(0)
            If istart < orixdata.GetLowerBound(0) Then istart = orixdata.GetLowerBound(0)

            ' Only the bounds of the X array were needed, so the copy is shrunk to one element
            ' here.
            ReDim orixdata(0)
            ' The count is inclusive: indices 20 to 100 give 81 samples.
            Dim totaldatasize As Long = iend - istart + 1
            If totaldatasize < 10 Then
                MsgBox("指定的数据段太小，请修改！")
                Return False
            End If
            ' Rows are channels and columns are samples, which is the layout handed to SaveData.
            ReDim myData(Ng - 1, totaldatasize - 1 - 0)
            For jj1 = 0 To totaldatasize - 1
                For jj2 = 0 To Ng - 1
                    ' Each point is read by absolute index istart+jj1 from each of the five plots,
                    ' and the X value is discarded. A plot with fewer than iend+1 points throws,
                    ' and the Catch makes the result False.
                    dataAnalysis.fenxi_graph.Plots(jj2).GetDataPoint(jj1 + istart, xData, sngData)
                    myData(jj2, jj1) = sngData
                Next jj2
            Next

            myin.SaveData(myData, 0)
            blnResult = True
        Catch ex As Exception
            blnResult = False
        End Try
        Return blnResult
    End Function
    ''' <summary>
    ''' Runs the same data check and dialog as the .in export. Save2in then rebuilds save.in from
    ''' the current cursor selection before Save2Excel converts it; in the other order, Save2Excel
    ''' would read whatever save.in held before.
    ''' </summary>
    Private Sub MicrosoftExcelxlsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MicrosoftExcelxlsToolStripMenuItem.Click
        Dim saveddata As New Csave

        Dim strName As String
        Dim a As System.Windows.Forms.DialogResult

        Try
            If dataAnalysis.fenxi_graph.Plots(1).GetXData().GetLength(0) < 10 Then
                MsgBox("请先导入数据！")
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("请先导入数据！")
            Exit Sub
        End Try

        SaveFileDialog1.Filter = "数据文件(*.xls)|*.xls"
        SaveFileDialog1.InitialDirectory = System.IO.Directory.GetCurrentDirectory  '设置打开目录
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.Title = "请指定存储文件名："
        SaveFileDialog1.DefaultExt = ".xls"

        a = SaveFileDialog1.ShowDialog

        If a <> Windows.Forms.DialogResult.OK Then Exit Sub

        strName = SaveFileDialog1.FileName

        If Not Save2in(strName) Then
            MsgBox("导出数据失败！") '需要千万小心，否则会导致软件运行速度大幅度变慢
            Exit Sub
        End If
        If Not Save2Excel(strName) Then
            MsgBox("导出数据失败！") '需要千万小心，否则会导致软件运行速度大幅度变慢
        Else
            MsgBox("导出数据成功！")
        End If
    End Sub
    ''' <summary>
    ''' Reads save.in back with Csave.LoadFile and writes pathsave as tab-separated text. The output
    ''' is a header block, a column title row, then one row per sample with a 1-based serial number,
    ''' the time and each channel value.
    ''' </summary>
    Private Function Save2Excel(ByVal pathsave As String) As Boolean
        ' These labels are paired by position with the titles that LoadFile returns in achtitle.
        ' More than ten titles would index past this array, throw, and make the method return
        ' False.
        Dim message() As String = New String() {"实验名称：",
                                                   "实验时间：",
                                                   "实验地点：",
                                                   "实验人员：",
                                                   "实验设备：",
                                                   "客户名称：",
                                                   "客户地址：",
                                                   "样品名称：",
                                                   "样品编号：",
                                                   "试验备注："}
        Dim outstr, outstr2 As String
        Dim orgtype() As Short = New Short() {}
        Dim a As Long

        '...............保存数据.................................................
        Dim savedata As String
        Dim f As String

        Dim i As Long
        Dim time As String
        Dim saveddata As New Csave
        Dim ch As Integer
        Dim pointcut As Long
        Dim numberofpoints As Integer

        Dim code_date As Date

        Dim alldata As Double(,)
        Dim orgtp() As Integer = {}
        Dim achtitle() As String = {}

        Dim estr As String
        Dim blnResult As Boolean
        Dim sampleRate As Double
        Dim sampleTime As Double
        Dim strHead As String

        Dim maxlines As Integer = 240000  'for xls, the max lines is 65536

        Dim n_showpoints As Long
        Dim lngFileNo As Long = 0
        f = ".xls"
        Dim startTimeSave(19) As Byte

        Dim bsavefile(7) As Byte

        Try
            estr = saveddata.LoadFile(Application.StartupPath & "\" & "save.in", ch, sampleRate, alldata, orgtp, achtitle)
            numberofpoints = ch
            code_date = saveddata.StartTime
            ' The time step comes from the rate stored in the loaded file, so row times match the
            ' data being written.
            sampleTime = 1 / saveddata.mySampleRate
            f = ".xls"

            n_showpoints = 60000
            Dim numbers_savetotal As Long = alldata.GetLength(1)
            ' Files over 60000 samples are refused outright, so the n_showpoints bound in the
            ' write loop never shortens a file.
            If numbers_savetotal > n_showpoints Then
                MsgBox("数据量太大，请用光标选择更小数据段！")
                Return False
            End If
            '+++++++++++++++保存头文件++++++++++++++++++++
            outstr = "测试日期:" & vbTab & CStr(saveddata.StartTime) & vbCrLf
            outstr = outstr & "采样率(Hz):" & vbTab & CStr(saveddata.mySampleRate) & vbCrLf

            For a = 0 To (achtitle.GetLength(0) - 1)
                outstr = outstr & (message(a)) & vbTab

                outstr = outstr & achtitle(a).Trim & vbCrLf
            Next
            outstr2 = "序号" & vbTab & "时间" & vbTab
            ' Each channel's column title is name:description(units), in Chinfo order.
            For a = 0 To (saveddata.Chinfo.GetLength(0) - 1)
                outstr2 = outstr2 & saveddata.Chinfo(a).chName.Trim & ":" & saveddata.Chinfo(a).Des.Trim & "(" & saveddata.Chinfo(a).units.Trim & ")" & vbTab
            Next
            ' Mid drops the last character of the header block before the column row is joined
            ' after a new vbCrLf.
            outstr = Mid(outstr, 1, Len(outstr) - 1)
            strHead = outstr & vbCrLf & outstr2

            savedata = strHead
            '构建新的excel文件

            FileOpen(3 + lngFileNo, pathsave, OpenMode.Output)
            PrintLine(3 + lngFileNo, savedata)      ' 确定文件头
            pointcut = 0
            i = 0
            While (pointcut < alldata.GetLength(1) And pointcut < n_showpoints)
                i = i + 1
                ' Time is pointcut times the sample period, so at 1000 Hz the sixth row (pointcut
                ' 5) shows 0.005. The Double is converted to text on assignment to the String.
                time = pointcut * sampleTime
                savedata = i & vbTab & time


                For ch = 0 To alldata.GetLength(0) - 1
                    ' Each value is formatted with the format string its channel gets from
                    ' GetFmtST.
                    savedata = savedata & vbTab & alldata(ch, pointcut).ToString(saveddata.GetFmtST(ch))
                Next

                PrintLine(3 + lngFileNo, savedata)   '保存为Excel文件
                pointcut = pointcut + 1

            End While
            For i = 0 To lngFileNo
                FileClose(3 + i)
            Next

            blnResult = True
        Catch ex As Exception
            blnResult = False
        End Try
        Return blnResult
    End Function
    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        MicrosoftExcelxlsToolStripMenuItem_Click(sender, e)
    End Sub
    Private Sub 保存SToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存SToolStripButton.Click
        INTESTs数据文件inToolStripMenuItem_Click(sender, e)
    End Sub
    Private Sub 网格开关ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 网格开关ToolStripMenuItem.Click
        ' The grid, clear and range commands act on tormerel_graph0 with an axis name ("x" or "Y")
        ' and index 0. After any ShowResult they apply to XYGraph1.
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

    Private Sub Led5_StateChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles Led3.StateChanged

    End Sub

    Private Sub ToolsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolsToolStripMenuItem.Click

    End Sub


    Private Sub 横摆角速度与转向盘转角关系曲线ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 横摆角速度与转向盘转角关系曲线ToolStripMenuItem.Click

    End Sub

    Private Sub 侧向加速度与转向盘转角关系曲线ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 侧向加速度与转向盘转角关系曲线ToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Xindex and Yindex are rows of the data that dataAnalysis.GetData returns for test Nzs. Nqx
    ''' is passed to my5XS to select the fit, and Xname and Yname become the captions.
    ''' </summary>
    Private Sub ShowResult(ByVal Xindex As Integer, ByVal Yindex As Integer, ByVal Nzs As Integer, ByVal Nqx As Integer, ByVal Xname As String, ByVal Yname As String)
        Dim mydouble(,) As Double = New Double(-1, -1) {}
        Dim nihe, nihe1 As dataAnalysis.NiHe
        Dim N As Integer = 1
        Dim myled As NationalInstruments.UI.WindowsForms.Led
        Dim jj As Long
        Dim i As Integer
        Dim mydouble0, mydouble1, mydouble2 As Double
        Dim listx As New List(Of Double)
        Dim listy As New List(Of Double)
        Dim myx() As Double
        Dim myy() As Double

        ' Plotting happens only when the LED named "Led" plus the test number is on; otherwise a
        ' message reports that the test was not fully recognised.
        myled = CType(GroupBox1.Controls("Led" & Nzs), NationalInstruments.UI.WindowsForms.Led)
        If myled.Value = True Then
            XYGraph1.Visible = True
            ' A new TORMEREL_Graph_Menu on XYGraph1 replaces the previous wrapper, redirecting the
            ' toolbar and menu graph commands here.
            tormerel_graph0 = New TORMEREL_Graph_Menu(XYGraph1)

            XYGraph1.PlotAreaColor = System.Drawing.Color.White
            XYGraph1.ClearData()
            N = Nzs
            dataAnalysis.GetData(N, mydouble)
            ' The chosen rows become X and Y, and plot 0 shows them as measured points.
            myx = ArrayOperation.CopyRow(mydouble, Xindex)
            myy = ArrayOperation.CopyRow(mydouble, Yindex)
            XYGraph1.Plots(0).PlotXY(myx, myy)

            mydouble0 = ArrayOperation.GetMax(myx)
            mydouble1 = ArrayOperation.GetMin(myx)
            ' Number of curve points at a 0.1 step over half the X range. With X from -40 to 60:
            ' (100 × 0.5) / 0.1 = 500, rounded when stored in the Long.
            jj = ((mydouble0 - mydouble1) * 0.5) / 0.1
            listx.Clear()
            listy.Clear()
            '画上
            nihe = dataAnalysis.my5XS(Nzs, Nqx, 0)
            ' x starts at half the minimum and steps by 0.1, so the curve spans min/2 to just
            ' under max/2 (-20 to 29.9 in the example). When all X values are equal, jj is 0 and
            ' the loop does not run.
            For i = 0 To jj - 1
                mydouble0 = (i * 0.1 + mydouble1 * 0.5)
                ' The cubic a0 + a1·x + a2·x² + a3·x³ uses coefficients from my5XS with last
                ' argument 0 for the upper curve in plot 1; argument 1 gives the lower curve in
                ' plot 2.
                mydouble2 = nihe.a0 + nihe.a1 * mydouble0 + nihe.a2 * mydouble0 ^ 2 + nihe.a3 * mydouble0 ^ 3
                listx.Add(mydouble0)
                listy.Add(mydouble2)
            Next
            XYGraph1.Plots(1).PlotXY(listx.ToArray, listy.ToArray)

            '画下
            listx.Clear()
            listy.Clear()
            nihe1 = dataAnalysis.my5XS(Nzs, Nqx, 1)
            For i = 0 To jj - 1
                mydouble0 = (i * 0.1 + mydouble1 * 0.5)
                mydouble2 = nihe1.a0 + nihe1.a1 * mydouble0 + nihe1.a2 * mydouble0 ^ 2 + nihe1.a3 * mydouble0 ^ 3
                listx.Add(mydouble0)
                listy.Add(mydouble2)
            Next
            XYGraph1.Plots(2).PlotXY(listx.ToArray, listy.ToArray)

            XYGraph1.XAxes(0).Caption = Xname
            XYGraph1.YAxes(0).Caption = Yname
            XYGraph1.Caption = Yname & "与" & Xname & "关系曲线"

            ' Calling CopyGraph with its defaults replaces the clipboard with a shrunken image of
            ' XYGraph1, and Paste puts it into RichTextBox1 ahead of the equations. Plots(2) was
            ' used above, so XYGraph1 has more than one plot and CopyGraph's single-plot
            ' recolouring does not occur here.
            CopyGraph()
            RichTextBox1.Paste()
            RichTextBox1.AppendText(vbCrLf)
            ' "0.#####" prints up to five decimals and drops trailing zeros, so 1.230000 appears
            ' as 1.23.
            RichTextBox1.AppendText("Y上=" & nihe.a0.ToString("0.#####") & "+(" & nihe.a1.ToString("0.#####") & ")*x+(" & nihe.a2.ToString("0.#####") & ")*x^2+(" & nihe.a3.ToString("0.#####") & ")*x^3 ")
            RichTextBox1.AppendText(vbCrLf)
            RichTextBox1.AppendText("Y下=" & nihe1.a0.ToString("0.#####") & "+(" & nihe1.a1.ToString("0.#####") & ")*x+(" & nihe1.a2.ToString("0.#####") & ")*x^2+(" & nihe1.a3.ToString("0.#####") & ")*x^3 ")

        Else
            MsgBox("本次实验数据没有识别完全！")
        End If
    End Sub
    ''' <summary>
    ''' Puts an image of XYGraph1 on the clipboard. With White, a lone plot is drawn black and the
    ''' graph is shrunk to 80% for the capture; both are restored afterwards.
    ''' </summary>
    Public Sub CopyGraph(Optional ByVal White As Boolean = True, Optional ByVal Ngraph As Integer = 0)
        Dim mybase1 As NationalInstruments.UI.WindowsForms.XYGraph
        Dim myzise As Size
        Dim saveColor As Drawing.Color

        If White = True Then
            '设置展开转换
            If XYGraph1.Plots.Count = 1 Then
                saveColor = XYGraph1.Plots(0).LineColor
                XYGraph1.Plots(0).LineColor = System.Drawing.Color.Black
            End If

            ' A 500x300 graph is captured at 400x240. Size fields are Integer, so each 0.8 product
            ' is rounded on assignment.
            myzise = XYGraph1.Size
            Dim saveSize As Size = myzise
            myzise.Width = myzise.Width * 0.8
            myzise.Height = myzise.Height * 0.8
            ' mybase1 is the same control, so resizing it resizes XYGraph1 itself; saveSize brings
            ' it back right after ToImage.
            mybase1 = XYGraph1
            mybase1.Size = myzise
            System.Windows.Forms.Clipboard.Clear()
            System.Windows.Forms.Clipboard.SetImage(XYGraph1.ToImage())
            mybase1.Size = saveSize
            ' The same single-plot test guards the restore, so saveColor is only used when it was
            ' captured above.
            If (XYGraph1.Plots.Count = 1) Then XYGraph1.Plots(0).LineColor = saveColor
        Else
            System.Windows.Forms.Clipboard.Clear()
            System.Windows.Forms.Clipboard.SetImage(XYGraph1.ToImage())
        End If
    End Sub

    ''' <summary>
    ''' Each handler below passes X row, Y row, test number 1 to 4 and a fit id. The fit ids are 0
    ''' for angle/torque, 1 for angle/yaw rate, 2 for torque/yaw rate, 3 for angle/lateral
    ''' acceleration and 4 for lateral acceleration/torque, matching the captions passed.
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

    Private Sub 第四周ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowResult(1, 2, 2, 0, "转角(°)", "力矩(N.m)")
    End Sub
    ''' <summary>
    ''' The steering-angle row 1 against the yaw-rate row 4 uses fit id 1.
    ''' </summary>
    Private Sub 第一周ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 第一周ToolStripMenuItem1.Click
        ShowResult(1, 4, 1, 1, "转角(°)", "横摆角速度(°/s)")
    End Sub

    Private Sub 第二周ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 第二周ToolStripMenuItem1.Click
        ShowResult(1, 4, 2, 1, "转角(°)", "横摆角速度(°/s)")
    End Sub

    Private Sub 第三周ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 第三周ToolStripMenuItem1.Click
        ShowResult(1, 4, 3, 1, "转角(°)", "横摆角速度(°/s)")
    End Sub

    Private Sub 第四周ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowResult(1, 4, 4, 1, "转角(°)", "横摆角速度(°/s)")
    End Sub

    ''' <summary>
    ''' The torque row 2 against the yaw-rate row 4 uses fit id 2.
    ''' </summary>
    Private Sub 第一周ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 第一周ToolStripMenuItem2.Click
        ShowResult(2, 4, 1, 2, "力矩(N.m)", "横摆角速度(°/s)")
    End Sub

    Private Sub 第二周ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 第二周ToolStripMenuItem2.Click
        ShowResult(2, 4, 2, 2, "力矩(N.m)", "横摆角速度(°/s)")
    End Sub

    Private Sub 第三周ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 第三周ToolStripMenuItem2.Click
        ShowResult(2, 4, 3, 2, "力矩(N.m)", "横摆角速度(°/s)")
    End Sub

    Private Sub 第四周ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowResult(2, 4, 4, 2, "力矩(N.m)", "横摆角速度(°/s)")
    End Sub

    ''' <summary>
    ''' The steering-angle row 1 against the lateral-acceleration row 3 uses fit id 3.
    ''' </summary>
    Private Sub 第一周ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 第一周ToolStripMenuItem3.Click
        ShowResult(1, 3, 1, 3, "转角(°)", "侧向加速度速度(m/s^2)")
    End Sub

    Private Sub 第二周ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 第二周ToolStripMenuItem3.Click
        ShowResult(1, 3, 2, 3, "转角(°)", "侧向加速度速度(m/s^2)")
    End Sub

    Private Sub 第三周ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 第三周ToolStripMenuItem3.Click
        ShowResult(1, 3, 3, 3, "转角(°)", "侧向加速度速度(m/s^2)")
    End Sub

    Private Sub 第四周ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowResult(1, 3, 4, 3, "转角(°)", "侧向加速度速度(m/s^2)")
    End Sub


    ''' <summary>
    ''' Lateral acceleration (row 3) is on X and torque (row 2) on Y, using fit id 4.
    ''' </summary>
    Private Sub 第一周ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 第一周ToolStripMenuItem4.Click
        ShowResult(3, 2, 1, 4, "侧向加速度速度(m/s^2)", "力矩(N.m)")
    End Sub

    Private Sub 第二周ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 第二周ToolStripMenuItem4.Click
        ShowResult(3, 2, 2, 4, "侧向加速度速度(m/s^2)", "力矩(N.m)")
    End Sub

    Private Sub 第三周ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 第三周ToolStripMenuItem4.Click
        ShowResult(3, 2, 3, 4, "侧向加速度速度(m/s^2)", "力矩(N.m)")
    End Sub

    Private Sub 第四周ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowResult(3, 2, 4, 4, "侧向加速度速度(m/s^2)", "力矩(N.m)")
    End Sub
End Class
