' Builds a Word report from the form's results and draws frequency-response curves on
' WaveformGraph2. Button6_Click checks six indicator LEDs, opens a Word template through
' late-bound COM and fills its text bookmarks from numbered text boxes. It then redraws
' WaveformGraph2 again and again through ShowFP and WriteOneGraph, copying each rendering through
' the clipboard into image bookmarks, and saves the result under a new name. ShowFP picks the L or
' R data set from dataAnalysis and plots 31 points. Button9_Click appends six coefficient boxes as
' sectioned text to a chosen file.
Option Compare Text

Imports tormerel_lic14
Imports System.Windows
Imports tormerel_graph
Imports Smart1000.NET
Imports NationalInstruments.UI

Partial Public Class Frm3
    Inherits System.Windows.Forms.Form

    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        Try
            ' All six LEDs must be on; ShowFP later needs Led1–Led3 and Led4–Led6, so passing here
            ' keeps its checks from exiting early.
            If Led1.Value = False Or Led2.Value = False Or Led3.Value = False Or Led4.Value = False Or Led5.Value = False Or Led6.Value = False Then
                MsgBox("请先识别数据，并进行计算，然后再生成报告")
                Exit Sub
            End If
            '生成word
            Dim wApp As Object
            ' Word is never quit, so it stays open and visible after the report is saved.
            wApp = CreateObject("Word.Application")
            wApp.Visible = True
            Dim wDoc As Object
            wDoc = wApp.Documents.open(Application.StartupPath + "\report\module\temp3.doc")
            Dim objRange As Object
            objRange = wDoc.Bookmarks("time").Range
            Dim tempStr As String = Now
            objRange.Text = tempStr
            ' Maps TextBox3..TextBox75, skipping TextBox15, onto bookmarks D1..D72: i=3 gives D1,
            ' i=14 gives D12, i=16 gives D13 and i=75 gives D72, so the numbering has no gap.
            For i = 3 To 75
                If (i = 15) Then
                Else
                    If (i > 15) Then
                        objRange = wDoc.Bookmarks("D" & i - 3).Range
                    Else
                        objRange = wDoc.Bookmarks("D" & i - 2).Range
                    End If
                    Dim objT As TextBox
                    objT = TableLayoutPanel2.Controls("TextBox" & i)
                    tempStr = objT.Text
                    objRange.Text = tempStr
                End If

            Next
            '系数表
            For i = 76 To 81
                ' TextBox76..TextBox81 fill bookmarks T1..T6.
                objRange = wDoc.Bookmarks("T" & i - 75).Range
                Dim objT As TextBox
                objT = TableLayoutPanel1.Controls("TextBox" & i)
                tempStr = objT.Text
                objRange.Text = tempStr
            Next

            '写曲线图片
            Dim origColor As Color

            '写p滞后相位角
            ShowFP("P", "Z")
            ' The graph is set to a white background and black line for the report images; the
            ' line color is saved in origColor and restored after the last image.
            WaveformGraph2.PlotAreaColor = Color.White
            origColor = WaveformGraph2.Plots(0).LineColor
            WaveformGraph2.Plots(0).LineColor = Color.Black

            ' Each image goes to Word through the system clipboard, so anything the user had
            ' copied is replaced.
            Clipboard.Clear()
            Clipboard.SetImage(WaveformGraph2.ToImage())
            objRange = wDoc.Bookmarks("pic1").Range
            objRange.Paste()
            '写f 幅值比
            ShowFP("F", "Z")
            Clipboard.Clear()
            Clipboard.SetImage(WaveformGraph2.ToImage()) '复制
            ' The phase curve and then the magnitude curve are both pasted at bookmark pic1; the Y
            ' pair goes to pic2 in the same way.
            objRange = wDoc.Bookmarks("pic1").Range
            objRange.Paste() '粘贴

            'Y轴
            '写p滞后相位角
            ShowFP("P", "Y")
            Clipboard.Clear()
            Clipboard.SetImage(WaveformGraph2.ToImage())
            objRange = wDoc.Bookmarks("pic2").Range
            objRange.Paste()
            '写f 幅值比
            ShowFP("F", "Y")
            Clipboard.Clear()
            Clipboard.SetImage(WaveformGraph2.ToImage()) '复制
            objRange = wDoc.Bookmarks("pic2").Range
            objRange.Paste() '粘贴

            对数ToolStripMenuItem_Click(sender, e)

            ' Detail sections are written from test 6 down to 1, and WriteOneGraph skips any test
            ' whose LED is off.
            WriteOneGraph(objRange, wDoc, 6)
            WriteOneGraph(objRange, wDoc, 5)
            WriteOneGraph(objRange, wDoc, 4)
            WriteOneGraph(objRange, wDoc, 3)
            WriteOneGraph(objRange, wDoc, 2)
            WriteOneGraph(objRange, wDoc, 1)

            ' The plot area is set to black rather than to a saved value.
            WaveformGraph2.PlotAreaColor = Color.Black
            WaveformGraph2.Plots(0).LineColor = origColor


            ' SaveAs writes to report3.doc under the startup folder, so the template on disk is
            ' not saved over.
            wDoc.SaveAs(Application.StartupPath + "\report3.doc")

            objRange = Nothing
            wDoc = Nothing
            wApp = Nothing
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Because objRange is ByRef, the caller's variable ends up pointing at the last bookmark range
    ''' written here.
    ''' </summary>
    Private Sub WriteOneGraph(ByRef objRange As Object, ByRef objWord As Object, ByVal N As Integer)
        Dim objH As NationalInstruments.UI.WindowsForms.Led
        Select Case N
            Case 1
                objH = Led1
            Case 2
                objH = Led2
            Case 3
                objH = Led3
            Case 4
                objH = Led4
            Case 5
                objH = Led5
            Case 6
                objH = Led6
        End Select
        Dim str As String
        If (objH.Value = True) Then

            ShowFPn(N, "P")
            Clipboard.Clear()
            Clipboard.SetImage(WaveformGraph2.ToImage()) '复制
            objRange = objWord.Bookmarks("Detail" & N).Range
            objRange.Paste() '粘贴
            ' WaveformGraph2.Tag is read after each ShowFPn call, giving one text block for phase
            ' and one for magnitude.
            str = vbCrLf & WaveformGraph2.Tag

            ShowFPn(N, "F")
            Clipboard.Clear()
            Clipboard.SetImage(WaveformGraph2.ToImage())
            objRange = objWord.Bookmarks("Detail" & N).Range
            objRange.Paste()

            objRange = objWord.Bookmarks("Detail" & N & "T").Range
            str = str & vbCrLf & WaveformGraph2.Tag & vbCrLf
            ' Tabs become line breaks, so a Tag such as "a<TAB>b" shows as two lines at bookmark
            ' DetailNT.
            str = Replace(str, Chr(9), vbCrLf, 1)

            Clipboard.Clear()
            ' The text also goes through the clipboard so that Paste can insert it at the
            ' bookmark.
            Clipboard.SetText(str)
            objRange.Paste() '粘帖
        End If
    End Sub

    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs)
        SaveFileDialog1.Filter = "设置文件(*.ini)|*.ini"
        SaveFileDialog1.InitialDirectory = Application.StartupPath & "\pinfen"
        SaveFileDialog1.ShowDialog()
        Dim str As String
        Dim fs = SaveFileDialog1.FileName
        ' The left section takes f, d, a from TextBox76, 80, 78 and the right section from
        ' TextBox77, 81, 79.
        str = vbCrLf & "[转角脉冲输入]" & vbCrLf & "[左转]" & vbCrLf & "f: " & Trim(TextBox76.Text) & vbCrLf & "d: " & Trim(TextBox80.Text) & vbCrLf & "a: " & Trim(TextBox78.Text)
        str = str & vbCrLf & "[右转]" & vbCrLf & "f: " & Trim(TextBox77.Text) & vbCrLf & "d: " & Trim(TextBox81.Text) & vbCrLf & "a: " & Trim(TextBox79.Text)

        Try
            ' Append is True, so saving to the same file again adds another block; the leading
            ' vbCrLf starts each block on a new line.
            My.Computer.FileSystem.WriteAllText(fs, str, True)
            MsgBox("存储成功！")
        Catch ex As Exception
            MsgBox(ex.Message, , "存储失败")
        End Try
    End Sub

    Private Sub 选择曲线ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 选择曲线ToolStripMenuItem.Click
        ' FrmFilter gets its fields set before the modal ShowDialog.
        FrmFilter.xyType = "graph"
        FrmFilter.Cwgraph = WaveformGraph1
        FrmFilter.ShowDialog()
    End Sub


    ''' <summary>
    ''' FP chooses the curve by substring, case-insensitively ("F" magnitude, "P" phase); ZY chooses
    ''' the data set, and any value other than Z or Y draws nothing.
    ''' </summary>
    Public Sub ShowFP(ByVal FP As String, ByVal ZY As String)
        Dim phase() As Double
        If (ZY = "Z") Then
            If Led1.Value = True And Led2.Value = True And Led3.Value = True Then
            Else
                MsgBox("还有实验数据没有识别完全！")
                Exit Sub
            End If
            WaveformGraph2.Visible = True
            ' A new TORMEREL_Graph_Menu is attached on every call, replacing tormerel_graph0.
            tormerel_graph0 = New TORMEREL_Graph_Menu(WaveformGraph2)

            ' Converts the phase from radians to degrees as x·180/π + 0; for example, 1.5708
            ' becomes about 90.
            phase = NationalInstruments.Analysis.Math.ArrayOperation.LinearEvaluation1D(dataAnalysis.PhL, 180 / Math.PI, 0)
            WaveformGraph2.ClearData()

            If InStr(FP, "F", CompareMethod.Text) > 0 Then
                ' Plots 31 values from index 0 with x starting at 0 and stepping 0.1, so the
                ' x-axis runs from 0 to 3.0.
                WaveformGraph2.Plots(0).PlotY(dataAnalysis.MagL, 0, 31, 0, 0.1)
                CType(WaveformGraph2.YAxes(0), NationalInstruments.UI.Axis).Caption = "r/θ 幅值比"
                WaveformGraph2.Caption = "幅频特性曲线"
            End If

            ' If FP holds both letters, this block runs second, so the phase data and captions
            ' replace the magnitude plot.
            If InStr(FP, "P", CompareMethod.Text) > 0 Then
                WaveformGraph2.Plots(0).PlotY(phase, 0, 31, 0, 0.1)
                CType(WaveformGraph2.YAxes(0), NationalInstruments.UI.Axis).Caption = "滞后相位角"
                WaveformGraph2.Caption = "相频特性曲线"
            End If

        ElseIf (ZY = "Y") Then
            If Led4.Value = True And Led5.Value = True And Led6.Value = True And ZY = "Y" Then
            Else
                MsgBox("还有实验数据没有识别完全！")
                Exit Sub
            End If
            WaveformGraph2.Visible = True
            tormerel_graph0 = New TORMEREL_Graph_Menu(WaveformGraph2)

            phase = NationalInstruments.Analysis.Math.ArrayOperation.LinearEvaluation1D(dataAnalysis.PhR, 180 / Math.PI, 0)
            WaveformGraph2.ClearData()

            If InStr(FP, "F", CompareMethod.Text) > 0 Then
                WaveformGraph2.Plots(0).PlotY(dataAnalysis.MagR, 0, 31, 0, 0.1)
                CType(WaveformGraph2.YAxes(0), NationalInstruments.UI.Axis).Caption = "r/θ 幅值比"
                WaveformGraph2.Caption = "幅频特性曲线"
            End If

            If InStr(FP, "P", CompareMethod.Text) > 0 Then
                WaveformGraph2.Plots(0).PlotY(phase, 0, 31, 0, 0.1)
                CType(WaveformGraph2.YAxes(0), NationalInstruments.UI.Axis).Caption = "滞后相位角"
                WaveformGraph2.Caption = "相频特性曲线"
            End If

        End If

    End Sub

End Class
