Imports TORMEREL

''' <summary>
''' Both tests use the same two-channel recording. ImportAndRun takes its three 42-sample cycles as
''' runs 1–3, while the second test drags a cursor with the mouse instead.
''' </summary>
Public Class Frm9Tests
    ''' <summary>
    ''' Steering angle 300·cos(πi/21): peaks ±300° on samples 0, 21, 42, …, zero crossings between
    ''' samples with ±Delta on either side. Torque 0.01 Nm/° · angle plus a friction step F against
    ''' the turning direction, F = 2, 3, 4 Nm in the cycles of runs 1, 2, 3 (42 samples each), so
    ''' the torque where the angle crosses zero is ±(F + 0.01·Delta).
    ''' </summary>
    Friend Shared ReadOnly Delta As Double = 300 * Math.Sin(Math.PI / 42)
    ''' <summary>
    ''' Signal is given a step of 1, so the lambdas receive the sample index i, while the file
    ''' records 0.01 s per sample; the 127 samples hold three cycles and one more peak.
    ''' </summary>
    Friend Shared ReadOnly File As String = Recording.WriteTxt("steering.txt", {"angle", "torque"}, 0.01,
        Recording.Signal(127, 1, Function(i) 300 * Math.Cos(Math.PI * i / 21)),
        Recording.Signal(127, 1, Function(i) 3 * Math.Cos(Math.PI * i / 21) - (2 + Math.Floor(i / 42)) * Math.Sign(Math.Sin(Math.PI * i / 21))))

    ''' <summary>Imports the recording into the module and takes cycle n as run n, as a user would with the cursors.</summary>
    Friend Shared Sub ImportAndRun(ByVal f As Frm9)
        ' With this setting at 40, the force row expected below is torque × 200 / 40.
        TORMEREL.My.MySettings.Default.AutoFXP = "40"
        f.Show()
        Recording.Import(f.所有数据ToolStripMenuItem, File, 1, 2)
        Dim graph As NationalInstruments.UI.WindowsForms.WaveformGraph = Ui.Field(f, "WaveformGraph1")
        For n As Integer = 1 To 3
            If n > 1 Then Ui.Click(f.ToolStripMenuItem2) ' 返回原始数据
            ' Run n spans samples 42(n − 1) to 42(n − 1) + 41, that is 0–41, 42–83 and 84–125.
            graph.Cursors(0).XPosition = 42 * (n - 1)
            graph.Cursors(1).XPosition = 42 * (n - 1) + 41
            Ui.Click(f.GroupBox1.Controls("Button" & n))
        Next
        Assert.True(f.Led1.Value And f.Led2.Value And f.Led3.Value)
    End Sub

    <Fact>
    Public Sub ThreeRunsGiveTorqueForceAndAnglePeaksWithTheirMeans()
        Ui.Run(Sub()
                   Dim f As Frm9 = TORMEREL.My.MyProject.Forms.Frm9
                   ImportAndRun(f)
                   Dim g As DataGridView = f.DataGridView1
                   Assert.Equal(6, g.Rows.Count)
                   For n As Integer = 1 To 4
                       ' 1 + If(n = 4, 2, n) gives F = 2, 3 and 4 for the run columns and their
                       ' mean, 3, for column 4. With 0.01·Delta ≈ 0.224, run 1 reads 2.22 and its
                       ' force reads 11.12.
                       Dim torque As Double = 1 + If(n = 4, 2, n) + 0.01 * Delta
                       Assert.Equal(torque.ToString("0.00"), g.Item(n, 0).Value)
                       Assert.Equal((torque * 200 / 40).ToString("0.00"), g.Item(n, 1).Value)
                       ' The angle peaks at ±300° in every cycle.
                       Assert.Equal("300.00", g.Item(n, 2).Value)
                       Assert.Equal("300.00", g.Item(n, 3).Value)
                       Assert.Equal("0.00", g.Item(n, 4).Value)
                       Assert.Equal(If(n = 4, "1.70", "1.7"), g.Item(n, 5).Value)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub ADraggedCursorIsReadOutAndBoundsTheExports()
        Ui.Run(Sub()
                   Dim f As Frm9 = TORMEREL.My.MyProject.Forms.Frm9
                   f.Show()
                   Recording.Import(f.所有数据ToolStripMenuItem, File, 1, 2)
                   Dim g As NationalInstruments.UI.WindowsForms.WaveformGraph = Ui.Field(f, "WaveformGraph1")
                   Dim r As NationalInstruments.UI.Range = g.XAxes(0).Range
                   ' This maps an X value to its fraction of the axis range, the position form
                   ' that Ui.Drag takes; a Y of 0.5 is mid-height.
                   Dim at = Function(x As Double) (x - r.Minimum) / (r.Maximum - r.Minimum)
                   ' Cursor 1 stays where it is and, together with the dragged cursor 0, bounds
                   ' the span.
                   Dim other As Integer = CInt(g.Cursors(1).XPosition)
                   Ui.Drag(g, at(g.Cursors(0).XPosition), 0.5, at(30), 0.5)
                   Assert.Equal(30.0, g.Cursors(0).XPosition)
                   ' The angle at sample 30 is 300·cos(30π/21) ≈ −66.76.
                   Dim angle As Double = 300 * Math.Cos(Math.PI * 30 / 21)
                   Assert.True(f.Labelgb99.Visible)
                   Assert.StartsWith("X:30.000" & vbCrLf & "dx:" & (other - 30).ToString("0.000") & vbCrLf & "转向盘转角:" & angle.ToString("0.000") & vbCrLf, f.Labelgb99.Text)

                   Dim target As String = Path.Combine(Recording.Folder, "frm9.in")
                   IO.File.Delete(target)
                   Ui.AnswerFile(target)
                   Ui.Click(f.INTESTs数据文件inToolStripMenuItem)
                   Dim data(,) As Double = Nothing, n As Integer, rate As Double, sx() As Integer = Nothing, info() As String = Nothing
                   Call New Csave().LoadFile(target, n, rate, data, sx, info)
                   ' The span from sample 30 to cursor 1 is inclusive, hence the + 1, and its
                   ' first column is sample 30.
                   Assert.Equal(other - 30 + 1, data.GetLength(1))
                   Assert.Equal(angle, data(0, 0), 3)

                   target = Path.Combine(Recording.Folder, "frm9.xls")
                   IO.File.Delete(target)
                   Ui.AnswerFile(target)
                   Ui.Click(f.MicrosoftExcelxlsToolStripMenuItem)
                   Dim lines() As String = IO.File.ReadAllLines(target)
                   ' Data rows follow the header line that starts with 序号, and the angle is the
                   ' third tab-separated field.
                   Dim head As Integer = Array.FindIndex(lines, Function(l) l.StartsWith("序号"))
                   Assert.Equal(other - 30 + 1, lines.Length - head - 1)
                   Assert.Equal(angle, Val(lines(head + 1).Split(ControlChars.Tab)(2)), 2)
               End Sub)
    End Sub
End Class
