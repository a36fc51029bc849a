' Exports and saves test results from the form's text-box grid. Button16_Click requires all ten
' indicator lamps to be on, then fills bookmarks in a Word template with the grid values and the
' current time. It pastes in four charts, each redrawn by its menu handler just before copying,
' and saves the result as report1.doc. 另存为 averages ten R and ten Q boxes and appends both
' averages to an ini file. Other handlers plot the dataAnalysis arrays on WaveformGraph1 and open
' FrmFilter on that graph. With Option Compare Text, string comparisons in this file ignore case.
Option Compare Text

Imports System.IO
Imports tormerel_lic14


Partial Public Class Frm1
    Inherits System.Windows.Forms.Form


    Private Sub Button16_Click(sender As System.Object, e As System.EventArgs) Handles Button16.Click
        Try
            ' Or evaluates every lamp, and LampSCC is True if any one of the ten is off, so the
            ' report needs all ten on.
            Dim LampSCC As Boolean = Not Led1.Value Or Not Led2.Value Or Not Led3.Value Or Not Led4.Value Or Not Led5.Value Or Not Led6.Value Or _
Not Led7.Value Or Not Led8.Value Or Not Led9.Value Or Not Led10.Value

            If LampSCC Then MsgBox("请先识别数据，并进行计算，然后再生成报告") : Exit Sub
            Dim mycomment As String
            Dim objWord As Object
            Dim objSacn As Object
            ' Late binding through CreateObject starts a new visible Word instance. The template
            ' is opened from report\module under the startup folder, and every Bookmarks name used
            ' below must exist in it.
            objWord = CreateObject("Word.Application")
            objWord.Visible = True
            objSacn = objWord.Documents.open(Application.StartupPath + "\report\module\temp1.doc")

            Dim rng As Object
            rng = objSacn.Bookmarks("time").Range

            ' Assigning Now() to a String formats the date and time with the current culture.
            mycomment = Now()
            rng.Text = mycomment

            Dim i As Integer
            Dim TextBox As TextBox
            For i = 1 To 10
                ' Row i uses the box pair 40+2(i-1) and 41+2(i-1): i=1 gives TextBox40/41, i=10
                ' gives TextBox58/59. This block of twenty boxes is why the next loop skips
                ' numbers 40 to 59.
                rng = objSacn.Bookmarks("T" & i).Range '中值
                TextBox = TableLayoutPanel1.Controls.Item("TextBox" & 40 + (i - 1) * 2)
                mycomment = TextBox.Text
                rng.Text = mycomment
                rng = objSacn.Bookmarks("V" & i).Range '峰值
                TextBox = TableLayoutPanel1.Controls.Item("TextBox" & 41 + (i - 1) * 2)
                mycomment = TextBox.Text
                rng.Text = mycomment
            Next
            Dim j, m As Integer

            For i = 1 To 10
                ' Each row takes 20 consecutive boxes starting after m: S uses m+1..m+5, R
                ' m+6..m+10, F m+11..m+15, ay m+16..m+20. Rows from i=3 on are shifted by 20 to
                ' get past TextBox40-59. For example, i=3 gives m=44+20=64, so S is TextBox65-69.
                m = 4 + (i - 1) * 20
                LampSCC = i >= 3
                If LampSCC Then m = m + 20
                For j = 1 To 5
                    rng = objSacn.Bookmarks("S" & i & j).Range ''时间
                    TextBox = TableLayoutPanel1.Controls.Item("TextBox" & m + j)
                    mycomment = TextBox.Text
                    rng.Text = mycomment
                    rng = objSacn.Bookmarks("R" & i & j).Range '实测值
                    TextBox = TableLayoutPanel1.Controls.Item("TextBox" & m + j + 5)
                    mycomment = TextBox.Text
                    rng.Text = mycomment
                    rng = objSacn.Bookmarks("F" & i & j).Range '幅值
                    TextBox = TableLayoutPanel1.Controls.Item("TextBox" & m + j + 10)
                    mycomment = TextBox.Text
                    rng.Text = mycomment
                    rng = objSacn.Bookmarks("ay" & i & j).Range '峰值
                    ' Only row 2 reaches the reserved block (m=24, so ay would be TextBox40-44);
                    ' those five are redirected to TextBox60-64. Row 1's ay boxes (20-24) stay
                    ' below 40.
                    LampSCC = ((m + j + 15) >= 40) And (i = 2)
                    If LampSCC Then
                        TextBox = TableLayoutPanel1.Controls.Item("TextBox" & m + j + 15 + 20)
                    Else
                        TextBox = TableLayoutPanel1.Controls.Item("TextBox" & m + j + 15)
                    End If
                    mycomment = TextBox.Text
                    rng.Text = mycomment

                Next j
            Next i

            rng = objSacn.Bookmarks("Driver").Range
            mycomment = TextBox1.Text
            rng.Text = mycomment


            平均橫摆角速度与车速关系图ToolStripMenuItem_Click(sender, e)
            ' The draw, copy, paste order matters for each picture. The menu handler redraws the
            ' XY graph, Copyxygraph(True) follows it, and Paste inserts the current clipboard
            ' contents at the bookmark.
            Copyxygraph(True)
            rng = objSacn.Bookmarks("pic1").Range
            rng.Paste

            平均转向盘转角与车速关系图ToolStripMenuItem_Click(sender, e)
            Copyxygraph(True)
            rng = objSacn.Bookmarks("pic2").Range
            rng.Paste

            平均ToolStripMenuItem_Click(sender, e)
            Copyxygraph(True)
            rng = objSacn.Bookmarks("pic3").Range
            rng.Paste

            平均侧向加速度与车速关系图ToolStripMenuItem_Click(sender, e)
            Copyxygraph(True)
            rng = objSacn.Bookmarks("pic4").Range
            rng.Paste
            rng = objSacn.Bookmarks("jzL").Range
            mycomment = NumericEdit1.Value
            rng.Text = mycomment
            rng = objSacn.Bookmarks("jzV").Range
            mycomment = NumericEdit2.Value
            rng.Text = mycomment

            rng = objSacn.Bookmarks("jzS").Range
            ' jzS, jzR, jzF and jzay are written with two decimals. NumericEdit1/2 values are
            ' converted to String with default formatting.
            mycomment = jzS.ToString("0.00")
            rng.Text = mycomment

            rng = objSacn.Bookmarks("jzR").Range
            mycomment = jzR.ToString("0.00")
            rng.Text = mycomment

            rng = objSacn.Bookmarks("jzF").Range
            mycomment = jzF.ToString("0.00")
            rng.Text = mycomment

            rng = objSacn.Bookmarks("jzay").Range
            mycomment = jzay.ToString("0.00")
            rng.Text = mycomment


            ' SaveAs overwrites report1.doc in the startup folder. Word is not quit here, so the
            ' document stays open for the user, and only the local references are cleared.
            objSacn.SaveAs(Application.StartupPath + "\report1.doc")


            rng = Nothing
            objSacn = Nothing
            objWord = Nothing
            XYGraph1.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "生成报告失败")

        End Try

    End Sub


    Private Sub plotTimer_Tick(sender As System.Object, e As System.EventArgs) Handles plotTimer.Tick
    End Sub


    Private Sub Button12_Click_1(sender As System.Object, e As System.EventArgs)

        SaveFileDialog1.Filter = "设置文件(*.ini)|*.ini"
        SaveFileDialog1.InitialDirectory = Application.StartupPath + "\pinfen"
        SaveFileDialog1.ShowDialog()
        Dim filepath As String = SaveFileDialog1.FileName
        ' The text starts with a blank line, and WriteAllText is called with append True, so each
        ' save adds another [蛇形试验] section to the chosen file.
        Dim txt As String = "" & vbCrLf
        txt &= "[蛇形试验]" & vbCrLf
        txt &= "r: " & Trim(TextBox14.Text) & vbCrLf
        txt &= "q: " & Trim(TextBox9.Text)

        Try
            My.Computer.FileSystem.WriteAllText(filepath, txt, True)
            MsgBox("存储成功！")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "存储失败")

        End Try
    End Sub


    Private Sub ToolStripMenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem18.Click

        Try

            ' Plots 0 to 3 take the four analysis arrays and plot 4 takes the mark array, so the
            ' graph must already hold at least five plots. isOrigDataPlots is set only when every
            ' call succeeds, while the cursor is reset on both paths.
            WaveformGraph1.Plots.Item(1).PlotY(dataAnalysis.fenxi_data1)
            WaveformGraph1.Plots.Item(0).PlotY(dataAnalysis.fenxi_data0)
            WaveformGraph1.Plots.Item(2).PlotY(dataAnalysis.fenxi_data2)
            WaveformGraph1.Plots.Item(3).PlotY(dataAnalysis.fenxi_data3)
            WaveformGraph1.Plots.Item(4).PlotY(dataAnalysis.fenxi_Mark)
            ToolStripMenuItem4_Click(sender, e)
            Me.Cursor = Cursors.Arrow
            isOrigDataPlots = True

        Catch ex As Exception
            Me.Cursor = Cursors.Arrow
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "绘图失败")

        End Try
    End Sub

    Private Sub 选择曲线ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 选择曲线ToolStripMenuItem.Click

        ' FrmFilter is given the graph type and the WaveformGraph1 reference before the modal
        ' ShowDialog.
        FrmFilter.xyType = "graph"
        FrmFilter.Cwgraph = WaveformGraph1
        FrmFilter.ShowDialog()
    End Sub

    Private Sub XYGraph1_PlotDataChanged(sender As System.Object, e As NationalInstruments.UI.XYPlotDataChangedEventArgs) Handles XYGraph1.PlotDataChanged

    End Sub


    Private Sub 另存为ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 另存为ToolStripMenuItem.Click
        Dim myvalueRTemp, myvalueQTemp As Double
        Dim filepath As String
        Dim value As String
        Dim myresult As Integer
        Dim mystr As String


        ' Each of the ten checked boxes is the fifth R box of its row in the report grid (m+10:
        ' 14, 34, 74 … 214). The Q boxes used below are the fifth S boxes (m+5: 9, 29, 69 … 209).
        ' All ten R boxes must be filled first.
        If Trim(TextBox14.Text) = "" Or Trim(TextBox34.Text) = "" Or Trim(TextBox74.Text) = "" Or _
           Trim(TextBox94.Text) = "" Or Trim(TextBox114.Text) = "" Or Trim(TextBox134.Text) = "" Or _
           Trim(TextBox154.Text) = "" Or Trim(TextBox174.Text) = "" Or Trim(TextBox194.Text) = "" Or _
           Trim(TextBox214.Text) = "" Then
            MsgBox("实验没做完整！") : Exit Sub
        End If
        SaveFileDialog1.Filter = "设置文件(*.ini)|*.ini"
        SaveFileDialog1.InitialDirectory = Application.StartupPath + "\pinfen"
        myresult = SaveFileDialog1.ShowDialog()
        If myresult = DialogResult.Cancel Then Exit Sub

        filepath = SaveFileDialog1.FileName
        value = New String(vbNullChar, 500)

        myvalueRTemp = Val(Trim(TextBox14.Text)) + Val(Trim(TextBox34.Text)) + Val(Trim(TextBox74.Text)) + Val(Trim(TextBox94.Text)) + Val(Trim(TextBox114.Text)) +
                     Val(Trim(TextBox134.Text)) + Val(Trim(TextBox154.Text)) + Val(Trim(TextBox174.Text)) + Val(Trim(TextBox194.Text)) + Val(Trim(TextBox214.Text))
        ' Val reads the leading number of each trimmed box, and the sum is divided by 10 to give
        ' the row mean. For example, ten values of 2.5 give 2.50.
        myvalueRTemp = myvalueRTemp / 10

        myvalueQTemp = Val(Trim(TextBox9.Text)) + Val(Trim(TextBox29.Text)) + Val(Trim(TextBox69.Text)) + Val(Trim(TextBox89.Text)) + Val(Trim(TextBox109.Text)) +
                    Val(Trim(TextBox129.Text)) + Val(Trim(TextBox149.Text)) + Val(Trim(TextBox169.Text)) + Val(Trim(TextBox189.Text)) + Val(Trim(TextBox209.Text))
        myvalueQTemp = myvalueQTemp / 10


        Try
            Dim myfileinfo As New IO.FileInfo(filepath)
            ' A missing file is first created with the text "Result", so the key reads below have
            ' a file to work on.
            If Not myfileinfo.Exists Then My.Computer.FileSystem.WriteAllText(filepath, "Result", False)


            ' Labelshow holds the trimmed existing value and shows it on the form. An empty result
            ' starts the list; otherwise the new mean is appended after a semicolon, so an
            ' existing "1.20" becomes "1.20;2.50".
            value = Rini.GetKey("Lab1-SXSY", "R", filepath)
            Labelshow.Text = Trim(value)
            If Len(Labelshow.Text) = 0 Then
                mystr = myvalueRTemp.ToString("0.00")
            Else
                mystr = Labelshow.Text + ";" + myvalueRTemp.ToString("0.00")
            End If
            Rini.SetKey("Lab1-SXSY", "R", mystr, filepath)

            ' Q follows the same read, append and write sequence as R, in section Lab1-SXSY of the
            ' same file.
            value = Rini.GetKey("Lab1-SXSY", "Q", filepath)
            Labelshow.Text = Trim(value)
            If Len(Labelshow.Text) = 0 Then
                mystr = myvalueQTemp.ToString("0.00")
            Else
                mystr = Labelshow.Text + ";" + myvalueQTemp.ToString("0.00")
            End If
            Rini.SetKey("Lab1-SXSY", "Q", mystr, filepath)


            MsgBox("存储成功！")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "存储失败")

        End Try
    End Sub

End Class
