' Plots frequency-response results and saves measured values for this form. Show3FPn and ShowFPn
' draw the module-level arrays mag1, Mag2–Mag6 and Ph1–Ph6 onto WaveformGraph2. Before drawing a
' run, both check that run's Led control, found by name in GroupBox1. ToolStripMenuItem18_Click
' hides WaveformGraph2 and redraws the fenxi arrays on WaveformGraph1. Because each path rebinds
' tormerel_graph0 to the graph it draws on, the last path called decides which graph that object
' serves. The two save handlers read, extend and rewrite six keys through Rini.GetKey and
' Rini.SetKey, so repeated saves accumulate values.
Option Compare Text
Imports System.IO
Imports System.Math
Imports NationalInstruments
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms
Partial Public Class Frm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ZY picks the group of runs: "Z" uses runs 1–3 with Led1–Led3, and "Y" uses runs 4–6 with
    ''' Led4–Led6. Either group goes into Plots(0)–Plots(2) in that order. FP must equal "F" or "P",
    ''' case-insensitive under Option Compare Text. With the default "FP", or any other ZY, the call
    ''' only clears the graph and rebinds tormerel_graph0.
    ''' </summary>
    Public Sub Show3FPn(ByVal ZY As String, Optional ByVal FP As String = "FP")
        ' ClearData runs before the Try, so a failed draw leaves an empty graph rather than the
        ' previous curves.
        Me.WaveformGraph2.ClearData()
        Dim led1 As NationalInstruments.UI.WindowsForms.Led
        Try
            Me.WaveformGraph2.Visible = True
            ' Rebinding on every call replaces any earlier binding, such as the one to
            ' WaveformGraph1 made by ToolStripMenuItem18_Click.
            tormerel_graph0 = New TORMEREL_Graph_Menu(WaveformGraph2) '开始之前进行数据初始化
            Select Case ZY
                Case "Z"
                    If FP = "F" Then
                        '绘制幅频分析曲线
                        Me.WaveformGraph2.YAxes(0).Caption = "r/θ 幅值比"
                        WaveformGraph2.Caption = "幅频特性曲线"
                        Dim y As Double()
                        ' Unlike ShowFPn, this path ignores FPdb and always plots the plain
                        ' amplitude ratio.
                        y = mag1
                        ' The Led is found by name in GroupBox1. A missing control or failed cast
                        ' throws, and the Catch reports it in a message, leaving the graph partly drawn.
                        led1 = GroupBox1.Controls.Item("Led" & 1)
                        If led1.Value Then
                            ' PlotY draws 31 samples from index 0 with x starting at 0 and
                            ' stepping 0.1, giving 0.0 to 3.0 Hz. Arrays shorter than 31 points
                            ' make this call throw, and the Catch below reports it.
                            Me.WaveformGraph2.Plots(0).PlotY(y, 0, 31, 0, 0.1)
                        End If
                        ' Each run keeps a fixed plot slot, so a run whose Led is off leaves its
                        ' slot empty instead of shifting later runs down.
                        y = Mag2
                        led1 = GroupBox1.Controls.Item("Led" & 2)
                        If led1.Value Then
                            Me.WaveformGraph2.Plots(1).PlotY(y, 0, 31, 0, 0.1)
                        End If
                        led1 = GroupBox1.Controls.Item("Led" & 3)
                        y = Mag3
                        If led1.Value Then
                            Me.WaveformGraph2.Plots(2).PlotY(y, 0, 31, 0, 0.1)
                        End If
                    ElseIf FP = "P" Then
                        '绘制相频分析曲线
                        Me.WaveformGraph2.YAxes(0).Caption = "滞后相位角"
                        WaveformGraph2.Caption = "相频特性曲线"
                        led1 = GroupBox1.Controls.Item("Led" & 1)
                        ' LinearEvaluation1D computes Ph1 × (180/π) + 0, converting radians to
                        ' degrees; for example, 0.5236 becomes about 30.0. It runs before the Led
                        ' check, so the conversion happens even when the curve is not drawn.
                        Dim y() As Double = NationalInstruments.Analysis.Math.ArrayOperation.LinearEvaluation1D(Ph1, 180 / PI, 0)
                        If led1.Value Then
                            Me.WaveformGraph2.Plots(0).PlotY(y, 0, 31, 0, 0.1)
                        End If
                        led1 = GroupBox1.Controls.Item("Led" & 2)
                        y = NationalInstruments.Analysis.Math.ArrayOperation.LinearEvaluation1D(Ph2, 180 / PI, 0)
                        If led1.Value Then
                            Me.WaveformGraph2.Plots(1).PlotY(y, 0, 31, 0, 0.1)
                        End If
                        led1 = GroupBox1.Controls.Item("Led" & 3)
                        y = NationalInstruments.Analysis.Math.ArrayOperation.LinearEvaluation1D(Ph3, 180 / PI, 0)
                        If led1.Value Then
                            Me.WaveformGraph2.Plots(2).PlotY(y, 0, 31, 0, 0.1)
                        End If
                    End If
                ' Mirrors the "Z" branch for runs 4–6, still drawing into Plots(0) to Plots(2).
                Case "Y"
                    If FP = "F" Then
                        '绘制幅频分析曲线
                        Me.WaveformGraph2.YAxes(0).Caption = "r/θ 幅值比"
                        WaveformGraph2.Caption = "幅频特性曲线"

                        Dim y() As Double = Mag4
                        led1 = GroupBox1.Controls.Item("Led" & 4)
                        If led1.Value Then
                            Me.WaveformGraph2.Plots(0).PlotY(y, 0, 31, 0, 0.1)
                        End If
                        y = Mag5
                        led1 = GroupBox1.Controls.Item("Led" & 5)
                        If led1.Value Then
                            Me.WaveformGraph2.Plots(1).PlotY(y, 0, 31, 0, 0.1)
                        End If
                        y = Mag6
                        led1 = GroupBox1.Controls.Item("Led" & 6)
                        If led1.Value Then
                            Me.WaveformGraph2.Plots(2).PlotY(y, 0, 31, 0, 0.1)
                        End If
                    ElseIf FP = "P" Then
                        '绘制相频分析曲线
                        Me.WaveformGraph2.YAxes(0).Caption = "滞后相位角"
                        Me.WaveformGraph2.Caption = "相频特性曲线"
                        Dim y() As Double = NationalInstruments.Analysis.Math.ArrayOperation.LinearEvaluation1D(Ph4, 180 / PI, 0)
                        led1 = GroupBox1.Controls.Item("Led" & 4)
                        If led1.Value Then
                            Me.WaveformGraph2.Plots(0).PlotY(y, 0, 31, 0, 0.1)
                        End If
                        y = NationalInstruments.Analysis.Math.ArrayOperation.LinearEvaluation1D(Ph5, 180 / PI, 0)
                        led1 = GroupBox1.Controls.Item("Led" & 5)
                        If led1.Value Then
                            Me.WaveformGraph2.Plots(1).PlotY(y, 0, 31, 0, 0.1)
                        End If
                        y = NationalInstruments.Analysis.Math.ArrayOperation.LinearEvaluation1D(Ph6, 180 / PI, 0)
                        led1 = GroupBox1.Controls.Item("Led" & 6)
                        If led1.Value Then
                            Me.WaveformGraph2.Plots(2).PlotY(y, 0, 31, 0, 0.1)
                        End If
                    End If
            End Select
        Catch ex As Exception
            ' Any exception stops drawing at that point, so curves already plotted stay visible
            ' under the error message.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "绘图失败")
        End Try
    End Sub

    ''' <summary>
    ''' Shows a single run n. Values 1–5 select that run's arrays, and any other n falls to Case
    ''' Else and uses run 6 data while still checking Led n. An FP containing "F" draws magnitude
    ''' and one containing "P" draws phase. With the default "FP" both blocks run in order into
    ''' Plots(0), so the phase curve, captions and text are what remain.
    ''' </summary>
    Public Sub ShowFPn(ByVal n As Integer, Optional ByVal FP As String = "FP")
        Dim led1 As NationalInstruments.UI.WindowsForms.Led
        ' The Led lookup sits outside any Try and before ClearData, so a missing Led throws to the
        ' caller with the old curves still shown.
        led1 = GroupBox1.Controls.Item("Led" & n)
        Me.WaveformGraph2.ClearData()
        If led1.Value Then
            Me.WaveformGraph2.Visible = True
            tormerel_graph0 = New TORMEREL_Graph_Menu(WaveformGraph2) '开始之前进行数据初始化
            Dim y() As Double
            Dim ys() As Double
            Select Case n
                Case 1

                    y = NationalInstruments.Analysis.Math.ArrayOperation.LinearEvaluation1D(Ph1, 180 / PI, 0)
                    ' Cloning keeps the dB conversion below from altering the shared magnitude
                    ' arrays. The phase arrays are already new results of LinearEvaluation1D.
                    ys = mag1.Clone
                Case 2
                    y = NationalInstruments.Analysis.Math.ArrayOperation.LinearEvaluation1D(Ph2, 180 / PI, 0)
                    ys = Mag2.Clone
                Case 3
                    y = NationalInstruments.Analysis.Math.ArrayOperation.LinearEvaluation1D(Ph3, 180 / PI, 0)
                    ys = Mag3.Clone
                Case 4
                    y = NationalInstruments.Analysis.Math.ArrayOperation.LinearEvaluation1D(Ph4, 180 / PI, 0)
                    ys = Mag4.Clone
                Case 5
                    y = NationalInstruments.Analysis.Math.ArrayOperation.LinearEvaluation1D(Ph5, 180 / PI, 0)
                    ys = Mag5.Clone
                Case Else
                    y = NationalInstruments.Analysis.Math.ArrayOperation.LinearEvaluation1D(Ph6, 180 / PI, 0)
                    ys = Mag6.Clone
            End Select
            ' Each sample becomes 20·log10(ratio); for example, 2.0 gives about 6.02 dB and 1.0
            ' gives 0 dB. A zero ratio gives negative infinity.
            If FPdb Then
                Dim i As Integer
                For i = 0 To ys.GetUpperBound(0)
                    ys(i) = 20 * Log10(ys(i))
                Next
                Me.WaveformGraph2.YAxes(0).Caption = "r/θ 幅值比 dB"
            Else
                Me.WaveformGraph2.YAxes(0).Caption = "r/θ 幅值比"
            End If
            Dim ts2 As String = ""
            ' InStr with CompareMethod.Text matches "F" anywhere in FP in either case, so "F", "f"
            ' and "FP" all draw magnitude.
            If InStr(FP, "F", CompareMethod.Text) > 0 Then
                '绘制幅频分析曲线
                Me.WaveformGraph2.Plots(0).PlotY(ys, 0, 31, 0, 0.1)
                WaveformGraph2.Caption = "幅频特性曲线"
                ' The first sample is the 0 Hz gain. The resonance frequency is the index of the
                ' largest sample times the 0.1 Hz step used by PlotY; a peak at index 12 gives
                ' 1.20 Hz.
                Dim xmin As Double = ys(0)
                Dim f0 As Double = NationalInstruments.Analysis.Math.ArrayOperation.GetIndexOfMax(ys) * 0.1
                Dim max As Double
                ' The peak level is the maximum relative to the 0 Hz sample in dB, and both
                ' branches give the same figure. For example, with max 2.0 and first 1.0, the dB
                ' branch has 6.02 − 0 and the ratio branch has 20·log10(2.0/1.0); either way it
                ' reads 6.02 dB, with a gain of 0.00 dB.
                If FPdb Then
                    max = NationalInstruments.Analysis.Math.ArrayOperation.GetMax(ys) - xmin
                Else
                    max = 20 * Log10(NationalInstruments.Analysis.Math.ArrayOperation.GetMax(ys) / xmin)
                    xmin = 20 * Log10(xmin)
                End If
                ts2 = "0Hz的增益：" & xmin.ToString("0.00") & " dB"

                ts2 = ts2 & vbCrLf & "谐振频率：" & f0.ToString("0.00") & "Hz" & vbTab & "谐振峰水平：" & max.ToString("0.00") & "dB"
                ' The summary is kept in the graph's Tag and also sent to the status label below.
                Me.WaveformGraph2.Tag = ts2
            End If
            If InStr(FP, "P", CompareMethod.Text) > 0 Then
                Me.WaveformGraph2.Plots(0).PlotY(y, 0, 31, 0, 0.1)
                '绘制相频分析曲线
                Me.WaveformGraph2.YAxes(0).Caption = "滞后相位角"
                Me.WaveformGraph2.Caption = "相频特性曲线"
                Dim i As Double
                ' Phase is read at index 5 (0.5 Hz) when ComboBox2's selected index is above 2,
                ' and at index 10 (1.0 Hz) otherwise. The Double i is converted to an integer
                ' index.
                If ComboBox2.SelectedIndex > 2 Then
                    i = 5
                Else
                    i = 10
                End If
                ' For example, a y(10) of -45.3 reads "相位滞后角：-45.30°".
                ts2 = "相位滞后角：" & y(i).ToString("0.00") & "°"
                Me.WaveformGraph2.Tag = ts2
            End If
            ' The line break becomes five spaces for the single-line label. If FP holds neither
            ' letter, ts2 is still "", which clears the label.
            ToolStripStatusLabel2.Text = Replace(ts2, vbCrLf, Space(5))
        Else
            ' Reached when the run's Led is off. The graph has already been cleared.
            MsgBox("该次实验数据还没有识别！")

        End If
    End Sub

    ''' <summary>
    ''' Returns to the original data view. It hides WaveformGraph2, rebinds tormerel_graph0 to
    ''' WaveformGraph1, replots the five fenxi arrays into Plots(0)–Plots(4), and adds cursors in
    ''' magenta through tormerel_graph0.
    ''' </summary>
    Private Sub ToolStripMenuItem18_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem18.Click
        Try
            Me.WaveformGraph2.Visible = False
            tormerel_graph0 = New TORMEREL_Graph_Menu(WaveformGraph1) '开始之前进行数据初始化
            Me.WaveformGraph1.Plots(1).PlotY(fenxi_data1)
            Me.WaveformGraph1.Plots(0).PlotY(fenxi_data0)
            Me.WaveformGraph1.Plots(2).PlotY(fenxi_data2)
            Me.WaveformGraph1.Plots(3).PlotY(fenxi_data3)
            Me.WaveformGraph1.Plots(4).PlotY(fenxi_Mark)
            Cursor = Cursors.Arrow
            Me.tormerel_graph0.AddCursors(2, Color.FromArgb(255, 0, 255), 0)
            ' Set only after every plot and the cursor call succeed; an exception earlier leaves
            ' the flag unchanged.
            isOrigDataPlots = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "绘图失败")
        End Try
    End Sub

    ''' <summary>
    ''' Appends six values to a daily result file. Only the three left-side boxes (76, 80, 78) must
    ''' be non-blank; the right-side boxes are appended whatever they hold.
    ''' </summary>
    Private Sub 保存ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存ToolStripMenuItem.Click
        If Trim(Me.TextBox76.Text) = "" Or Trim(Me.TextBox80.Text) = "" Or Trim(Me.TextBox78.Text) = "" Then
            MsgBox("实验没做完整！")
            Exit Sub
        End If
        ' The path is the startup folder, then pinfen\, then today's date as yyyy-MM-dd, then
        ' "alltest.ini", giving one file per day. If the pinfen folder is absent, WriteAllText
        ' throws and the Catch reports it.
        Dim pathB As String = Application.StartupPath + "\pinfen\" & Format(Now.Date, "yyyy-MM-dd") & "alltest.ini"
        Dim ttlname As String = ""
        Dim value As String
        Try
            Dim filer As FileInfo
            filer = New FileInfo(pathB)
            ' A new file is seeded with the text "Result" so that it exists before the first key
            ' is read.
            If Not filer.Exists Then
                My.Computer.FileSystem.WriteAllText(pathB, "Result", False)
            End If
            ' Each key in section Lab3-ZJMC is read, then extended and written back. An existing
            ' "1.2;1.3" plus a new 1.4 becomes "1.2;1.3;1.4", while an empty key takes just the
            ' new value. Labelshow serves as scratch space and is left showing the last key read,
            ' a_R's previous value.
            ttlname = Rini.GetKey("Lab3-ZJMC", "f_L", pathB)
            Labelshow.Text = Trim(ttlname)
            If Len(Labelshow.Text) = 0 Then
                value = Trim(TextBox76.Text)
            Else
                value = Labelshow.Text + ";" + Trim(TextBox76.Text)
            End If
            Rini.SetKey("Lab3-ZJMC", "f_L", value, pathB)

            ttlname = Rini.GetKey("Lab3-ZJMC", "d_L", pathB)
            Labelshow.Text = Trim(ttlname)
            If Len(Labelshow.Text) = 0 Then
                value = Trim(TextBox80.Text)
            Else
                value = Labelshow.Text + ";" + Trim(TextBox80.Text)
            End If
            Rini.SetKey("Lab3-ZJMC", "d_L", value, pathB)
            ttlname = Rini.GetKey("Lab3-ZJMC", "a_L", pathB)
            Labelshow.Text = Trim(ttlname)
            If Len(Labelshow.Text) = 0 Then
                value = Trim(TextBox78.Text)
            Else
                value = Labelshow.Text + ";" + Trim(TextBox78.Text)
            End If
            Rini.SetKey("Lab3-ZJMC", "a_L", value, pathB)

            ' The right-side keys f_R, d_R and a_R take TextBox77, TextBox81 and TextBox79,
            ' matching the left-side order of 76, 80 and 78.
            ttlname = Rini.GetKey("Lab3-ZJMC", "f_R", pathB)
            Labelshow.Text = Trim(ttlname)
            If Len(Labelshow.Text) = 0 Then
                value = Trim(TextBox77.Text)
            Else
                value = Labelshow.Text + ";" + Trim(TextBox77.Text)
            End If
            Rini.SetKey("Lab3-ZJMC", "f_R", value, pathB)

            ttlname = Rini.GetKey("Lab3-ZJMC", "d_R", pathB)
            Labelshow.Text = Trim(ttlname)
            If Len(Labelshow.Text) = 0 Then
                value = Trim(TextBox81.Text)
            Else
                value = Labelshow.Text + ";" + Trim(TextBox81.Text)
            End If
            Rini.SetKey("Lab3-ZJMC", "d_R", value, pathB)
            ttlname = Rini.GetKey("Lab3-ZJMC", "a_R", pathB)
            Labelshow.Text = Trim(ttlname)
            If Len(Labelshow.Text) = 0 Then
                value = Trim(TextBox79.Text)
            Else
                value = Labelshow.Text + ";" + Trim(TextBox79.Text)
            End If
            Rini.SetKey("Lab3-ZJMC", "a_R", value, pathB)
            MsgBox("存储成功！")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "存储失败")
        End Try
    End Sub

    ''' <summary>
    ''' Same read-append-write sequence as the daily save, but into a file the user picks.
    ''' </summary>
    Private Sub 另存为ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 另存为ToolStripMenuItem.Click
        If Trim(Me.TextBox76.Text) = "" Or Trim(Me.TextBox80.Text) = "" Or Trim(Me.TextBox78.Text) = "" Then
            MsgBox("实验没做完整！")
            Exit Sub
        End If
        Me.SaveFileDialog1.Filter = "设置文件(*.ini)|*.ini"
        Me.SaveFileDialog1.InitialDirectory = Application.StartupPath & "\pinfen"
        Dim f As Integer = Me.SaveFileDialog1.ShowDialog()
        ' A ShowDialog result of 2 is DialogResult.Cancel, which aborts without writing.
        If f = 2 Then Exit Sub
        Dim pathB As String = Me.SaveFileDialog1.FileName
        Dim ttlname As String = ""
        Dim value As String
        Try
            Dim filer As FileInfo
            filer = New FileInfo(pathB)
            ' A picked file that does not exist yet is seeded the same way as the daily file.
            If Not filer.Exists Then
                My.Computer.FileSystem.WriteAllText(pathB, "Result", False)
            End If
            ttlname = Rini.GetKey("Lab3-ZJMC", "f_L", pathB)
            Labelshow.Text = Trim(ttlname)
            If Len(Labelshow.Text) = 0 Then
                value = Trim(TextBox76.Text)
            Else
                value = Labelshow.Text + ";" + Trim(TextBox76.Text)
            End If
            Rini.SetKey("Lab3-ZJMC", "f_L", value, pathB)

            ttlname = Rini.GetKey("Lab3-ZJMC", "d_L", pathB)
            Labelshow.Text = Trim(ttlname)
            If Len(Labelshow.Text) = 0 Then
                value = Trim(TextBox80.Text)
            Else
                value = Labelshow.Text + ";" + Trim(TextBox80.Text)
            End If
            Rini.SetKey("Lab3-ZJMC", "d_L", value, pathB)
            ttlname = Rini.GetKey("Lab3-ZJMC", "a_L", pathB)
            Labelshow.Text = Trim(ttlname)
            If Len(Labelshow.Text) = 0 Then
                value = Trim(TextBox78.Text)
            Else
                value = Labelshow.Text + ";" + Trim(TextBox78.Text)
            End If
            Rini.SetKey("Lab3-ZJMC", "a_L", value, pathB)

            ttlname = Rini.GetKey("Lab3-ZJMC", "f_R", pathB)
            Labelshow.Text = Trim(ttlname)
            If Len(Labelshow.Text) = 0 Then
                value = Trim(TextBox77.Text)
            Else
                value = Labelshow.Text + ";" + Trim(TextBox77.Text)
            End If
            Rini.SetKey("Lab3-ZJMC", "f_R", value, pathB)

            ttlname = Rini.GetKey("Lab3-ZJMC", "d_R", pathB)
            Labelshow.Text = Trim(ttlname)
            If Len(Labelshow.Text) = 0 Then
                value = Trim(TextBox81.Text)
            Else
                value = Labelshow.Text + ";" + Trim(TextBox81.Text)
            End If
            Rini.SetKey("Lab3-ZJMC", "d_R", value, pathB)
            ttlname = Rini.GetKey("Lab3-ZJMC", "a_R", pathB)
            Labelshow.Text = Trim(ttlname)
            If Len(Labelshow.Text) = 0 Then
                value = Trim(TextBox79.Text)
            Else
                value = Labelshow.Text + ";" + Trim(TextBox79.Text)
            End If
            Rini.SetKey("Lab3-ZJMC", "a_R", value, pathB)
            MsgBox("存储成功！")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "存储失败")
        End Try
    End Sub

    ''' <summary>
    ''' Opens bzdoc\3.pdf under the startup folder with the system's default handler. There is no
    ''' Try, so a missing file or handler throws out of the click handler.
    ''' </summary>
    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        Dim filename As String = Application.StartupPath & "\bzdoc\3.pdf"
        System.Diagnostics.Process.Start(filename)
    End Sub

    ''' <summary>
    ''' Clicking the label toggles Plots(0), and the label turns gray while the plot is hidden.
    ''' Changing the Y axis mode to AutoScaleLoose and back to AutoScaleExact makes the axis rescale
    ''' after the toggle.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        Me.WaveformGraph1.Plots(0).Visible = Not Me.WaveformGraph1.Plots(0).Visible
        Label1.ForeColor = IIf(Me.WaveformGraph1.Plots(0).Visible, Color.Black, Color.Gray)
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleExact
    End Sub

    ''' <summary>
    ''' Same toggle for Plots(1), which holds fenxi_data1 after ToolStripMenuItem18_Click.
    ''' </summary>
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        Me.WaveformGraph1.Plots(1).Visible = Not Me.WaveformGraph1.Plots(1).Visible
        Label2.ForeColor = IIf(Me.WaveformGraph1.Plots(1).Visible, Color.Black, Color.Gray)
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleExact
    End Sub

    ''' <summary>
    ''' Same toggle for Plots(2).
    ''' </summary>
    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        Me.WaveformGraph1.Plots(2).Visible = Not Me.WaveformGraph1.Plots(2).Visible
        Label3.ForeColor = IIf(Me.WaveformGraph1.Plots(2).Visible, Color.Black, Color.Gray)
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleExact
    End Sub

    ''' <summary>
    ''' Label42 controls Plots(3). Plots(4), which holds the mark data, has no label toggle here.
    ''' </summary>
    Private Sub Label42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label42.Click
        Me.WaveformGraph1.Plots(3).Visible = Not Me.WaveformGraph1.Plots(3).Visible
        Label42.ForeColor = IIf(Me.WaveformGraph1.Plots(3).Visible, Color.Black, Color.Gray)
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleExact
    End Sub

    ''' <summary>
    ''' Each of these four items shows the magnitude curve of left-side runs 1–4 through ShowFPn
    ''' with "F", so the status text gives the gain and resonance.
    ''' </summary>
    Private Sub 左向第一次ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 左向第一次ToolStripMenuItem.Click
        ShowFPn(1, "F")
    End Sub

    Private Sub 左向第二次ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 左向第二次ToolStripMenuItem.Click
        ShowFPn(2, "F")
    End Sub

    Private Sub 左向第三次ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 左向第三次ToolStripMenuItem.Click
        ShowFPn(3, "F")
    End Sub

    Private Sub 左向第四次ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 左向第四次ToolStripMenuItem.Click
        ShowFPn(4, "F")
    End Sub

End Class
