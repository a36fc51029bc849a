Imports NationalInstruments.UI.WindowsForms
Imports TORMEREL

Public Class Frm12Tests
    ' 30 s at 100 Hz: steering 100° sweeping 0.1 to 6 Hz; torque, lateral acceleration, yaw rate
    ' and roll follow it through K / (1 + τs) with τ = 1/2π s, so at 1 Hz the gain is K/√2 and the
    ' phase delay 1/8 s.
    Private Const N As Integer = 3000, Dt As Double = 0.01
    Private Shared ReadOnly Gains() As Double = {0.05, 0.01, 0.2, 0.03}
    Private Shared ReadOnly File As String = MakeRecording()

    Private Shared Function MakeRecording() As String
        Dim steer() As Double = Recording.Signal(N, Dt, Function(t) 100 * Math.Sin(2 * Math.PI * (0.1 * t + 5.9 * t * t / (2 * N * Dt))))
        Dim a As Double = Dt * 2 * Math.PI, out(3)() As Double
        For c As Integer = 0 To 3
            out(c) = New Double(N - 1) {}
            For i As Integer = 1 To N - 1 ' the system discretised by the trapezoid rule
                out(c)(i) = ((1 - a / 2) * out(c)(i - 1) + Gains(c) * a / 2 * (steer(i) + steer(i - 1))) / (1 + a / 2)
            Next
        Next
        Return Recording.WriteTxt("frm12.txt", {"v", "steer", "torque", "ay", "yaw", "roll"}, Dt,
                                  Recording.Signal(N, Dt, Function(t) 80), steer, out(0), out(1), out(2), out(3))
    End Function

    ''' <summary>Opens Frm12 as FrmMainISO does, imports the recording and takes all of it as runs 1 to count.</summary>
    Private Shared Function Runs(ByVal count As Integer) As Frm12
        Dim f As Frm12 = TORMEREL.My.MyProject.Forms.Frm12
        f.Show()
        Recording.Import(f.所有数据ToolStripMenuItem, File, 1, 2, 3, 4, 5, 6)
        Dim g As WaveformGraph = Ui.Field(f, "WaveformGraph1")
        For k As Integer = 1 To count
            If k > 1 Then Ui.Click(f.ToolStripMenuItem2) ' 返回原始数据
            g.Cursors(0).XPosition = 0
            g.Cursors(1).XPosition = N - 1
            Ui.Click(f.GroupBox1.Controls("Button" & k))
        Next
        Return f
    End Function

    <Fact>
    Public Sub SweepGivesGainAndDelayAt1HzAndTheirMeans()
        Ui.Run(Sub()
                   Dim f As Frm12 = Runs(3)
                   For Each c As Integer In {1, 4}
                       Assert.InRange(Val(f.DataGridView1.Item(c, 3).Value), 123, 127) ' yaw rate delay at 1 Hz, ms
                       Assert.InRange(Val(f.DataGridView1.Item(c, 4).Value), 123, 127) ' lateral acceleration
                   Next
                   ' A first-order system peaks at the lowest frequency kept, 0.2 Hz.
                   Assert.Equal("0.20", f.DataGridView1.Item(1, 7).Value)
                   ' The lateral acceleration gain falls 3 dB below its 0.2 Hz estimate by 0.7 Hz.
                   Assert.Equal("0.70", f.DataGridView1.Item(1, 9).Value)
                   Ui.Click(f.第一次ToolStripMenuItem1) ' 横摆角速度频率响应特性
                   Assert.InRange(f.Chart1.Series(0).Points(8).YValues(0), 0.139, 0.144) ' 0.2/√2
                   Assert.InRange(f.Chart1.Series(2).Points(8).YValues(0), 0.99, 1) ' coherence
                   Ui.Click(f.第一次ToolStripMenuItem) ' 功率谱密度
                   Assert.Equal("横摆角速度", f.Chart1.Series(0).Name)
                   Assert.True(f.Chart1.Series(0).Points(8).YValues(0) > 0)
               End Sub)
    End Sub

    <Fact>
    Public Sub ReportHoldsTheGridAndTheGraph()
        Ui.Run(Sub()
                   Dim f As Frm12 = Runs(3)
                   Recording.AssertIsoReport(12, f.Button16, f.DataGridView1)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExcelButtonExportsTheSixChannels()
        Ui.Run(Sub()
                   Dim f As Frm12 = Runs(0)
                   Dim target As String = Path.Combine(Recording.Folder, "frm12.xls")
                   IO.File.Delete(target)
                   Ui.AnswerFile(target)
                   Ui.Click(f.ToolStripButton8)
                   Assert.Equal(8, IO.File.ReadAllLines(target).Last().Split(ControlChars.Tab).Length) ' 序号, 时间 and six channels
                   Assert.Contains(IO.File.ReadAllLines(target), Function(l) l.Contains(vbTab & "CH01:") AndAlso l.Contains("(km/h)" & vbTab & "CH02:") AndAlso l.Contains("CH06:"))
               End Sub)
    End Sub
End Class
