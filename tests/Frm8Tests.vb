' Checks Frm8 on four synthetic sine-steering cycles with a yaw gain of 0.25 and known lags.
' RunCycles imports the recording. For cycles 1 to n it returns to the original data, puts the
' cursors on the cycle's samples and presses its numbered button; RunCycles(0) only imports. The
' tests then read the grid, the cursor label, the XY graph, report8.doc, the exported .in file and
' the settings written on close.
Imports NationalInstruments.UI.WindowsForms
Imports TORMEREL

Public Class Frm8Tests
    ' 0.2 Hz sine steering from t = 1 s, four cycles of 10°, 15°, 20°, 25°; yaw rate 0.25·δ and
    ' lateral acceleration 0.1·δ lag it by 0.1 s and 0.2 s; torque leads; speed 100 km/h.
    Private Const Dt As Double = 0.05, T0 As Double = 1, Period As Double = 5
    Private Shared ReadOnly File As String = MakeRecording()

    Private Shared Function Steer(ByVal t As Double) As Double
        ' k is the cycle index and 10 + 5k its amplitude; t = 7.25 s gives k = 1 and 15·sin(2.5π)
        ' = 15.
        Dim k As Integer = CInt(Math.Floor((t - T0) / Period))
        If k < 0 OrElse k > 3 Then Return 0
        Return (10 + 5 * k) * Math.Sin(2 * Math.PI * (t - T0) / Period)
    End Function

    Private Shared Function MakeRecording() As String
        ' (1 + 20 + 1)/0.05 + 1 = 441 samples, from 0 to 22 s, which leaves a second of rest after
        ' the fourth cycle.
        Dim n As Integer = CInt((T0 + 4 * Period + 1) / Dt) + 1
        Return Recording.WriteTxt("frm8.txt", {"v", "steer", "torque", "ay", "yaw"}, Dt,
                                  Recording.Signal(n, Dt, Function(t) 100),
                                  Recording.Signal(n, Dt, Function(t) Steer(t)),
                                  Recording.Signal(n, Dt, Function(t) 0.2 * Steer(t + 0.1)),
                                  Recording.Signal(n, Dt, Function(t) 0.1 * Steer(t - 0.2)),
                                  Recording.Signal(n, Dt, Function(t) 0.25 * Steer(t - 0.1)))
    End Function

    ''' <summary>Opens Frm8 as FrmMain does, imports the recording and runs cycles 1 to n.</summary>
    Private Shared Function RunCycles(ByVal n As Integer) As Frm8
        Dim f As Frm8 = TORMEREL.My.MyProject.Forms.Frm8
        f.Show()
        Recording.Import(f.所有数据ToolStripMenuItem, File, 1, 2, 3, 4, 5)
        Dim g As WaveformGraph = Ui.Field(f, "WaveformGraph1")
        For k As Integer = 1 To n
            If k > 1 Then Ui.Click(f.ToolStripMenuItem2)
            ' Cycle 1 spans samples 20 to 120, and cycle 4 spans samples 320 to 420.
            g.Cursors(0).XPosition = (T0 + (k - 1) * Period) / Dt
            g.Cursors(1).XPosition = (T0 + k * Period) / Dt
            Ui.Click(f.GroupBox1.Controls("Button" & k))
        Next
        Return f
    End Function

    <Fact>
    Public Sub CycleGivesMeanSpeedYawGainAndLag()
        Ui.Run(Sub()
                   Dim f As Frm8 = RunCycles(1)
                   Assert.Equal("100", f.TextBox1.Text)
                   ' Row 4 is expected to hold the yaw gain, 0.25·δ/δ, and row 5 the 0.1 s lag of
                   ' yaw behind steering.
                   Assert.Equal("0.25", f.DataGridView1.Item(1, 4).Value)
                   Assert.Equal(0.1, CDbl(f.DataGridView1.Item(1, 5).Value), 6)
               End Sub)
    End Sub

    <Fact>
    Public Sub ADraggedCursorOnACycleReadsOutItsTime()
        Ui.Run(Sub()
                   Dim f As Frm8 = RunCycles(1)
                   Dim g As WaveformGraph = Ui.Field(f, "WaveformGraph1")
                   Dim r As NationalInstruments.UI.Range = g.XAxes(0).Range
                   ' at maps an axis value to its fraction of the X range, the unit Ui.Drag takes.
                   Dim at = Function(x As Double) (x - r.Minimum) / (r.Maximum - r.Minimum)
                   ' The drag starts on cursor 0 and ends at x = 1.25. The label must show that
                   ' position and its distance to cursor 1, both to three decimals.
                   Ui.Drag(g, at(g.Cursors(0).XPosition), 0.5, at(1.25), 0.5)
                   Assert.StartsWith("X:1.250" & vbCrLf & "dx:" & Math.Abs(g.Cursors(1).XPosition - 1.25).ToString("0.000") & vbCrLf, f.Labelgb99.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub FourCyclesGiveSummaryAndFourthCycleCurve()
        Ui.Run(Sub()
                   Dim f As Frm8 = RunCycles(4)
                   For c As Integer = 5 To 7
                       ' Columns 5 to 7 of row 4 must all read 0.25, since yaw is 0.25·δ whatever
                       ' the cycle's amplitude.
                       Assert.Equal("0.25", f.DataGridView1.Item(c, 4).Value)
                   Next
                   Ui.Click(f.第四周ToolStripMenuItem)
                   ' The fourth cycle's steering amplitude is 10 + 5·3 = 25, the largest x of its
                   ' curve.
                   Assert.Equal(25, f.XYGraph1.Plots(0).GetXData().Max(), 6)
                   Assert.Contains("Y下=", f.RichTextBox1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ReportHoldsGridValuesAndCurves()
        Ui.Run(Sub()
                   Dim f As Frm8 = RunCycles(4)
                   Dim doc As String = Path.Combine(Application.StartupPath, "report8.doc")
                   ' Deleted first, so a report left by another test cannot satisfy the checks.
                   IO.File.Delete(doc)
                   Ui.Click(f.Button16)
                   ' Each report line is bookmark, tab, value; ToDictionary throws on a repeated
                   ' bookmark.
                   Dim marks As Dictionary(Of String, String) = IO.File.ReadAllLines(doc).Select(Function(l) l.Split(ControlChars.Tab)).ToDictionary(Function(a) a(0), Function(a) a(1))
                   Assert.Equal("100", marks("V"))
                   For r As Integer = 1 To 20
                       For c As Integer = 1 To 7
                           ' Bookmark Dr_c holds the cell of column c in grid row r − 1.
                           Assert.Equal(CStr(f.DataGridView1.Item(c, r - 1).Value), marks("D" & r & "_" & c))
                       Next
                   Next
                   Assert.True(IO.File.Exists(Path.Combine(Application.StartupPath, marks("pic54"))))
               End Sub)
    End Sub

    <Fact>
    Public Sub ExportInWritesTheFiveChannels()
        Ui.Run(Sub()
                   Dim f As Frm8 = RunCycles(0)
                   Dim target As String = Path.Combine(Recording.Folder, "frm8.in")
                   IO.File.Delete(target)
                   Ui.AnswerFile(target)
                   Ui.Click(f.INTESTs数据文件inToolStripMenuItem)
                   Dim data(,) As Double = Nothing, n As Integer, rate As Double, sx() As Integer = Nothing, info() As String = Nothing
                   Call New Csave().LoadFile(target, n, rate, data, sx, info)
                   Assert.Equal(5, data.GetLength(0))
                   Assert.Equal(100, data(0, 0), 6)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitSavesItsOwnChannelColumns()
        Ui.Run(Sub()
                   Dim s As TORMEREL.My.MySettings = TORMEREL.My.MySettings.Default
                   Dim f As Frm8 = RunCycles(0)
                   Dim s20 As UShort = s.S20
                   ' S84 is zeroed so that closing must write it, and 5 is expected afterwards;
                   ' S20 must keep the 7 just set.
                   s.S20 = 7 : s.S84 = 0
                   f.Close()
                   Assert.Equal(7US, s.S20)
                   Assert.Equal(5US, s.S84)
                   ' S20 is put back and saved, so later runs start from its earlier value.
                   s.S20 = s20 : s.Save()
               End Sub)
    End Sub
End Class
