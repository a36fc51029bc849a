' Checks Frm14 against a synthetic steering step whose answers have known peak times, overshoots
' and 90 % crossings. The recording is written once, when the class's shared fields are first
' initialized. Each test imports it into a fresh default instance of the form. RunStep then spans
' the whole record with the graph's cursors and presses Button1, and later assertions read the
' result grid that the click fills. Ui.Run disposes every open form after the body.
Imports NationalInstruments.UI.WindowsForms
Imports TORMEREL

Public Class Frm14Tests
    ' Steering steps from 0 to 30° at t = 1 s (80 km/h). Yaw rate answers with a damped 1 Hz
    ' swing to 12 °/s (peak 0.5 s after the step), lateral acceleration with a swing of period
    ' 1.2 s to 4 m/s² (peak 0.6 s after); roll is 0.5 °/(m/s²). Their 90 % crossings lie 0.287 s
    ' and 0.356 s after the step.
    Private Const Dt As Double = 0.01, Steer As Double = 30, YawSS As Double = 12, AySS As Double = 4
    Private Const SYaw As Double = 3, SAy As Double = 3.5
    ''' <summary>
    ''' A peak of Swing lies π/w after the step, where its slope is zero: π/(2π) = 0.5 s for yaw and
    ''' π/(π/0.6) = 0.6 s for lateral acceleration.
    ''' </summary>
    Private Shared ReadOnly WYaw As Double = 2 * Math.PI, WAy As Double = Math.PI / 0.6
    Private Shared ReadOnly File As String = MakeRecording()

    ''' <summary>
    ''' Unit step answer 1 − e^(−s·u)(cos wu + (s/w) sin wu), which starts at 0 with zero slope when
    ''' u = 0 and peaks at 1 + e^(−sπ/w).
    ''' </summary>
    Private Shared Function Swing(ByVal t As Double, ByVal s As Double, ByVal w As Double) As Double
        ' The cut-off lies half a sample early, so sample 100 (t = 1) is on the step however i·Dt
        ' rounds.
        If t < 0.995 Then Return 0
        Dim u As Double = t - 1
        Return 1 - Math.Exp(-s * u) * (Math.Cos(w * u) + s / w * Math.Sin(w * u))
    End Function

    Private Shared Function MakeRecording() As String
        ' 601 samples at 0.01 s cover 0 to 6.00 s, so index 600 is the last sample.
        Dim n As Integer = 601
        Return Recording.WriteTxt("frm14.txt", {"v", "steer", "ay", "yaw", "roll"}, Dt,
                                  Recording.Signal(n, Dt, Function(t) 80),
                                  Recording.Signal(n, Dt, Function(t) If(t < 0.995, 0, Steer)),
                                  Recording.Signal(n, Dt, Function(t) AySS * Swing(t, SAy, WAy)),
                                  Recording.Signal(n, Dt, Function(t) YawSS * Swing(t, SYaw, WYaw)),
                                  Recording.Signal(n, Dt, Function(t) 0.5 * AySS * Swing(t, SAy, WAy)))
    End Function

    ''' <summary>Opens Frm14 as FrmMainISO does, imports the recording and runs it over the whole record.</summary>
    Private Shared Function RunStep() As Frm14
        Dim f As Frm14 = TORMEREL.My.MyProject.Forms.Frm14
        f.Show()
        Recording.Import(f.所有数据ToolStripMenuItem, File, 1, 2, 3, 4, 5)
        Dim g As WaveformGraph = Ui.Field(f, "WaveformGraph1")
        ' Cursor positions are sample indices here: 0 and 600 take the whole record.
        g.Cursors(0).XPosition = 0
        g.Cursors(1).XPosition = 600
        Ui.Click(f.Button1)
        Return f
    End Function

    <Fact>
    Public Sub StepGivesSteadyValuesResponseTimesAndOvershoot()
        Ui.Run(Sub()
                   Dim f As Frm14 = RunStep()
                   Dim cell = Function(r As Integer) Val(f.DataGridView1.Item(1, r).Value)
                   ' The first five rows are compared as formatted text; 40.00 and 13.33 equal
                   ' 100·12/30 and 100·4/30.
                   Assert.Equal({"30.00", "4.00", "12.00", "40.00", "13.33"}, Enumerable.Range(0, 5).Select(Function(r) CStr(f.DataGridView1.Item(1, r).Value)))
                   ' The crossing times are in ms, and the tolerance is one 10 ms sample.
                   Assert.Equal(287, cell(5), 10.0)
                   Assert.Equal(356, cell(6), 10.0)
                   ' The peaks at 500 and 600 ms fall exactly on samples 150 and 160, so no
                   ' tolerance is allowed.
                   Assert.Equal(500, cell(7), 0.0)
                   Assert.Equal(600, cell(8), 0.0)
                   ' Overshoot in percent is 100·e^(−sπ/w): about 22.3 for yaw (e^(−1.5)) and
                   ' about 12.2 for lateral acceleration (e^(−2.1)).
                   Assert.Equal(100 * Math.Exp(-SYaw * Math.PI / WYaw), cell(9), 0.05)
                   Assert.Equal(100 * Math.Exp(-SAy * Math.PI / WAy), cell(10), 0.05)
                   ' Peak over steady value for yaw: 1 + e^(−1.5) ≈ 1.223.
                   Assert.Equal(1 + Math.Exp(-SYaw * Math.PI / WYaw), cell(11), 0.01)
                   Ui.Click(f.归一化响应ToolStripMenuItem)
                   Assert.Equal(1, f.Chart1.Series(1).Points.Max(Function(p) p.YValues(0)), 6)
               End Sub)
    End Sub

    <Fact>
    Public Sub ReportHoldsTheGrid()
        Ui.Run(Sub()
                   Dim f As Frm14 = RunStep()
                   Recording.AssertIsoReport(14, f.Button16, f.DataGridView1)
               End Sub)
    End Sub

    <Fact>
    Public Sub AcceptedFilterLeavesTheFormUsable()
        Ui.Run(Sub()
                   Dim f As Frm14 = TORMEREL.My.MyProject.Forms.Frm14
                   f.Show()
                   Recording.Import(f.所有数据ToolStripMenuItem, File, 1, 2, 3, 4, 5)
                   ' FrmFilter opens modally, so the answer must be queued before the click; Ui's
                   ' watcher presses its Button4 once the form shows.
                   Ui.Answer(Of FrmFilter)(Sub(d) d.Button4.PerformClick())
                   Ui.Click(f.ToolStripButton7)
                   Assert.True(f.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitSavesItsChannelsAndReturnsToTheMenu()
        Ui.Run(Sub()
                   ' A plain form is shown first so the test can check that it is enabled again
                   ' after Frm14 closes.
                   Dim menu As New Form()
                   menu.Show()
                   ' ShowDialog blocks the pump thread, but its modal loop still fires Ui's timer,
                   ' which hands the modal Frm14 to this handler.
                   Ui.Answer(Of Frm14)(Sub(f)
                                           dataAnalysis.DataLoc(4) = 9
                                           Ui.Click(f.Button15)
                                       End Sub)
                   TORMEREL.My.MyProject.Forms.Frm14.ShowDialog()
                   Assert.True(menu.Enabled)
                   Assert.Equal(9US, TORMEREL.My.MySettings.Default.S144)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExportXlsWritesTheFiveChannels()
        Ui.Run(Sub()
                   Dim f As Frm14 = TORMEREL.My.MyProject.Forms.Frm14
                   f.Show()
                   Recording.Import(f.所有数据ToolStripMenuItem, File, 1, 2, 3, 4, 5)
                   Dim target As String = Path.Combine(Recording.Folder, "frm14.xls")
                   ' Deleted first, so the lines read below can only come from this export.
                   IO.File.Delete(target)
                   Ui.AnswerFile(target)
                   Ui.Click(f.MicrosoftExcelxlsToolStripMenuItem)
                   Dim lines() As String = IO.File.ReadAllLines(target)
                   ' The header row is found by its 序号 prefix, not by a fixed line; the next row's
                   ' third field must hold the constant speed of 80.
                   Dim head As Integer = Array.FindIndex(lines, Function(l) l.StartsWith("序号"))
                   Assert.Equal(5, lines(head).Split(ControlChars.Tab).Count(Function(c) c.Contains(":")))
                   Assert.Equal(80, Val(lines(head + 1).Split(ControlChars.Tab)(2)))
               End Sub)
    End Sub
End Class
