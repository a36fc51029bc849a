Imports NationalInstruments.UI.WindowsForms
Imports TORMEREL

''' <summary>
''' All tests share one recording, written by MakeRecording when the class is first used; RunLeft
''' imports it and, for each run, places the cursors and presses that run's button.
''' </summary>
Public Class Frm4Tests
    ' Three left-turn runs, 7 s apart: yaw rate held at 20 °/s, released at 1 s, then a damped
    ' oscillation (1 Hz, ζ 0.45) settling to a residual of 1.0, 1.5 and 2.0 °/s.
    Private Const Dt As Double = 0.02, RunLength As Double = 7, Release As Double = 1
    ''' <summary>
    ''' Decay rate ζ·ωn, with ωn set so the damped frequency is exactly 1 Hz: 0.45·2π/√0.7975 ≈ 3.17
    ''' per second.
    ''' </summary>
    Private Shared ReadOnly Sigma As Double = 0.45 * 2 * Math.PI / Math.Sqrt(1 - 0.45 ^ 2)
    ''' <summary>
    ''' Shared initialisers run in written order, so File must stay below Sigma, because
    ''' MakeRecording samples Yaw, which reads Sigma.
    ''' </summary>
    Private Shared ReadOnly File As String = MakeRecording()

    Private Shared Function Residual(ByVal k As Integer) As Double
        Return 1 + 0.5 * k
    End Function

    ''' <summary>
    ''' k picks the run and s is the time since its release; t = 3 gives k = 0, s = 2 and 1 +
    ''' 19·e^(−6.33) ≈ 1.03 °/s.
    ''' </summary>
    Private Shared Function Yaw(ByVal t As Double) As Double
        Dim k As Integer = CInt(Math.Floor(t / RunLength))
        Dim s As Double = t - k * RunLength - Release
        If s < 0 Then Return 20
        Dim w As Double = 2 * Math.PI
        ' At s = 0 the bracket is 1, so the curve leaves 20 °/s without a jump; at s = 0.5 it lies
        ' (20 − residual)·e^(−σ/2) below the residual.
        Return Residual(k) + (20 - Residual(k)) * Math.Exp(-Sigma * s) * (Math.Cos(w * s) + Sigma / w * Math.Sin(w * s))
    End Function

    Private Shared Function MakeRecording() As String
        Dim n As Integer = CInt(3 * RunLength / Dt)
        ' At 50 km/h, ay is 50/3.6 m/s times the yaw rate in rad/s, which comes to about 4.85 m/s²
        ' at 20 °/s.
        Return Recording.WriteTxt("frm4.txt", {"v", "steer", "ay", "yaw"}, Dt,
                                  Recording.Signal(n, Dt, Function(t) 50),
                                  Recording.Signal(n, Dt, Function(t) 4.5 * Yaw(t)),
                                  Recording.Signal(n, Dt, Function(t) 50 / 3.6 * Yaw(t) * Math.PI / 180),
                                  Recording.Signal(n, Dt, Function(t) Yaw(t)))
    End Function

    ''' <summary>Opens Frm4 as FrmMain does, imports the recording and runs left-turn runs 1 to n.</summary>
    Private Shared Function RunLeft(ByVal n As Integer) As Frm4
        Dim f As Frm4 = TORMEREL.My.MyProject.Forms.Frm4
        f.Show()
        Recording.Import(f.所有数据ToolStripMenuItem, File, 1, 2, 3, 4)
        Dim g As WaveformGraph = Ui.Field(f, "WaveformGraph1")
        For k As Integer = 0 To n - 1
            If k > 0 Then Ui.Click(f.ToolStripMenuItem2)
            ' Release sample of run k is 50, 400 or 750; cursor 2 lands 2 s later and cursor 1 5 s
            ' later, both still inside the same 7 s run.
            Dim start As Double = (k * RunLength + Release) / Dt
            g.Cursors(0).XPosition = start
            g.Cursors(2).XPosition = start + 2 / Dt
            g.Cursors(1).XPosition = start + 5 / Dt
            Ui.Click(f.GroupBox1.Controls("Button" & (k + 1)))
        Next
        Return f
    End Function

    <Fact>
    Public Sub ImportDrawsTheFourChannelsWithThreeCursors()
        Ui.Run(Sub()
                   Dim f As Frm4 = RunLeft(0)
                   Dim g As WaveformGraph = Ui.Field(f, "WaveformGraph1")
                   Assert.Equal(File, f.ToolStripTextBox2.Text)
                   Assert.Equal(Dt, f.Numericdt.Value, 9)
                   Assert.Equal(Yaw(3), g.Plots(3).GetYData()(CInt(3 / Dt)), 9)
                   Assert.Equal(3, g.Cursors.Count)
                   Assert.Equal(4US, TORMEREL.My.MySettings.Default.S43)
               End Sub)
    End Sub

    <Fact>
    Public Sub RunGivesResidualYawRateAndTimes()
        Ui.Run(Sub()
                   Dim f As Frm4 = RunLeft(1)
                   Assert.Equal("2.00", f.TextBox3.Text)
                   Assert.Equal("1.00", f.TextBox9.Text)
                   Assert.Equal("1.00", f.TextBox16.Text)
                   ' The overshoot past the residual, as a percentage of the step, is 100·e^(−σ/2)
                   ' ≈ 20.5, compared to one decimal.
                   Assert.Equal(100 * Math.Exp(-Sigma / 2), Val(f.TextBox22.Text), 1)
               End Sub)
    End Sub

    <Fact>
    Public Sub SideWritesItsFiguresToResultIni()
        Dim ini As String = Path.Combine(Application.StartupPath, "result.ini")
        ' The file is restored in Finally, so a failed assertion still leaves the shipped file as
        ' it was.
        Dim shipped As String = IO.File.ReadAllText(ini)
        Try
            Ui.Run(Sub()
                       Dim f As Frm4 = TORMEREL.My.MyProject.Forms.Frm4
                       f.Show()
                       Ui.Click(f.RadioButton2)
                       RunLeft(3)
                       ' This is the mean residual of the three runs, (1.0 + 1.5 + 2.0) / 3.
                       Assert.Equal("1.50", f.TextBox12.Text)
                       Dim lines() As String = IO.File.ReadAllLines(ini)
                       Dim i As Integer = Array.IndexOf(lines, "[转向回正性试验]")
                       Assert.Equal({"HDr:1.50", "HEr:" & f.TextBox37.Text, "Gdi:高速实验"}, lines.Skip(i + 4).Take(3))
                   End Sub)
        Finally
            IO.File.WriteAllText(ini, shipped)
        End Try
    End Sub
End Class
