Imports System.Reflection
Imports TORMEREL

''' <summary>Frm3 转向瞬态响应 脉冲, as FrmMain opens it, on one pulse recording.</summary>
Public Class Frm3Tests
    ' 100 Hz, 500 samples. A triangular steering pulse of 30° and 0.3 s base centred on sample 115;
    ' yaw rate is the pulse × 0.4 ten samples (0.1 s) later, so at every frequency f the gain is
    ' 0.40 and the phase lag 360·f·0.1°: 36.00° at 1.0 Hz (32.40° at 0.9 Hz). ay is the pulse × 0.1.
    Private Shared ReadOnly File As New Lazy(Of String)(
        Function()
            ' A triangle of height 30 at sample 115 that falls to zero 15 samples either side, so
            ' it is nonzero only from sample 101 to 129.
            Dim steer As Func(Of Double, Double) = Function(i) 30 * Math.Max(0, 1 - Math.Abs(i - 115) / 15)
            ' The sample index is recovered from the time and rounded so that float error cannot
            ' shift it.
            Dim ch As Func(Of Func(Of Double, Double), Double()) = Function(f) Recording.Signal(500, 0.01, Function(t) f(Math.Round(t / 0.01)))
            ' ay and yaw copy the pulse ten samples late, so the phase comes from the delay alone.
            Return Recording.WriteTxt("frm3.txt", {"v", "steer", "ay", "yaw"}, 0.01,
                ch(Function(i) 60), ch(steer), ch(Function(i) 0.1 * steer(i - 10)), ch(Function(i) 0.4 * steer(i - 10)))
        End Function)

    Private Shared Function Open() As Frm3
        Dim f As Frm3 = TORMEREL.My.MyProject.Forms.Frm3
        f.Show()
        Recording.Import(f.所有数据ToolStripMenuItem, File.Value, 1, 2, 3, 4)
        Return f
    End Function

    ''' <summary>Selects samples 50–450 of the raw data and clicks a run button.</summary>
    Private Shared Sub Run(ByVal f As Frm3, ByVal button As Button)
        ' Restores the raw view so that the cursor indices address the whole recording.
        Ui.Click(f.ToolStripMenuItem18)
        Dim g As Object = Ui.Field(f, "WaveformGraph1")
        ' Samples 50 to 450 hold the pulse, its delayed response and flat zeros on either side.
        g.Cursors(0).XPosition = 50
        g.Cursors(1).XPosition = 450
        Ui.Click(button)
    End Sub

    <Fact>
    Public Sub RunGivesGainAndPhaseAtOneHertz()
        Ui.Run(Sub()
                   Dim f As Frm3 = Open()
                   Run(f, f.Button2)
                   Assert.True(f.Led1.Value)
                   ' TextBox4 must show the yaw gain of 0.4, and TextBox10 the phase at 1.0 Hz,
                   ' 360 × 1.0 × 0.1 = 36°.
                   Assert.Equal({"0.40", "36.00"}, {f.TextBox4.Text, f.TextBox10.Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub TxtExportReportAndScoringHoldTheTableValues()
        Dim dir As String = Application.StartupPath
        Dim txt As String = Path.Combine(Recording.Folder, "frm3-results.txt")
        Dim daily As String = Path.Combine(dir, "pinfen", Format(Now.Date, "yyyy-MM-dd") & "alltest.ini")
        For Each old As String In {txt, daily, Path.Combine(dir, "report3.doc")}
            IO.File.Delete(old)
        Next
        Ui.Run(Sub()
                   Dim f As Frm3 = Open()
                   ' Six run buttons are used; Button6 is clicked later for the report.
                   For Each b As Button In {f.Button2, f.Button3, f.Button4, f.Button5, f.Button7, f.Button8}
                       Run(f, b)
                   Next
                   Assert.Equal({"36.00", "36.00"}, {f.TextBox78.Text, f.TextBox79.Text})
                   Ui.AnswerFile(txt)
                   ' The answered path receives the table as tab-separated text, which is read
                   ' back after Ui.Run returns.
                   Ui.Click(f.导出结果数据到TXTToolStripMenuItem)
                   Ui.Click(f.Button6)
                   Ui.Click(f.保存ToolStripMenuItem)
               End Sub)
        ' Row "1" is 1.0 Hz: three left gains, three left phases, then the same for the right.
        Dim row() As Double = IO.File.ReadAllLines(txt).Single(Function(l) l.StartsWith("1" & vbTab)).Split(vbTab(0)).Skip(1).Select(Function(v) Double.Parse(v, Globalization.CultureInfo.InvariantCulture)).ToArray()
        ' The text export stores the phases as negative values, while the boxes show 36.00.
        Assert.Equal({0.4, 0.4, 0.4, -36, -36, -36, 0.4, 0.4, 0.4, -36, -36, -36}, row.Select(Function(v) Math.Round(v, 2)))
        Dim report() As String = IO.File.ReadAllLines(Path.Combine(dir, "report3.doc"))
        For Each line As String In {"D2" & vbTab & "0.40", "D8" & vbTab & "36.00", "D68" & vbTab & "36.00", "T3" & vbTab & "36.00", "相位滞后角：-36.00°", "pic1" & vbTab & "report3_pic1.png"}
            Assert.Contains(line, report)
        Next
        ' a_L in the day file must carry the left phase lag.
        Assert.Equal("36.00", Rini.GetKey("Lab3-ZJMC", "a_L", daily))
    End Sub

    <Fact>
    Public Sub ArrowKeyMovesTheCursorAndShowsTheChannelsThere()
        Ui.Run(Sub()
                   Dim f As Frm3 = Open()
                   Dim g As Control = DirectCast(Ui.Field(f, "WaveformGraph1"), Control)
                   CObj(g).Cursors(0).XPosition = 119
                   CObj(g).Cursors(1).XPosition = 300
                   ' Right moves cursor 0 from 119 to 120, where the steering is 30 × (1 − 5/15) =
                   ' 20; yaw there is 0.4 times the steering at sample 110, also 20, giving 8; dx
                   ' is 300 − 120 = 180.
                   GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(g, {New KeyEventArgs(Keys.Right)})
                   Dim label As String = f.Labelgb99.Text
                   Assert.Contains("X:120.000" & vbCrLf & "dx:180.000", label)
                   Assert.Contains("转角:20.000", label)
                   Assert.Contains("横摆角速度:8.000", label)
               End Sub)
    End Sub
End Class
