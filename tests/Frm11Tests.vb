Imports NationalInstruments.UI.WindowsForms
Imports TORMEREL

Public Class Frm11Tests
    ' 301 samples at 0.01 s; the run is samples 50..249 (2.00 s). Speed 70 + |i - 150| / 10 km/h:
    ' 80 entering, 70 in the middle, 79.8 at the last sample the exit window reads. The other
    ' channels are a·sin(2π(i - 50)/100), peak a inside the run, twice that outside it.
    Private Shared ReadOnly File As String = MakeRecording()

    Private Shared Function Wave(ByVal a As Double) As Double()
        Return Recording.Signal(301, 1, Function(i) If(i < 50 Or i > 249, 2, 1) * a * Math.Sin(2 * Math.PI * (i - 50) / 100))
    End Function

    Private Shared Function MakeRecording() As String
        Return Recording.WriteTxt("frm11.txt", {"v", "steer", "torque", "ay", "yaw", "roll"}, 0.01,
                                  Recording.Signal(301, 1, Function(i) 70 + Math.Abs(i - 150) / 10),
                                  Wave(90), Wave(4), Wave(6), Wave(15), Wave(2.5))
    End Function

    ''' <summary>Opens Frm11 as FrmMainISO does, imports the recording and takes samples 50..249 as the run.</summary>
    Private Shared Function Run() As Frm11
        Dim f As Frm11 = TORMEREL.My.MyProject.Forms.Frm11
        f.Show()
        Recording.Import(f.所有数据ToolStripMenuItem, File, 1, 2, 3, 4, 5, 6)
        Dim g As WaveformGraph = Ui.Field(f, "WaveformGraph1")
        g.Cursors(0).XPosition = 50
        g.Cursors(1).XPosition = 249
        Ui.Click(f.Button1)
        Return f
    End Function

    <Fact>
    Public Sub RunGivesSpeedsTimeAndMaximaAndTheirCurves()
        Ui.Run(Sub()
                   Dim f As Frm11 = Run()
                   Dim expected() As String = {"80.00", "70.00", "79.80", "2.00", "4.00", "90.0", "6.00", "2.50", "15.0"}
                   For r As Integer = 0 To 8
                       Assert.Equal(expected(r), f.DataGridView1.Item(1, r).Value)
                   Next
                   Ui.Click(f.关键数据随时间的变化曲线ToolStripMenuItem)
                   Assert.Equal(200, f.Chart1.Series(1).Points.Count)
                   Assert.Equal(90, f.Chart1.Series(1).Points.Max(Function(p) p.YValues(0)), 6)
                   Assert.Equal(2, f.Chart1.ChartAreas(0).AxisX.Maximum)
               End Sub)
    End Sub

    <Fact>
    Public Sub ReportHoldsTheGridAndTheGraph()
        Ui.Run(Sub()
                   Dim f As Frm11 = Run()
                   Recording.AssertIsoReport(11, f.Button16, f.DataGridView1)
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveButtonExportsTheSixChannels()
        Ui.Run(Sub()
                   Dim f As Frm11 = Run()
                   Ui.Click(f.ToolStripMenuItem2) ' 返回原始数据
                   Dim target As String = Path.Combine(Recording.Folder, "frm11.in")
                   IO.File.Delete(target)
                   Ui.AnswerFile(target)
                   Ui.Click(f.保存SToolStripButton)
                   Dim data(,) As Double = Nothing, n As Integer, rate As Double, sx() As Integer = Nothing, info() As String = Nothing
                   Dim saved As New Csave()
                   Call saved.LoadFile(target, n, rate, data, sx, info)
                   Assert.Equal(6, data.GetLength(0))
                   Assert.Equal({"CH01", "CH02", "CH03", "CH04", "CH05", "CH06"}, saved.Chinfo.Select(Function(c) c.chName.Trim()))
                   Assert.Equal("km/h", saved.Chinfo(0).units.Trim())
               End Sub)
    End Sub
End Class
