' Checks Frm15 on three synthetic brakings in which pitch is exactly 0.3 times longitudinal
' acceleration. RunBrakings imports the recording once. For each braking it returns to the
' original data, sets the cursors around that braking and presses the matching numbered button.
' The grid then holds the rows the assertions read, and the save test reads the written .in file
' back through Csave.
Imports NationalInstruments.UI.WindowsForms
Imports TORMEREL

Public Class Frm15Tests
    ' Three brakings of 3 s from t = 1, 5, 9 s, deceleration peaks 4, 6, 8 m/s²; pitch 0.3·ax.
    Private Const Dt As Double = 0.05, K As Double = 0.3
    Private Shared ReadOnly File As String = MakeRecording()

    Private Shared Function Ax(ByVal t As Double) As Double
        ' n picks the braking and tau the time into it; t = 6.5 gives n = 1, tau = 1.5 and
        ' −6·sin(π/2) = −6.
        Dim n As Integer = CInt(Math.Floor((t - 1) / 4))
        Dim tau As Double = t - 1 - 4 * n
        ' Zero before 1 s, after the third braking, and in each 1 s gap where tau passes 3.
        If n < 0 OrElse n > 2 OrElse tau > 3 Then Return 0
        Return -(4 + 2 * n) * Math.Sin(Math.PI * tau / 3)
    End Function

    Private Shared Function MakeRecording() As String
        ' 260 samples at 0.05 s reach 12.95 s, past the third braking's end at 12 s.
        Return Recording.WriteTxt("frm15.txt", {"v", "pitch", "ax"}, Dt,
                                  Recording.Signal(260, Dt, Function(t) 60),
                                  Recording.Signal(260, Dt, Function(t) K * Ax(t)),
                                  Recording.Signal(260, Dt, Function(t) Ax(t)))
    End Function

    ''' <summary>Opens Frm15 as FrmMainISO does, imports the recording and takes braking n as run n.</summary>
    Private Shared Function RunBrakings() As Frm15
        Dim f As Frm15 = TORMEREL.My.MyProject.Forms.Frm15
        f.Show()
        Recording.Import(f.所有数据ToolStripMenuItem, File, 1, 2, 3)
        Dim g As WaveformGraph = Ui.Field(f, "WaveformGraph1")
        For n As Integer = 1 To 3
            If n > 1 Then Ui.Click(f.ToolStripMenuItem2) ' 返回原始数据
            ' Cursors are sample indices: braking 2 spans 5/0.05 = 100 to 8/0.05 = 160.
            g.Cursors(0).XPosition = (1 + 4 * (n - 1)) / Dt
            g.Cursors(1).XPosition = (4 + 4 * (n - 1)) / Dt
            ' The buttons are found by name, Button1 to Button3, inside GroupBox1.
            Ui.Click(f.GroupBox1.Controls("Button" & n))
        Next
        Return f
    End Function

    <Fact>
    Public Sub ThreeBrakingsGivePitchSlopeAndMeanAndTheChart()
        Ui.Run(Sub()
                   Dim f As Frm15 = RunBrakings()
                   For r As Integer = 0 To 3
                       ' Every row is expected to show 0.30 because the pitch channel is K·ax
                       ' sample by sample.
                       Assert.Equal("0.30", f.DataGridView1.Item(1, r).Value)
                   Next
                   Ui.Click(f.第二次ToolStripMenuItem)
                   Dim fit = f.Chart1.Series(1).Points
                   ' The second braking peaks at −6 m/s², so its fitted curve reaches x = −6 and y
                   ' = 0.3·(−6) = −1.8.
                   Assert.Equal(-6, fit.Min(Function(p) p.XValue), 2)
                   Assert.Equal(K * -6, fit.Min(Function(p) p.YValues(0)), 2)
               End Sub)
    End Sub

    <Fact>
    Public Sub ReportHoldsTheGrid()
        Ui.Run(Sub()
                   Dim f As Frm15 = RunBrakings()
                   For r As Integer = 0 To 3
                       Assert.Equal("0.30", CStr(f.DataGridView1.Item(1, r).Value))
                   Next
                   Recording.AssertIsoReport(15, f.Button16, f.DataGridView1)
               End Sub)
    End Sub

    <Fact>
    Public Sub ToolbarSavesTheCurvesAsIn()
        Ui.Run(Sub()
                   Dim f As Frm15 = TORMEREL.My.MyProject.Forms.Frm15
                   f.Show()
                   Recording.Import(f.所有数据ToolStripMenuItem, File, 1, 2, 3)
                   Dim target As String = Path.Combine(Recording.Folder, "frm15.in")
                   IO.File.Delete(target)
                   Ui.AnswerFile(target)
                   Ui.Click(f.保存SToolStripButton)
                   Dim data(,) As Double = Nothing, n As Integer, rate As Double, sx() As Integer = Nothing, info() As String = Nothing
                   Dim saved As New Csave()
                   Call saved.LoadFile(target, n, rate, data, sx, info)
                   ' Names and the ASCII units: Mono writes the Chinese descriptions and ° as other bytes.
                   Assert.Equal({"CH01", "CH02", "CH03"}, saved.Chinfo.Select(Function(c) c.chName.Trim()))
                   Assert.Equal({"km/h", "m/s^2"}, {saved.Chinfo(0).units.Trim(), saved.Chinfo(2).units.Trim()})
                   Assert.Equal(3, data.GetLength(0))
                   Assert.Equal(60, data(0, 0), 6)
                   ' Each saved pitch sample must still be K times its ax sample, to two decimals.
                   Assert.All(Enumerable.Range(0, data.GetLength(1)), Sub(i) Assert.Equal(K * data(2, i), data(1, i), 2))
               End Sub)
    End Sub
End Class
