' Drives the report, curve-view and result-saving actions of this form. A Word report is built
' from a template: the time and 24 result text boxes fill named bookmarks, then each of six curve
' views is redrawn on xyGraph1, copied to the clipboard and pasted into its own picture bookmark.
' Six of those results are also appended to ini files under section "Lab6-WTHZ", either to a file
' the user picks or to one file per day. Smaller handlers cycle axis labels, clear V10–V40, replot
' the original data and check and convert hex strings. Option Compare Text makes every string
' comparison and Select Case here case-insensitive.
Option Compare Text
#Region "Imports 指令"

Imports System.IO
Imports System
Imports System.Data.Odbc
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.Reflection
#End Region

Partial Public Class Frm6
    Inherits System.Windows.Forms.Form

#Region "报表"
    '----------------------------------------
    'Sub Sub Sub  Sub     Report   Sub Sub Sub
    '----------------------------------------
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Try
            ' All six indicators must be on before any Word work starts; if any one is off, the
            ' user gets a prompt and no Word instance is created.
            If Led1.Value = False Or Led2.Value = False Or Led3.Value = False Or Led4.Value = False Or Led5.Value = False Or Led6.Value = False Then
                MsgBox("请先识别数据，并进行计算，然后再生成报告")
                Exit Sub
            End If
            Dim Wordapp As [Object], wordDoc As [Object]
            Dim wordbook As [Object]
            Dim stxt As String
            ' Word is driven through late-bound COM calls, so a misspelled bookmark or member only
            ' fails at run time. That failure lands in the Catch below as a message box, and the
            ' visible Word window stays open.
            Wordapp = CreateObject("Word.Application")    ' 创建WORD应用程序变量 
            Wordapp.Visible = True ' 让WORD可见 
            ' The template is opened directly, and the filled copy is written out later by SaveAs.
            wordDoc = Wordapp.Documents.[open](Application.StartupPath & "\report\module\temp6.doc") ' 指定启动WORD时自动打开的文件名，使用该模板新建文件
            wordbook = wordDoc.Bookmarks("time").Range
            stxt = Now
            wordbook.Text = stxt
            '=================选中组计算结果显示填写============================================================
            For i As Integer = 1 To 24
                ' Bookmark Di takes the text of TextBox(i+13) in TableLayoutPanel2. For example,
                ' i=1 gives D1 from TextBox14 and i=24 gives D24 from TextBox37.
                wordbook = wordDoc.Bookmarks("D" & i).Range
                stxt = CType(TableLayoutPanel2.Controls("TextBox" & i + 13), TextBox).Text
                wordbook.Text = stxt
            Next
            '==================生成报告中选中的图形=================================================================
            '----------------------L-1---------------------------------------------------
            ToolStripMenuItem2_Click_1(sender, e)
            ' Each pair below must run in this order: first the menu handler redraws xyGraph1 with
            ' one curve, then the graph is copied and pasted at once. The clipboard holds only the
            ' latest image. The handlers catch their own errors, so a failed redraw does not stop
            ' the report, and whatever the graph currently shows gets pasted.
            Copyxygraph()
            wordbook = wordDoc.Bookmarks("pic" & 1).Range
            wordbook.Paste()
            '----------------------L-2---------------------------------------------------
            ToolStripMenuItem7_Click(sender, e)
            Copyxygraph()
            wordbook = wordDoc.Bookmarks("pic" & 2).Range
            wordbook.Paste()
            '----------------------L-3---------------------------------------------------
            ToolStripMenuItem14_Click(sender, e)
            Copyxygraph()
            wordbook = wordDoc.Bookmarks("pic" & 3).Range
            wordbook.Paste()
            '----------------------R-1---------------------------------------------------
            ToolStripMenuItem15_Click(sender, e)
            Copyxygraph()
            wordbook = wordDoc.Bookmarks("pic" & 4).Range
            wordbook.Paste()
            '----------------------R-2---------------------------------------------------
            ToolStripMenuItem16_Click(sender, e)
            Copyxygraph()
            wordbook = wordDoc.Bookmarks("pic" & 5).Range
            wordbook.Paste()
            '----------------------R-3---------------------------------------------------
            ToolStripMenuItem17_Click(sender, e)
            Copyxygraph()
            wordbook = wordDoc.Bookmarks("pic" & 6).Range
            wordbook.Paste()

            ' Saves as report6.doc in the application folder, replacing any earlier report of that
            ' name. Word itself is left running with the document open.
            wordDoc.SaveAs(Application.StartupPath & "\report6.doc")    ' 将文档另存为该文件

            '释放对象
            wordbook = Nothing
            wordDoc = Nothing
            Wordapp = Nothing

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' BW defaults to True, which is how the report calls it. The plot area is turned white only
    ''' for the snapshot and then set back to black, so the on-screen graph keeps its dark
    ''' background.
    ''' </summary>
    Private Sub Copyxygraph(Optional BW As Boolean = True)
        '复制波形
        If BW Then '黑白
            xyGraph1.PlotAreaColor = Color.White
            ' The clipboard is cleared before setting the image so a failed ToImage call cannot
            ' leave an older picture to be pasted.
            Clipboard.Clear()
            Clipboard.SetImage(xyGraph1.ToImage())
            xyGraph1.PlotAreaColor = Color.Black
        Else '彩色
            Clipboard.Clear()
            Clipboard.SetImage(xyGraph1.ToImage())
        End If
    End Sub

#End Region

#Region "记录曲线"
    '-----------------------------------------------------
    'Sub Sub Sub         Report instance             Sub Sub Sub
    '-----------------------------------------------------

    '-----------------------------L—1--------------------------------
    Private Sub ToolStripMenuItem2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemT1.Click
        ' "L" and "R" pick the left or right data set for the same kind of curve. Only this
        ' handler adds the exception text to its message.
        Try
            RayLR("L")
        Catch ex As Exception
            MsgBox("请检查是否已经导入数据，并进行了分析计算！" + vbCrLf + ex.Message)
        End Try
    End Sub

    '-----------------------------L—2--------------------------------
    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemT2.Click
        Try
            E1_E2LR("L")
        Catch ex As Exception
            MsgBox("请检查是否已经导入数据，并进行了分析计算！")
        End Try
    End Sub

    '-----------------------------L—3--------------------------------
    Private Sub ToolStripMenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemT3.Click
        Try
            FayLR("L")
        Catch ex As Exception
            MsgBox("请检查是否已经导入数据，并进行了分析计算！")
        End Try
    End Sub
    '-----------------------------R—1--------------------------------
    Private Sub ToolStripMenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemT4.Click
        Try
            RayLR("R")
        Catch ex As Exception
            MsgBox("请检查是否已经导入数据，并进行了分析计算！")
        End Try
    End Sub
    '-----------------------------R—2--------------------------------
    Private Sub ToolStripMenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemT5.Click
        Try
            E1_E2LR("R")
        Catch ex As Exception
            MsgBox("请检查是否已经导入数据，并进行了分析计算！")
        End Try
    End Sub
    '-----------------------------R—3--------------------------------
    Private Sub ToolStripMenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemT6.Click
        Try
            FayLR("R")
        Catch ex As Exception
            MsgBox("请检查是否已经导入数据，并进行了分析计算！")
        End Try
    End Sub

#End Region

#Region "记录数据"
    '--------------------------记录数据----------------------------------------
    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        ' This only refuses while SP1 is open; when the port is closed the handler does nothing.
        If SP1.IsOpen Then
            MsgBox("端口已经打开，请先关闭！")
            Exit Sub
        End If
    End Sub
#End Region


#Region "电机控制---实现角度前馈"
    '电机控制---实现角度前馈
    Private Function GetCRC(ByVal st As String) As Boolean
        ' Checks a hex frame: the first 90 four-character groups (360 characters) are XORed
        ' together, and the result must match the last four characters. For example, groups "0001"
        ' and "0003" XOR to 0002.
        Dim ss As String, iCtr As Integer, DD As UShort, D1 As UShort
        Dim stCRC As String = st.Substring(st.Length - 4)
        For iCtr = 1 To 90
            ss = st.Substring((iCtr - 1) * 4, 4)
            ' The string "&H" plus four hex digits is converted implicitly to UShort by the VB
            ' runtime.
            D1 = "&H" & ss
            If iCtr = 1 Then
                DD = D1
            Else
                DD = DD Xor D1
            End If
        Next
        ss = myHex(DD, 4)
        ' Because of Option Compare Text, the comparison ignores case, so "ab12" matches "AB12".
        If ss <> stCRC Then
            Return False
        End If
        Return True
    End Function
    '
    Private Sub St2byte(ByRef bc() As Byte, ByVal st As String)
        Dim iCtr As Integer = 0
        ' This expects an even-length hex string: each pair of characters becomes one byte. For
        ' example, "0AFF" gives {10, 255}.
        ReDim bc(st.Length / 2 - 1)
        While st <> ""
            ' Val reads the two characters as hex; after that, Mid drops those two characters
            ' until the string is empty.
            bc(iCtr) = Val("&h" & st.Substring(0, 2))
            iCtr += 1
            st = Mid(st, 3)
        End While
    End Sub
#End Region

#Region "控制电机-"

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Each click moves the label to the next axis, X→Y→Z→X. Text that matches none of the
        ' three cases is left unchanged.
        Select Case Label13.Text
            Case "X axis"
                Label13.Text = "Y axis"
            Case "Y axis"
                Label13.Text = "Z axis"
            Case "Z axis"
                Label13.Text = "X axis"
        End Select
    End Sub

    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Select Case Label14.Text
            Case "X Pitch"
                Label14.Text = "Y Roll"
            Case "Y Roll"
                Label14.Text = "Z Heading"
            Case "Z Heading"
                Label14.Text = "X Pitch"
        End Select
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Resets the four form-level values V10–V40 to zero. Other code that reads them sees the
        ' new values at once.
        V10 = 0
        V20 = 0
        V30 = 0
        V40 = 0
    End Sub

    Private Sub Label15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Select Case Label16.Text
            Case "X axis"
                Label16.Text = "Y axis"
            Case "Y axis"
                Label16.Text = "Z axis"
            Case "Z axis"
                Label16.Text = "X axis"
        End Select
    End Sub

#End Region


#Region "重新选择曲线，还原原始数据"

    Private Sub 选择曲线ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 选择曲线ToolStripMenuItem.Click
        '选择曲线
        FrmFilter.xyType = "graph"
        ' Both properties are set before ShowDialog so they are in place while the modal filter
        ' dialog runs on WaveformGraph1.
        FrmFilter.Cwgraph = Me.WaveformGraph1
        FrmFilter.ShowDialog()
    End Sub

    Private Sub 返回原始数据ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 返回原始数据ToolStripMenuItem.Click
        Try
            ' Redraws the four plots from the stored analysis arrays, replacing any filtered view.
            ' If an array is missing, the exception skips every later step, including the flag
            ' below.
            WaveformGraph1.Plots(1).PlotY(dataAnalysis.fenxi_data1)
            WaveformGraph1.Plots(0).PlotY(dataAnalysis.fenxi_data0)
            WaveformGraph1.Plots(2).PlotY(dataAnalysis.fenxi_data2)
            WaveformGraph1.Plots(3).PlotY(dataAnalysis.fenxi_data3)

            Cursor = Cursors.Arrow
            ' Adds two magenta cursors to tormerel_graph0 once the plots have been restored.
            tormerel_graph0.AddCursors(2, Color.FromArgb(255, 0, 255), 0)


            ' This flag marks that the graph now shows the original data rather than a filtered
            ' view.
            isOrigDataPlots = True

        Catch ex As Exception
            MsgBox("请检查是否已经导入数据，并进行了分析计算！" + vbCrLf + ex.Message)
        End Try
    End Sub

#End Region

#Region "保存、另存为"
    '------------------------------------------答题保存，另存为------------------------------------

    Private Sub 另存为ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 另存为ToolStripMenuItem.Click
        '另存为
        Dim K_str1, K_str2, U_str1, U_str2, an_str1, an_str2 As String
        ' All six results (left and right an, U and K) must be non-blank; otherwise nothing is
        ' saved and no dialog is shown.
        If (Trim(TextBox17.Text) = "") Or (Trim(TextBox25.Text) = "") Or (Trim(TextBox33.Text) = "") Or (Trim(TextBox21.Text) = "") Or (Trim(TextBox29.Text) = "") Or (Trim(TextBox37.Text) = "") Then
            MsgBox("实验没做完整！")
            Exit Sub
        End If

        SaveFileDialog1.Filter = "设置文件(*.ini)|*.ini"
        SaveFileDialog1.InitialDirectory = Application.StartupPath + "\pinfen"

        '弹出打开文件对话框
        Dim r As Integer
        r = SaveFileDialog1.ShowDialog()
        ' 2 is DialogResult.Cancel, so cancelling the dialog leaves every file untouched.
        If r = 2 Then Exit Sub

        Dim iniPath_1, iniPath_2 As String
        iniPath_1 = SaveFileDialog1.FileName
        Dim fi As New System.IO.FileInfo(iniPath_1)
        ' A new file is seeded with the text "Result" so it exists before the ini keys are read
        ' and written.
        If fi.Exists = False Then My.Computer.FileSystem.WriteAllText(iniPath_1, "Result", False)
        Dim strK_Ltmp1, strTmp As String

        strTmp = ""

        Try
            '左an_L
            strK_Ltmp1 = Rini.GetKey("Lab6-WTHZ", "an_L", iniPath_1)
            ' Labelshow serves only as a holder for the trimmed old value. Its text changes on
            ' screen as each key is read.
            Labelshow.Text = Trim(strK_Ltmp1)
            If Len(Labelshow.Text) = 0 Then
                an_str1 = Trim(TextBox17.Text)
            Else
                ' A new value is appended to the stored list with ";". For example, a stored "1.2"
                ' plus a new "1.5" becomes "1.2;1.5". A missing or blank key starts the list with
                ' just the new value.
                an_str1 = Labelshow.Text + ";" + Trim(TextBox17.Text)
            End If

            '左U_L
            strK_Ltmp1 = Rini.GetKey("Lab6-WTHZ", "U_L", iniPath_1)
            Labelshow.Text = Trim(strK_Ltmp1)
            If Len(Labelshow.Text) = 0 Then
                U_str1 = Trim(TextBox25.Text)
            Else
                U_str1 = Labelshow.Text + ";" + Trim(TextBox25.Text)
            End If

            '左K_L
            strK_Ltmp1 = Rini.GetKey("Lab6-WTHZ", "K_L", iniPath_1)
            Labelshow.Text = Trim(strK_Ltmp1)
            If Len(Labelshow.Text) = 0 Then
                K_str1 = Trim(TextBox33.Text)
            Else
                K_str1 = Labelshow.Text + ";" + Trim(TextBox33.Text)
            End If

            '右an_R
            strK_Ltmp1 = Rini.GetKey("Lab6-WTHZ", "an_R", iniPath_1)
            Labelshow.Text = Trim(strK_Ltmp1)
            If Len(Labelshow.Text) = 0 Then
                an_str2 = Trim(TextBox21.Text)
            Else
                an_str2 = Labelshow.Text + ";" + Trim(TextBox21.Text)
            End If

            '右U_R
            strK_Ltmp1 = Rini.GetKey("Lab6-WTHZ", "U_R", iniPath_1)
            Labelshow.Text = Trim(strK_Ltmp1)
            If Len(Labelshow.Text) = 0 Then
                U_str2 = Trim(TextBox29.Text)
            Else
                U_str2 = Labelshow.Text + ";" + Trim(TextBox29.Text)
            End If

            '右K_R
            strK_Ltmp1 = Rini.GetKey("Lab6-WTHZ", "K_R", iniPath_1)
            Labelshow.Text = Trim(strK_Ltmp1)
            If Len(Labelshow.Text) = 0 Then
                K_str2 = Trim(TextBox37.Text)
            Else
                K_str2 = Labelshow.Text + ";" + Trim(TextBox37.Text)
            End If

            '存储
            Rini.SetKey("Lab6-WTHZ", "an_L", an_str1, iniPath_1)
            Rini.SetKey("Lab6-WTHZ", "U_L", U_str1, iniPath_1)
            Rini.SetKey("Lab6-WTHZ", "K_L", K_str1, iniPath_1)
            Rini.SetKey("Lab6-WTHZ", "an_R", an_str2, iniPath_1)
            Rini.SetKey("Lab6-WTHZ", "U_R", U_str2, iniPath_1)
            Rini.SetKey("Lab6-WTHZ", "K_R", K_str2, iniPath_1)

            MsgBox("存储成功！")

        Catch ex As Exception
            MsgBox(ex.Message, , "存储失败")
        End Try
    End Sub

    Private Sub 保存ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存ToolStripMenuItem.Click
        '保存
        Dim K_str1, K_str2, U_str1, U_str2, an_str1, an_str2 As String
        If (Trim(TextBox17.Text) = "") Or (Trim(TextBox25.Text) = "") Or (Trim(TextBox33.Text) = "") Or (Trim(TextBox21.Text) = "") Or (Trim(TextBox29.Text) = "") Or (Trim(TextBox37.Text) = "") Then
            MsgBox("实验没做完整！")
            Exit Sub
        End If

        ' Uses one file per calendar day, such as pinfen\<yyyy-MM-dd>alltest.ini, so every save on
        ' the same day appends to the same lists. The rest of the merge is the same as in Save As.
        Dim ci_iniPath As String = Application.StartupPath + "\pinfen\" + Format(Now.Date, "yyyy-MM-dd") + "alltest.ini"
        Dim strK_Ltmp1, strTmp As String
        strTmp = ""
        Dim fi As New System.IO.FileInfo(ci_iniPath)
        ' The file is created here, before the Try, so a failure at this point raises outside the
        ' "存储失败" handler.
        If fi.Exists = False Then My.Computer.FileSystem.WriteAllText(ci_iniPath, "Result", False)
        Try

            '左an_L
            strK_Ltmp1 = Rini.GetKey("Lab6-WTHZ", "an_L", ci_iniPath)
            Labelshow.Text = Trim(strK_Ltmp1)
            If Len(Labelshow.Text) = 0 Then
                an_str1 = Trim(TextBox17.Text)
            Else
                an_str1 = Labelshow.Text + ";" + Trim(TextBox17.Text)
            End If

            '左U_L
            strK_Ltmp1 = Rini.GetKey("Lab6-WTHZ", "U_L", ci_iniPath)
            Labelshow.Text = Trim(strK_Ltmp1)
            If Len(Labelshow.Text) = 0 Then
                U_str1 = Trim(TextBox25.Text)
            Else
                U_str1 = Labelshow.Text + ";" + Trim(TextBox25.Text)
            End If

            '左K_L
            strK_Ltmp1 = Rini.GetKey("Lab6-WTHZ", "K_L", ci_iniPath)
            Labelshow.Text = Trim(strK_Ltmp1)
            If Len(Labelshow.Text) = 0 Then
                K_str1 = Trim(TextBox33.Text)
            Else
                K_str1 = Labelshow.Text + ";" + Trim(TextBox33.Text)
            End If

            '右an_R
            strK_Ltmp1 = Rini.GetKey("Lab6-WTHZ", "an_R", ci_iniPath)
            Labelshow.Text = Trim(strK_Ltmp1)
            If Len(Labelshow.Text) = 0 Then
                an_str2 = Trim(TextBox21.Text)
            Else
                an_str2 = Labelshow.Text + ";" + Trim(TextBox21.Text)
            End If

            '右U_R
            strK_Ltmp1 = Rini.GetKey("Lab6-WTHZ", "U_R", ci_iniPath)
            Labelshow.Text = Trim(strK_Ltmp1)
            If Len(Labelshow.Text) = 0 Then
                U_str2 = Trim(TextBox29.Text)
            Else
                U_str2 = Labelshow.Text + ";" + Trim(TextBox29.Text)
            End If

            '右K_R
            strK_Ltmp1 = Rini.GetKey("Lab6-WTHZ", "K_R", ci_iniPath)
            Labelshow.Text = Trim(strK_Ltmp1)
            If Len(Labelshow.Text) = 0 Then
                K_str2 = Trim(TextBox37.Text)
            Else
                K_str2 = Labelshow.Text + ";" + Trim(TextBox37.Text)
            End If

            '存储
            Rini.SetKey("Lab6-WTHZ", "an_L", an_str1, ci_iniPath)
            Rini.SetKey("Lab6-WTHZ", "U_L", U_str1, ci_iniPath)
            Rini.SetKey("Lab6-WTHZ", "K_L", K_str1, ci_iniPath)
            Rini.SetKey("Lab6-WTHZ", "an_R", an_str2, ci_iniPath)
            Rini.SetKey("Lab6-WTHZ", "U_R", U_str2, ci_iniPath)
            Rini.SetKey("Lab6-WTHZ", "K_R", K_str2, ci_iniPath)

            MsgBox("存储成功！")

        Catch ex As Exception
            MsgBox(ex.Message, , "存储失败")
        End Try
    End Sub

    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        '打开实验说明文档
        Dim p As String = Application.StartupPath + "\bzdoc\6.pdf"
        ' Opens the PDF with whatever program the system associates with .pdf files, with no check
        ' that the file exists.
        Process.Start(p)
    End Sub
#End Region

End Class
