Imports System.Reflection
Imports TORMEREL

''' <summary>Frm2 转向瞬态响应 阶跃, as FrmMain opens it, on one step-steer recording.</summary>
Public Class Frm2Tests
    ' 100 Hz, 300 samples. Steering ramps 0 → 60° over samples 100.5–120.5 (0.2 s): it passes 50 %
    ' between samples 110 and 111. Yaw rate rises from sample 106 to 12°/s at 146 and settles at
    ' 10°/s from 176: above 90 % from 136 (response 0.25 s), peak at 146 (0.35 s), overshoot 20 %.
    ' ay is yaw rate / 5 five samples later (response 0.30 s); roll and sideslip are yaw rate / 5.
    Private Shared ReadOnly File As New Lazy(Of String)(
        Function()
            ' At sample 131 this gives 12 × 25 / 40 = 7.5°/s, the value the arrow-key test reads;
            ' falling 2 per 30 samples from the peak, yaw reaches the floor of 10 at sample 176.
            Dim yaw As Func(Of Double, Double) = Function(i) If(i <= 106, 0, If(i <= 146, 12 * (i - 106) / 40, Math.Max(10, 12 - 2 * (i - 146) / 30)))
            ' Each time t is turned back into a sample index, rounded so that float error in t /
            ' 0.01 cannot shift a sample.
            Dim ch As Func(Of Func(Of Double, Double), Double()) = Function(f) Recording.Signal(300, 0.01, Function(t) f(Math.Round(t / 0.01)))
            ' The channels follow the names: a constant speed of 60, the steering ramp, yaw, then
            ' roll, ay and sideslip scaled from yaw, with ay five samples late.
            Return Recording.WriteTxt("frm2.txt", {"v", "steer", "yaw", "roll", "ay", "beta"}, 0.01,
                ch(Function(i) 60), ch(Function(i) 60 * Math.Min(1, Math.Max(0, (i - 100.5) / 20))), ch(yaw),
                ch(Function(i) yaw(i) / 5), ch(Function(i) yaw(i - 5) / 5), ch(Function(i) yaw(i) / 5))
        End Function)

    Private Shared Function Open() As Frm2
        Dim f As Frm2 = TORMEREL.My.MyProject.Forms.Frm2
        f.Show()
        ' Six columns fill the form's six channel slots in order.
        Recording.Import(f.所有数据ToolStripMenuItem, File.Value, 1, 2, 3, 4, 5, 6)
        Return f
    End Function

    ''' <summary>Selects samples 50–290 of the raw data and clicks a run button.</summary>
    Private Shared Sub Run(ByVal f As Frm2, ByVal button As Button)
        ' Restores the raw data so that the cursor indices address the whole recording.
        Ui.Click(f.ToolStripMenuItem2)
        ' Late binding through Object reaches Cursors without naming the graph type.
        Dim g As Object = Ui.Field(f, "WaveformGraph1")
        ' Samples 50 to 290 cover the ramp, the yaw peak at 146 and the settling at 176.
        g.Cursors(0).XPosition = 50
        g.Cursors(1).XPosition = 290
        Ui.Click(button)
    End Sub

    <Fact>
    Public Sub RunGivesResponseTimePeakTimeAndOvershoot()
        Ui.Run(Sub()
                   Dim f As Frm2 = Open()
                   Run(f, f.Button6)
                   Assert.True(DirectCast(Ui.Field(f, "Led5"), NationalInstruments.UI.WindowsForms.Led).Value)
                   Assert.Equal({"0.25", "0.35", "20.00%", "0.30"}, {f.TextBox6.Text, f.TextBox16.Text, f.TextBox26.Text, f.TextBox36.Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub ReportChartAndScoringHoldTheResults()
        Dim dir As String = Application.StartupPath
        Dim daily As String = Path.Combine(dir, "pinfen", Format(Now.Date, "yyyy-MM-dd") & "alltest.ini")
        Dim chosen As String = Path.Combine(Recording.Folder, "frm2.ini")
        ' Removing earlier outputs ensures that every file checked afterwards was written by this
        ' test.
        For Each old As String In {daily, chosen, Path.Combine(dir, "report2.doc")}
            IO.File.Delete(old)
        Next
        Ui.Run(Sub()
                   Dim f As Frm2 = Open()
                   ' All ten run buttons use the same selection, so every run yields the same 0.25
                   ' s.
                   For Each b As Button In {f.Button2, f.Button3, f.Button4, f.Button5, f.Button6, f.Button7, f.Button8, f.Button9, f.Button10, f.Button11}
                       Run(f, b)
                   Next
                   Ui.Click(f.Button16)
                   Dim chart = DirectCast(Ui.Field(f, "XYGraph1"), NationalInstruments.UI.WindowsForms.ScatterGraph)
                   ' The chart must hold ten points, each at the 0.25 s response time.
                   Assert.Equal(Enumerable.Repeat(0.25, 10), chart.Plots(0).GetYData())
                   Ui.Click(f.保存ToolStripMenuItem)
                   Ui.AnswerFile(chosen)
                   Ui.Click(f.另存为ToolStripMenuItem)
               End Sub)
        Dim report() As String = IO.File.ReadAllLines(Path.Combine(dir, "report2.doc"))
        For Each line As String In {"Trl" & vbTab & "0.25", "trpr" & vbTab & "0.35", "stll" & vbTab & "20.00%", "tayavg" & vbTab & "0.30", "pic1" & vbTab & "report2_pic1.png"}
            Assert.Contains(line, report)
        Next
        For Each ini As String In {daily, chosen}
            ' The left and right response times must both read 0.25, in the day file and in the
            ' chosen file.
            Assert.Equal("0.25", Rini.GetKey("Lab2-ZJJY", "T_L", ini))
            Assert.Equal("0.25", Rini.GetKey("Lab2-ZJJY", "T_R", ini))
        Next
    End Sub

    <Fact>
    Public Sub ArrowKeyMovesTheCursorAndShowsTheChannelsThere()
        Ui.Run(Sub()
                   Dim f As Frm2 = Open()
                   Dim g As Control = DirectCast(Ui.Field(f, "WaveformGraph1"), Control)
                   CObj(g).Cursors(0).XPosition = 130
                   CObj(g).Cursors(1).XPosition = 150
                   ' OnKeyDown is protected on Control, so it is called through reflection; Right
                   ' moves cursor 0 from 130 to 131, which leaves dx = 150 − 131 = 19.
                   GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(g, {New KeyEventArgs(Keys.Right)})
                   Dim label As String = DirectCast(Ui.Field(f, "Labelgb99"), Label).Text
                   Assert.Contains("X:131.000", label)
                   Assert.Contains("dx:19.000", label)
                   ' Sample 131 lies past the ramp's end at 120.5, so the steering reads the full
                   ' 60.
                   Assert.Contains("转角:60.000", label)
                   Assert.Contains("横摆角速度:7.500", label)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExportAfterARunAndBackToTheRawDataWritesEveryChannel()
        Ui.Run(Sub()
                   Dim f As Frm2 = Open()
                   Run(f, f.Button2)
                   ' Back to the raw data after a run, so the export covers the recording rather
                   ' than the run's segment.
                   Ui.Click(f.ToolStripMenuItem2)
                   Dim target As String = Path.Combine(Recording.Folder, "frm2.in")
                   IO.File.Delete(target)
                   Ui.AnswerFile(target)
                   Ui.Click(f.INTESTs数据文件inToolStripMenuItem)
                   Dim data(,) As Double = Nothing, n As Integer, rate As Double, sx() As Integer = Nothing, info() As String = Nothing
                   Call New Csave().LoadFile(target, n, rate, data, sx, info)
                   ' Seven rows are expected for the six imported channels; row 0 is the speed, 60
                   ' at the first sample.
                   Assert.Equal(7, data.GetLength(0))
                   Assert.Equal(60, data(0, 0), 6)
               End Sub)
    End Sub
End Class
