' Checks Frm5 on one synthetic lap of the wheel with known torque and angle extremes. OpenWithRuns
' sets AutoFXP and imports the lap. For each requested run it spans all 201 samples with the
' cursors, presses that run's button and returns to the original data. The tests then read the
' form's text boxes, its M–θ graph, the report5.doc bookmarks and the ini files.
Imports TORMEREL

Public Class Frm5Tests
    ' One lap of the wheel in 10 s: θ = 300·sin, M = 3·sin plus 0.5 N·m of friction against the turn, v = 10.
    Private Shared ReadOnly Lap As String = Recording.WriteTxt("frm5.txt", {"M", "theta", "v"}, 0.05,
        Recording.Signal(201, 0.05, Function(t) Math.Round(3 * Math.Sin(0.2 * Math.PI * t) + 0.5 * Math.Sign(Math.Round(Math.Cos(0.2 * Math.PI * t), 9)), 4)),
        Recording.Signal(201, 0.05, Function(t) Math.Round(300 * Math.Sin(0.2 * Math.PI * t), 3)),
        Recording.Signal(201, 0.05, Function(t) 10.0))

    ''' <summary>Opens Frm5 as FrmMain does, imports the lap and identifies it as the given runs.</summary>
    Private Shared Function OpenWithRuns(ByVal ParamArray runs() As Integer) As Frm5
        TORMEREL.My.MySettings.Default.AutoFXP = "40"
        Dim f As Frm5 = TORMEREL.My.MyProject.Forms.Frm5
        f.Show()
        Recording.Import(f.所有数据ToolStripMenuItem, Lap, 1, 2, 3)
        For Each run As Integer In runs
            f.WaveformGraph1.Cursors(0).XPosition = 0
            f.WaveformGraph1.Cursors(1).XPosition = 200
            ' Runs 1 to 3 map to button12, Button13 and Button14. Each run starts from the
            ' original data, which the following menu click restores.
            Ui.Click({f.button12, f.Button13, f.Button14}(run - 1))
            Ui.Click(f.返回原始数据ToolStripMenuItem)
        Next
        Return f
    End Function

    <Fact>
    Public Sub RunGivesMaxTorqueAngleMaximaAndSpeed()
        Ui.Run(Sub()
                   Dim f As Frm5 = OpenWithRuns(1)
                   Assert.True(f.Led4.Value)
                   ' The torque maximum comes from t = 2.45 s: 3·0.99951 + 0.5 ≈ 3.4985, shown as
                   ' 3.50, because at 2.5 s the friction sign is 0.
                   Assert.Equal("3.50", f.TextBox14.Text)
                   Assert.Equal("300.00", f.TextBox16.Text)
                   Assert.Equal("300.00", f.TextBox17.Text)
                   Assert.Equal("10.00", f.TextBox21.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub MThetaCurveShowsTheLap()
        Ui.Run(Sub()
                   Dim f As Frm5 = OpenWithRuns(1)
                   Ui.Click(f.ToolStripMenuItem2)
                   Assert.True(f.complexGraph.Visible)
                   Dim curve = f.complexGraph.Plots(0).GetComplexData()
                   Assert.Equal(201, curve.Length)
                   Assert.Equal(300, curve.Max(Function(c) c.Real), 3)
                   Assert.Equal(-300, curve.Min(Function(c) c.Real), 3)
                   ' Each point holds the angle as its real part and the torque as its imaginary
                   ' part.
                   Assert.Equal(3.5, curve.Max(Function(c) c.Imaginary), 2)

                   ' No second run identified yet, as after a fresh start.
                   dataAnalysis.SetData(2, Nothing)
                   ' With run 2 cleared, this click is expected to refuse and show its message
                   ' box, which Ui answers with the first button and records in Messages.
                   Ui.Click(f.ToolStripMenuItem9)
                   Assert.Contains("没有识别数据或识别的数据不够，请检查！", Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub ReportAndScoringFilesHoldTheResults()
        Ui.Run(Sub()
                   Dim day As String = Path.Combine(Application.StartupPath, "pinfen", Format(Now.Date, "yyyy-MM-dd") & "alltest.ini")
                   Dim chosen As String = Path.Combine(Recording.Folder, "frm5.ini")
                   ' Both ini files are deleted first, so the keys read below come from this
                   ' test's saves.
                   IO.File.Delete(day) : IO.File.Delete(chosen)
                   Dim f As Frm5 = OpenWithRuns(1, 2, 3)
                   Assert.Equal("17.50", f.TextBox5.Text)
                   Ui.Click(f.Button6)
                   Dim report As String() = IO.File.ReadAllLines(Path.Combine(Application.StartupPath, "report5.doc"))
                   Assert.Contains("Mmax3" & vbTab & "3.50", report)
                   Assert.Contains("LMax2" & vbTab & "300.00", report)
                   Assert.Contains("avgV3" & vbTab & "10.00", report)
                   Assert.Contains("avgF" & vbTab & "17.50", report)
                   Assert.True(IO.File.Exists(Path.Combine(Application.StartupPath, "report5_pic1.png")))
                   ' The three amplitude curves follow one another at pic0.
                   Assert.Contains("pic0" & vbTab & "report5_pic0.png report5_pic0_2.png report5_pic0_3.png", report)
                   Ui.Click(f.保存ToolStripMenuItem)
                   ' The path is queued only after 保存, so that click must open no file dialog; an
                   ' unanswered one would be closed and logged in Messages, breaking the final
                   ' check.
                   Ui.AnswerFile(chosen)
                   Ui.Click(f.另存为ToolStripMenuItem)
                   For Each ini As String In {day, chosen}
                       Assert.Equal(f.TextBox8.Text, Rini.GetKey("Lab5-ZXQBX", "Fs", ini))
                       Assert.Equal("17.50", Rini.GetKey("Lab5-ZXQBX", "Fm", ini))
                   Next
                   Assert.Equal({"存储成功", "存储成功"}, Ui.Messages)
               End Sub)
    End Sub
End Class
