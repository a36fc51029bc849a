Imports TORMEREL

''' <summary>
''' Each test imports the same steady-state circle and passes run numbers to OpenWithRuns, which
''' takes the whole 400-sample record as every run. Speed ends at 0.85·39.9 ≈ 33.9 km/h, where R ≈
''' 19.6 m and ay ≈ 4.53 m/s².
''' </summary>
Public Class Frm6Tests
    ' Speed v (km/h) rising 0 → 34 in 40 s on a radius R = 15 + 0.004·v²; ay = V²/R, roll = 0.6·ay, yaw rate V/R.
    Private Shared ReadOnly Speed As Double() = Recording.Signal(400, 0.1, Function(t) 0.85 * t)
    Private Shared ReadOnly Radius As Double() = Speed.Select(Function(v) 15 + 0.004 * v * v).ToArray()
    ''' <summary>
    ''' The index overload pairs each speed with its own radius.
    ''' </summary>
    Private Shared ReadOnly Ay As Double() = Speed.Select(Function(v, i) (v / 3.6) ^ 2 / Radius(i)).ToArray()
    ''' <summary>
    ''' Circle is declared after Speed, Radius and Ay, which it reads, because shared initialisers
    ''' run in written order.
    ''' </summary>
    Private Shared ReadOnly Circle As String = Recording.WriteTxt("frm6.txt", {"yaw", "v", "roll", "ay"}, 0.1,
        Speed.Select(Function(v, i) v / 3.6 / Radius(i) * 180 / Math.PI).ToArray(), Speed,
        Ay.Select(Function(a) 0.6 * a).ToArray(), Ay)
    Private Const Wheelbase As Double = 2.7

    ''' <summary>Opens Frm6 as FrmMain does, imports the circle and identifies it as the runs given (buttons 左1–3, 右1–3).</summary>
    Private Shared Function OpenWithRuns(ByVal ParamArray runs() As Integer) As Frm6
        ' The wheelbase reaches the form through this setting before the form is shown; the U
        ' check below uses the same 2.7 m.
        TORMEREL.My.MySettings.Default.AutoZhouJu = CStr(Wheelbase)
        Dim f As Frm6 = TORMEREL.My.MyProject.Forms.Frm6
        f.Show()
        Recording.Import(f.所有数据ToolStripMenuItem, Circle, 1, 2, 3, 4)
        For Each run As Integer In runs
            f.WaveformGraph1.Cursors(0).XPosition = 0
            f.WaveformGraph1.Cursors(1).XPosition = 399
            ' Run numbers 1–6 index this array, so runs 1–4 press Button2 to Button5, run 5
            ' presses Button7 and run 6 presses Button8.
            Ui.Click({f.Button2, f.Button3, f.Button4, f.Button5, f.Button7, f.Button8}(run - 1))
            Ui.Click(f.返回原始数据ToolStripMenuItem)
        Next
        Return f
    End Function

    <Fact>
    Public Sub RunGivesNeutralSteerPointUnderSteerAndRollGradient()
        Ui.Run(Sub()
                   Dim f As Frm6 = OpenWithRuns(1)
                   Assert.True(f.Led1.Value)
                   ' Roll is 0.6·ay in the record, so the roll gradient reads 0.60.
                   Assert.Equal("0.60", f.TextBox30.Text)
                   ' U is half the difference of axle slip angles, 57.3·L·(1/R0 − 1/R), at ay = 2;
                   ' R0 is the radius of the 20 samples from 10 km/h on.
                   Dim first As Integer = Array.FindIndex(Speed, Function(v) v >= 10)
                   Dim r0 As Double = Radius.Skip(first).Take(20).Average()
                   ' From ay·R = V² and R = 15 + 0.004·3.6²·V², 1/R = (1 − 0.004·3.6²·ay)/15,
                   ' which gives R ≈ 16.74 m at ay = 2 and U ≈ 0.378.
                   Dim u As Double = 180 / Math.PI * Wheelbase * (1 / r0 - (1 - 0.004 * 3.6 ^ 2 * 2) / 15) / 2
                   Assert.InRange(Val(f.TextBox22.Text), u - 0.03, u + 0.03)
                   ' The steer angle grows with ay all through the test: its neutral point lies past it.
                   Assert.InRange(Val(f.TextBox14.Text), Ay.Max(), 10)
               End Sub)
    End Sub

    <Fact>
    Public Sub AllSixRunsKeepTheirDataAndTheReportAndScoringFilesHoldTheResults()
        Ui.Run(Sub()
                   Dim day As String = Path.Combine(Application.StartupPath, "pinfen", Format(Now.Date, "yyyy-MM-dd") & "alltest.ini")
                   Dim chosen As String = Path.Combine(Recording.Folder, "frm6.ini")
                   IO.File.Delete(day) : IO.File.Delete(chosen)
                   ' Run 6 is taken first and then runs 1 to 5, so each run's stored data is
                   ' checked independently of the click order.
                   Dim f As Frm6 = OpenWithRuns(6, 1, 2, 3, 4, 5)
                   For run As Integer = 1 To 6
                       Dim data(,) As Double = Nothing
                       TORMEREL.dataAnalysis.GetData(run, data)
                       ' Every run holds all 400 samples, because the cursors span the whole
                       ' record.
                       Assert.Equal(400, data.GetLength(1))
                   Next
                   Assert.Equal("0.60", f.TextBox33.Text)
                   Assert.Equal("0.60", f.TextBox37.Text)
                   Ui.Click(f.Button6)
                   Dim report As String() = IO.File.ReadAllLines(Path.Combine(Application.StartupPath, "report6.doc"))
                   Assert.Contains("D4" & vbTab & f.TextBox17.Text, report)
                   Assert.Contains("D16" & vbTab & f.TextBox29.Text, report)
                   Assert.Contains("D24" & vbTab & "0.60", report)
                   Assert.True(IO.File.Exists(Path.Combine(Application.StartupPath, "report6_pic6.png")))
                   Ui.Click(f.保存ToolStripMenuItem)
                   Ui.AnswerFile(chosen)
                   Ui.Click(f.另存为ToolStripMenuItem)
                   ' The dated scoring file and the chosen save-as file must carry the same
                   ' values.
                   For Each ini As String In {day, chosen}
                       Assert.Equal(f.TextBox21.Text, Rini.GetKey("Lab6-WTHZ", "an_R", ini))
                       Assert.Equal(f.TextBox25.Text, Rini.GetKey("Lab6-WTHZ", "U_L", ini))
                       Assert.Equal("0.60", Rini.GetKey("Lab6-WTHZ", "K_R", ini))
                   Next
                   Assert.Equal({"存储成功！", "存储成功！"}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub ReferenceRadiusOf60mGivesFiniteResults()
        Ui.Run(Sub()
                   Dim f As Frm6 = OpenWithRuns()
                   ' Over this record the radius spans only 15 to about 19.6 m, so index 6 sets a
                   ' reference the data never reach; the results must still come out finite.
                   f.ComboBox2.SelectedIndex = 6
                   f.WaveformGraph1.Cursors(0).XPosition = 0
                   f.WaveformGraph1.Cursors(1).XPosition = 399
                   Ui.Click(f.Button2)
                   Dim u As Double
                   Assert.True(Double.TryParse(f.TextBox22.Text, u) AndAlso Not Double.IsInfinity(u) AndAlso Not Double.IsNaN(u), f.TextBox22.Text)
                   Ui.Click(f.ToolStripMenuItemT2)
                   Assert.DoesNotContain(f.xyGraph1.Plots(0).GetYData(), Function(y) Double.IsNaN(y) OrElse Double.IsInfinity(y))
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitMenuKeepsTheChannelsAndCloses()
        Ui.Run(Sub()
                   Dim f As Frm6 = OpenWithRuns()
                   ' S63 is zeroed first, so the 4 read after exit can only have been written by
                   ' the exit.
                   TORMEREL.My.MySettings.Default.S63 = 0
                   Ui.Click(f.ToolStripMenuItem8)
                   Assert.True(f.IsDisposed)
                   Assert.Equal(4, CInt(TORMEREL.My.MySettings.Default.S63))
               End Sub)
    End Sub
End Class
