Imports NationalInstruments.UI.WindowsForms
Imports TORMEREL

Public Class Frm16Tests
    ' 0.2 Hz sine steering of 20° from t = 1 s for three cycles at 80 km/h; torque 0.25 Nm/° · δ
    ' plus 1 Nm in quadrature (the loop); lateral acceleration and yaw rate lag the steering.
    Private Const Dt As Double = 0.05, T0 As Double = 1, Period As Double = 5, K As Double = 0.25
    ''' <summary>
    ''' Built once, when the class is first used, and shared by every test, so all tests read the
    ''' same 341-sample recording.
    ''' </summary>
    Private Shared ReadOnly File As String = MakeRecording()

    Private Shared Function Wave(ByVal t As Double, ByVal phase As Double) As Double
        ' Every channel is zero outside the three cycles, 1 s to 16 s; inside them a negative
        ' phase makes a channel lag the steering, e.g. t = 2.25 s is a quarter cycle in and gives
        ' sin(π/2 + phase).
        If t < T0 OrElse t > T0 + 3 * Period Then Return 0
        Return Math.Sin(2 * Math.PI * (t - T0) / Period + phase)
    End Function

    Private Shared Function MakeRecording() As String
        ' Samples run from 0 to one second past the last cycle: (1 + 15 + 1) / 0.05 = 340
        ' intervals, hence 341 samples.
        Dim n As Integer = CInt((T0 + 3 * Period + 1) / Dt) + 1
        ' Wave(t, π/2) is a cosine, orthogonal to the steering sine over whole cycles, so a
        ' torque-on-steering fit still gives slope K = 0.25 while the loop opens; ay and yaw lag
        ' by 0.2 and 0.1 rad with amplitudes 2 and 6.
        Return Recording.WriteTxt("frm16.txt", {"v", "steer", "torque", "ay", "yaw"}, Dt,
                                  Recording.Signal(n, Dt, Function(t) 80),
                                  Recording.Signal(n, Dt, Function(t) 20 * Wave(t, 0)),
                                  Recording.Signal(n, Dt, Function(t) K * 20 * Wave(t, 0) + Wave(t, Math.PI / 2)),
                                  Recording.Signal(n, Dt, Function(t) 2 * Wave(t, -0.2)),
                                  Recording.Signal(n, Dt, Function(t) 6 * Wave(t, -0.1)))
    End Function

    ''' <summary>Opens Frm16 as FrmMainISO does, imports the recording and takes cycle k as run k, k = 1…n.</summary>
    Private Shared Function RunCycles(ByVal n As Integer) As Frm16
        Dim f As Frm16 = TORMEREL.My.MyProject.Forms.Frm16
        f.Show()
        ' The five numbers pick the recording's columns for the form's five channel slots, in the
        ' order the names are written above.
        Recording.Import(f.所有数据ToolStripMenuItem, File, 1, 2, 3, 4, 5)
        Dim g As WaveformGraph = Ui.Field(f, "WaveformGraph1")
        For c As Integer = 1 To n
            ' The cursor positions below are raw sample indices, so from the second cycle on the
            ' raw view is restored before they are set.
            If c > 1 Then Ui.Click(f.ToolStripMenuItem2) ' 返回原始数据
            ' Cycle c spans T0 + (c − 1)·Period to T0 + c·Period seconds: cycle 1 is samples 20 to
            ' 120, and cycle 3 is samples 220 to 320.
            g.Cursors(0).XPosition = (T0 + (c - 1) * Period) / Dt
            g.Cursors(1).XPosition = (T0 + c * Period) / Dt
            ' Run button c is looked up by name in GroupBox1, so n must not exceed the buttons
            ' there; n = 0 skips the loop and only imports.
            Ui.Click(f.GroupBox1.Controls("Button" & c))
        Next
        Return f
    End Function

    <Fact>
    Public Sub ThreeCyclesGiveMeanSpeedLoopSlopeMeansAndCurve()
        Ui.Run(Sub()
                   Dim f As Frm16 = RunCycles(3)
                   Assert.Equal("80", f.TextBox1.Text)
                   For c As Integer = 1 To 4
                       ' Row 2 must show the slope K in columns 1 to 4; the quadrature term
                       ' cancels over each whole cycle, so the fit lands on 0.25 exactly to two
                       ' decimals.
                       Assert.Equal("0.25", f.DataGridView1.Item(c, 2).Value)
                   Next
                   Ui.Click(f.第二周ToolStripMenuItem)
                   ' 20 is the steering amplitude, reached to six places because crests land on
                   ' samples, e.g. t = 2.25 s at sample 45 and t = 7.25 s at sample 145.
                   Assert.Equal(20, f.XYGraph1.Plots(0).GetXData().Max(), 6)
                   Assert.Contains("Y下=", f.RichTextBox1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ArrowKeysMoveACursorAndReadOutEveryChannel()
        Ui.Run(Sub()
                   ' With zero cycles only the import runs, which leaves the raw recording on the
                   ' graph.
                   Dim f As Frm16 = RunCycles(0)
                   Dim g As WaveformGraph = DirectCast(Ui.Field(f, "WaveformGraph1"), WaveformGraph)
                   g.Cursors(0).XPosition = 100
                   g.Cursors(1).XPosition = 300
                   ' OnKeyDown is protected, so it is reached through reflection; Right moves
                   ' cursor 0 from 100 to 101, which leaves dx = 300 − 101 = 199.
                   g.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(g, {New KeyEventArgs(Keys.Right)})
                   ' Reads each plot at the new cursor sample, formatted as the label prints it,
                   ' in the order speed, steering, torque, ay, yaw.
                   Dim y = Function(p As Integer) g.Plots(p).GetYData()(101).ToString("0.000")
                   Assert.Equal("X:101.000" & vbCrLf & "dx:199.000" & vbCrLf & "车速:" & y(0) & vbCrLf & "转角:" & y(1) & vbCrLf & "力矩:" & y(2) & vbCrLf &
                                "侧向加速度:" & y(3) & vbCrLf & "横摆角速度:" & y(4) & vbCrLf, f.Labelgb99.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub FilterChangesTheCurves()
        Ui.Run(Sub()
                   Dim f As Frm16 = RunCycles(0)
                   ' steer keeps the array that was referenced before filtering, so the last
                   ' assertion passes only if the filtered curve differs from it.
                   Dim steer() As Double = dataAnalysis.fenxi_data1
                   ' The handler fills the filter dialog that the menu click below opens, so it
                   ' has to be registered before that click.
                   Ui.Answer(Of FrmFilter)(Sub(d)
                                               d.CheckBox2.Checked = True
                                               d.TextBox3.Text = "4"
                                               d.TextBox2.Text = "0.5"
                                               d.Button1.PerformClick()
                                               d.Button4.PerformClick()
                                           End Sub)
                   Ui.Click(f.选择曲线ToolStripMenuItem)
                   Dim shown() As Double = DirectCast(Ui.Field(f, "WaveformGraph1"), WaveformGraph).Plots(1).GetYData()
                   ' Plot 1 is the steering channel; after filtering, the graph must show exactly
                   ' the shared analysis array.
                   Assert.Equal(dataAnalysis.fenxi_data1, shown)
                   Assert.NotEqual(steer, shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub ReportHoldsTheGrid()
        Ui.Run(Sub()
                   Dim f As Frm16 = RunCycles(3)
                   Recording.AssertIsoReport(16, f.Button16, f.DataGridView1)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitSavesTheChannelColumnsWhereLoadReadsThem()
        Ui.Run(Sub()
                   Dim s As TORMEREL.My.MySettings = TORMEREL.My.MySettings.Default
                   Dim f As Frm16 = RunCycles(0)
                   ' Zeroing the setting first means that a 5 can only have been written by
                   ' closing the form.
                   s.S164 = 0
                   f.Close()
                   Assert.Equal(5US, s.S164)
               End Sub)
    End Sub

    <Fact>
    Public Sub ImportAsksForEveryChannelSlotItShows()
        Ui.Run(Sub()
                   Dim f As Frm16 = TORMEREL.My.MyProject.Forms.Frm16
                   f.Show()
                   Recording.UseTabFormat()
                   ' Supplies the recording as the answer to the file dialog that the menu click
                   ' opens.
                   Ui.AnswerFile(File)
                   Ui.Answer(Of FrmCHsel)(Sub(d)
                                              For i As Integer = 1 To 4
                                                  ' Slots 1 to 4 get list entries 1 to 4 and slot 5
                                                  ' stays empty, so one channel is left unchosen; the
                                                  ' OK click's warning must be the only message, and
                                                  ' Cancel then closes the dialog.
                                                  d.GroupBox1.Controls("TextBox" & i).Text = CStr(d.ListBox1.Items(i))
                                              Next
                                              d.TextBox5.Text = ""
                                              d.OK_Button.PerformClick()
                                              d.Cancel_Button.PerformClick()
                                          End Sub)
                   Ui.Click(f.所有数据ToolStripMenuItem)
                   Assert.Equal({"还有参数没有选择，请检查！"}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExportsHoldTheFiveChannelsBetweenTheCursors()
        Ui.Run(Sub()
                   Dim f As Frm16 = RunCycles(0)
                   Dim g As WaveformGraph = Ui.Field(f, "WaveformGraph1")
                   ' The cursor Tags hold the selected sample indices, and count includes both
                   ' ends.
                   Dim first As Integer = CInt(g.Cursors(0).Tag), count As Integer = CInt(g.Cursors(1).Tag) - first + 1
                   Dim target As String = Path.Combine(Recording.Folder, "frm16.in")
                   ' Deleting the file first ensures that the file read back was written by this
                   ' export.
                   IO.File.Delete(target)
                   Ui.AnswerFile(target)
                   Ui.Click(f.INTESTs数据文件inToolStripMenuItem)
                   Dim data(,) As Double = Nothing, n As Integer, rate As Double, sx() As Integer = Nothing, info() As String = Nothing
                   Call New Csave().LoadFile(target, n, rate, data, sx, info)
                   ' The export holds five channel rows of count samples each, starting at cursor
                   ' 0, so column 7 matches plot sample first + 7.
                   Assert.Equal({5, count}, {data.GetLength(0), data.GetLength(1)})
                   For p As Integer = 0 To 4
                       Assert.Equal(g.Plots(p).GetYData()(first + 7), data(p, 7), 3)
                   Next

                   target = Path.ChangeExtension(target, ".xls")
                   IO.File.Delete(target)
                   Ui.AnswerFile(target)
                   Ui.Click(f.MicrosoftExcelxlsToolStripMenuItem)
                   Dim lines() As String = IO.File.ReadAllLines(target)
                   ' After the line that starts with 序号 come tab-separated rows, one per sample,
                   ' with the steering value in field 3.
                   Dim head As Integer = Array.FindIndex(lines, Function(l) l.StartsWith("序号"))
                   Assert.Equal(count, lines.Length - head - 1)
                   Assert.Equal(g.Plots(1).GetYData()(first), Val(lines(head + 1).Split(ControlChars.Tab)(3)), 2)
                   ' Both exports must report success, the in-file export first.
                   Assert.Equal({"数据导出成功！", "导出数据成功！"}, Ui.Messages)
               End Sub)
    End Sub
End Class
