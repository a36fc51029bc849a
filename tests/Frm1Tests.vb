Imports System.Globalization
Imports NationalInstruments.UI.WindowsForms
Imports TORMEREL

''' <summary>
''' Frm1 蛇行试验: one recording of ten slalom runs, run k a sine steering input at 0.28 + 0.02k Hz
''' over six half-waves (speed 2·L·f with L = 30 m), yaw, roll and ay following it in phase-shifted
''' sines whose amplitudes rise linearly with the speed.
''' </summary>
Public Class Frm1Tests
    ''' <summary>
    ''' The sample interval is 0.01 s, so a time t sits at sample t / Dt.
    ''' </summary>
    Private Const Dt As Double = 0.01
    ''' <summary>
    ''' Run k steers at 0.28 + 0.02·k Hz: 0.28 Hz for run 0, up to 0.46 Hz for run 9.
    ''' </summary>
    Private Shared ReadOnly Hz() As Double = Enumerable.Range(0, 10).Select(Function(k) 0.28 + 0.02 * k).ToArray()
    ''' <summary>
    ''' Each run lasts three cycles, 3 / f seconds, so run k starts at the sum of the earlier runs'
    ''' lengths: run 0 at 0 s, run 1 at 3 / 0.28 ≈ 10.71 s.
    ''' </summary>
    Private Shared ReadOnly Start() As Double = Enumerable.Range(0, 10).Select(Function(k) Hz.Take(k).Sum(Function(f) 3 / f)).ToArray()
    ''' <summary>
    ''' Holds the path of the written recording; it is filled by the first call to Recorded and
    ''' reused afterwards.
    ''' </summary>
    Private Shared file As String

    ''' <summary>Speed (km/h) of run k, and each channel's amplitude as a line in the speed.</summary>
    Private Shared Function Kmh(ByVal k As Integer) As Double
        ' One half-wave, 1 / (2f) s, covers one 30 m cone spacing, so the speed is 2·30·f m/s
        ' times 3.6: run 0 gives 216 × 0.28 = 60.48 km/h and run 9 gives 99.36 km/h.
        Return 3.6 * 2 * 30 * Hz(k)
    End Function
    Private Shared Function Amp(ByVal channel As Integer, ByVal v As Double) As Double
        ' Channel order is steer, yaw, roll, ay; at 60.48 km/h the amplitudes are 40.24, 12.096,
        ' 2.4192 and 4.024.
        Return {0.5 * v + 10, 0.2 * v, 0.04 * v, 0.05 * v + 1}(channel)
    End Function

    Private Shared Function Recorded() As String
        If file Is Nothing Then
            ' The sample count reaches the end of run 9: Start(9) plus that run's three cycles,
            ' both expressed in samples.
            Dim n As Integer = CInt(Start(9) / Dt + 3 / Hz(9) / Dt)
            Dim ch(3)() As Double
            For c As Integer = 0 To 3
                ' lag is each channel's phase in radians behind the steering; cc copies c so that
                ' each lambda keeps its own channel index.
                Dim lag As Double = {0, 0.3, 0.5, 0.4}(c), cc As Integer = c
                ch(c) = Recording.Signal(n, Dt, Function(t)
                                                    ' k is the last run already started at t; the 1e-6
                                                    ' slack keeps a sample that lands on a boundary from
                                                    ' falling into the earlier run through rounding, and
                                                    ' Max clamps k to run 0.
                                                    Dim k As Integer = Math.Max(0, Array.FindLastIndex(Start, Function(s) s <= t + 0.000001))
                                                    ' 6πk is a whole number of turns, so each run begins
                                                    ' at phase −lag, and the amplitude jumps to the new
                                                    ' speed's value at the boundary.
                                                    Return Amp(cc, Kmh(k)) * Math.Sin(6 * Math.PI * k + 2 * Math.PI * Hz(k) * (t - Start(k)) - lag)
                                                End Function)
            Next
            ' The file is written only on the first call; later calls return the cached path.
            file = Recording.WriteTxt("slalom.txt", {"steer", "yaw", "roll", "ay"}, Dt, ch)
        End If
        Return file
    End Function

    Private Shared Function Opened() As Frm1
        Dim f As Frm1 = TORMEREL.My.MyProject.Forms.Frm1
        f.Show()
        ' Columns 1 to 4 fill the form's four channel slots in the recording's column order.
        Recording.Import(f.所有数据ToolStripMenuItem, Recorded(), 1, 2, 3, 4)
        Return f
    End Function

    ''' <summary>Back to the raw data, cursors over the six half-waves of recording run k, then run button b (2..11).</summary>
    Private Shared Sub RunOn(ByVal f As Frm1, ByVal k As Integer, ByVal b As Integer)
        ' Restores the raw recording so that the cursor indices below refer to samples of the
        ' whole recording.
        Ui.Click(f.ToolStripMenuItem18)
        Dim g As WaveformGraph = DirectCast(Ui.Field(f, "WaveformGraph1"), WaveformGraph)
        ' hp is the half-period: 0.5 / 0.28 ≈ 1.786 s for run 0.
        Dim hp As Double = 0.5 / Hz(k)
        ' The cursors sit 0.1 and 5.9 half-periods into the run: inside its bounds, yet around all
        ' six crests even at the largest lag (0.5 rad is 0.5/π ≈ 0.16 half-period); run 0 gives
        ' samples 18 and 1054, before its end at 1071.
        g.Cursors(0).XPosition = Math.Round((Start(k) + 0.1 * hp) / Dt)
        g.Cursors(1).XPosition = Math.Round((Start(k) + 5.9 * hp) / Dt)
        ' Button b is looked up by field name; runs k = 0…9 pair with buttons 2…11.
        Ui.Click(Ui.Field(f, "Button" & b))
    End Sub

    Private Shared Function Box(ByVal f As Frm1, ByVal n As Integer) As Double
        ' The invariant culture reads the decimal point the same way whatever the machine's
        ' locale.
        Return Double.Parse(f.TableLayoutPanel1.Controls("TextBox" & n).Text, CultureInfo.InvariantCulture)
    End Function

    Private Shared Function Report(ByVal name As String) As Dictionary(Of String, String)
        Dim path As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name)
        ' Each line is a key, a tab and a value; a missing file gives Nothing so callers can
        ' assert that no report was made. Keys must be unique and every line must hold a tab, or
        ' the conversion throws.
        Return If(IO.File.Exists(path), IO.File.ReadAllLines(path).ToDictionary(Function(l) l.Split(vbTab)(0), Function(l) l.Split(vbTab)(1)), Nothing)
    End Function

    <Fact>
    Public Sub ReportNeedsAllTenRunsAndHoldsEachRunsValues()
        Ui.Run(Sub()
                   ' Removing an earlier report makes the Null check below meaningful.
                   IO.File.Delete(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "report1.doc"))
                   Dim f As Frm1 = Opened()
                   For k As Integer = 0 To 8
                       RunOn(f, k, k + 2)
                   Next
                   ' With only nine runs computed, the report button must refuse and write
                   ' nothing.
                   Ui.Click(f.Button16)
                   Assert.Contains("请先识别数据，并进行计算，然后再生成报告", Ui.Messages)
                   Assert.Null(Report("report1.doc"))
                   RunOn(f, 9, 11)
                   Ui.Click(f.Button16)
                   Dim r As Dictionary(Of String, String) = Report("report1.doc")
                   For k As Integer = 0 To 9
                       ' The passage time spans five half-waves, from the first crest to the
                       ' sixth: 5 × 0.5 / f = 2.5 / f, which is 8.93 s for run 0.
                       Assert.Equal(2.5 / Hz(k), Val(r("T" & k + 1)), 0.02)
                       Assert.Equal(Kmh(k), Val(r("V" & k + 1)), 0.3)
                       For j As Integer = 1 To 5
                           For c As Integer = 0 To 3
                               ' Keys combine a channel prefix, the run number and the peak number
                               ' 1 to 5; every peak of a run carries that run's amplitude.
                               Assert.Equal(Amp(c, Kmh(k)), Val(r({"S", "R", "F", "ay"}(c) & k + 1 & j)), 0.01)
                           Next
                       Next
                   Next
                   For c As Integer = 0 To 3
                       ' The amplitudes are linear in speed, so the values at 65 km/h fall on the
                       ' model line: 42.5, 13, 2.6 and 4.25.
                       Assert.Equal(Amp(c, 65), Val(r({"jzS", "jzR", "jzF", "jzay"}(c))), 0.1)
                       ' Each pic entry names an image file that must exist in the application's
                       ' base directory.
                       Assert.True(IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, r("pic" & c + 1))), r("pic" & c + 1))
                   Next
                   Assert.Equal("30", r("jzL"))
                   Assert.Equal("65", r("jzV"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ScoringSaveAppendsTheMeanOfTenRunsToRAndQ()
        Ui.Run(Sub()
                   Dim day As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "pinfen", Format(Now.Date, "yyyy-MM-dd") & "alltest.ini")
                   ' The day file is seeded with earlier R and Q values so the save can be seen
                   ' appending to them after a semicolon.
                   IO.File.WriteAllText(day, "[Lab1-SXSY]" & vbCrLf & "R=1.00" & vbCrLf & "Q=2.00" & vbCrLf)
                   Dim chosen As String = IO.Path.Combine(Recording.Folder, "chosen.ini")
                   IO.File.Delete(chosen)
                   Dim f As Frm1 = Opened()
                   For k As Integer = 0 To 9
                       RunOn(f, k, k + 2)
                   Next
                   Ui.Click(f.保存ToolStripMenuItem)
                   Ui.AnswerFile(chosen)
                   ' The file chosen in the save-as dialog receives only this session's values,
                   ' without the seeded ones.
                   Ui.Click(f.另存为ToolStripMenuItem)
                   ' The mean speed is 216 × 0.37 = 79.92 km/h, so R, the mean yaw amplitude, is
                   ' 15.98, and Q, the mean steering amplitude, is 49.96.
                   Dim r As String = (Enumerable.Range(0, 10).Sum(Function(k) Amp(1, Kmh(k))) / 10).ToString("0.00")
                   Dim q As String = (Enumerable.Range(0, 10).Sum(Function(k) Amp(0, Kmh(k))) / 10).ToString("0.00")
                   Assert.Equal("1.00;" & r, TORMEREL.Rini.GetKey("Lab1-SXSY", "R", day))
                   Assert.Equal("2.00;" & q, TORMEREL.Rini.GetKey("Lab1-SXSY", "Q", day))
                   Assert.Equal(r, TORMEREL.Rini.GetKey("Lab1-SXSY", "R", chosen))
                   Assert.Equal(q, TORMEREL.Rini.GetKey("Lab1-SXSY", "Q", chosen))
                   Assert.Equal(2, Ui.Messages.Where(Function(m) m = "存储成功！").Count())
               End Sub)
    End Sub

    <Fact>
    Public Sub Run1OverSixHalfWavesGivesPassageTimeAndSpeed()
        Ui.Run(Sub()
                   Dim f As Frm1 = Opened()
                   Dim g As WaveformGraph = DirectCast(Ui.Field(f, "WaveformGraph1"), WaveformGraph)
                   RunOn(f, 0, 2)
                   ' Boxes 40 and 41 hold run 1's passage time, 2.5 / 0.28 ≈ 8.93 s, and its
                   ' speed, 60.48 km/h.
                   Assert.Equal(2.5 / Hz(0), Box(f, 40), 0.02)
                   Assert.Equal(Kmh(0), Box(f, 41), 0.2)
                   For c As Integer = 0 To 3
                       ' Boxes 9, 14, 19 and 24 hold each channel's amplitude for run 1.
                       Assert.Equal(Amp(c, Kmh(0)), Box(f, 9 + 5 * c), 0.01)
                   Next
                   Assert.True(DirectCast(Ui.Field(f, "Led1"), Led).Value)
                   ' The length of the segment the run left on the graph, compared after the run
                   ' is repeated from the raw view.
                   Dim cut As Integer = g.Plots(0).GetYData().Length
                   ' A lit run replots its own segment from the raw data.
                   Ui.Click(f.ToolStripMenuItem18)
                   Ui.Click(f.Button2)
                   Assert.Equal(cut, g.Plots(0).GetYData().Length)
                   ' The preset for heavier vehicles sets the cone distance to 50 m.
                   f.ComboBox2.SelectedIndex = 2
                   RunOn(f, 0, 3)
                   ' 50 / 30 of 60.48 km/h is 100.8 km/h: the passage time is unchanged, so the
                   ' speed scales with the cone distance.
                   Assert.Equal(Kmh(0) * 50 / 30, Box(f, 43), 0.3)
                   Assert.DoesNotContain(Ui.Messages, Function(m) m.StartsWith("计算错误"))
               End Sub)
    End Sub

    <Fact>
    Public Sub AyCorrectionTakesTheRollOutOfTheAccelerometer()
        Ui.Run(Sub()
                   Dim f As Frm1 = TORMEREL.My.MyProject.Forms.Frm1
                   f.Show()
                   ' Checked before the import so that the ay channel is corrected as it is
                   ' loaded.
                   f.CheckBox5.Checked = True
                   Recording.Import(f.所有数据ToolStripMenuItem, Recorded(), 1, 2, 3, 4)
                   Dim g As WaveformGraph = DirectCast(Ui.Field(f, "WaveformGraph1"), WaveformGraph)
                   ' Sample 160 is t = 1.6 s, inside run 0; the roll plot is read as degrees and
                   ' converted to radians.
                   Dim i As Integer = 160, roll As Double = g.Plots(2).GetYData()(i) * Math.PI / 180
                   ' The raw ay is recomputed from the model, because the plot holds the corrected
                   ' value.
                   Dim ay As Double = Amp(3, Kmh(0)) * Math.Sin(2 * Math.PI * Hz(0) * i * Dt - 0.4)
                   ' The plot must equal (ay − 9.8·sin roll) / cos roll to six places, with roll
                   ' read from the roll plot.
                   Assert.Equal((ay - 9.8 * Math.Sin(roll)) / Math.Cos(roll), g.Plots(3).GetYData()(i), 6)
               End Sub)
    End Sub

    <Fact>
    Public Sub ArrowKeysMoveACursorAndReadOutEveryChannel()
        Ui.Run(Sub()
                   Dim f As Frm1 = Opened()
                   Dim g As WaveformGraph = DirectCast(Ui.Field(f, "WaveformGraph1"), WaveformGraph)
                   g.Cursors(0).XPosition = 100
                   g.Cursors(1).XPosition = 300
                   ' Right moves cursor 0 from 100 to 101, which leaves dx = 300 − 101 = 199.
                   g.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(g, {New KeyEventArgs(Keys.Right)})
                   Dim y = Function(p As Integer) g.Plots(p).GetYData()(101).ToString("0.000")
                   ' The readout lists the four channels in plot order, each with three decimals.
                   Assert.Equal("X:101.000" & vbCrLf & "dx:199.000" & vbCrLf & "转角:" & y(0) & vbCrLf & "横摆角速度:" & y(1) & vbCrLf &
                                "车身侧倾角:" & y(2) & vbCrLf & "侧向加速度:" & y(3) & vbCrLf, f.Labelgb99.Text)
                   ' A curve's label hides and shows it.
                   Ui.Click(f.Label2)
                   Assert.False(g.Plots(1).Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub RunOnChannelsWithAnOffsetFindsThePeaksAboutTheirMiddle()
        ' Run 1 alone, every channel 40 above zero: the peaks are found about each channel's middle.
        Dim ch(3)() As Double
        For c As Integer = 0 To 3
            Dim lag As Double = {0, 0.3, 0.5, 0.4}(c), cc As Integer = c
            ch(c) = Recording.Signal(CInt(3 / Hz(0) / Dt), Dt, Function(t) 40 + Amp(cc, Kmh(0)) * Math.Sin(2 * Math.PI * Hz(0) * t - lag))
        Next
        Dim offset As String = Recording.WriteTxt("slalom-offset.txt", {"steer", "yaw", "roll", "ay"}, Dt, ch)
        Ui.Run(Sub()
                   Dim f As Frm1 = TORMEREL.My.MyProject.Forms.Frm1
                   f.Show()
                   Recording.Import(f.所有数据ToolStripMenuItem, offset, 1, 2, 3, 4)
                   ' Run 0 starts at 0 s in both files, so RunOn's cursors at 18 and 1054 fit this
                   ' shorter recording too.
                   RunOn(f, 0, 2)
                   Assert.Equal(2.5 / Hz(0), Box(f, 40), 0.02)
                   ' The offset must leave the passage time and the speed the same as without it.
                   Assert.Equal(Kmh(0), Box(f, 41), 0.2)
               End Sub)
    End Sub
End Class
