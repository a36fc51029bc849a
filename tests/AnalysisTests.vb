Imports NationalInstruments.UI.WindowsForms
Imports TORMEREL

''' <summary>
''' The computations that rest on NationalInstruments.Analysis, through the program's own forms:
''' the filter dialog (曲线计算及滤波) on Frm1's curves, and Frm6's cubic fit of a steady-circle run.
''' </summary>
Public Class AnalysisTests
    <Fact>
    Public Sub FilterTakesTheNoiseOffASineWithPreviewUndoAndAccept()
        ' A 0.5 Hz sine with 20 Hz noise at 100 samples/s; Butterworth order 4, cut-off 2 Hz.
        Dim sine() As Double = Recording.Signal(800, 0.01, Function(t) Math.Sin(Math.PI * t))
        Dim noisy() As Double = Recording.Signal(800, 0.01, Function(t) Math.Sin(Math.PI * t) + 0.3 * Math.Sin(40 * Math.PI * t))
        Dim file As String = Recording.WriteTxt("filter.txt", {"steer", "yaw", "roll", "ay"}, 0.01, noisy, noisy, noisy, noisy)
        Dim middle As IEnumerable(Of Integer) = Enumerable.Range(200, 400)
        Ui.Run(Sub()
                   Dim f As Frm1 = TORMEREL.My.MyProject.Forms.Frm1
                   f.Show()
                   Recording.Import(f.所有数据ToolStripMenuItem, file, 1, 2, 3, 4)
                   Dim oneWay() As Double = Nothing, scaled() As Double = Nothing, undone() As Double = Nothing
                   Ui.Answer(Of FrmFilter)(Sub(d)
                                               Dim preview As WaveformGraph = DirectCast(Ui.Field(d, "WaveformGraph2"), WaveformGraph)
                                               d.CheckBox2.Checked = True
                                               d.TextBox3.Text = "4"
                                               d.TextBox2.Text = "2"
                                               d.CheckBox3.Checked = False
                                               d.Button1.PerformClick()
                                               oneWay = preview.Plots(0).GetYData()
                                               d.CheckBox3.Checked = True
                                               d.CheckBox1.Checked = True
                                               d.NumericUpDown1.Value = 2
                                               d.NumericUpDown2.Value = 0.5D
                                               d.Button1.PerformClick()
                                               scaled = preview.Plots(3).GetYData()
                                               d.Button3.PerformClick()
                                               undone = preview.Plots(0).GetYData()
                                               d.CheckBox1.Checked = False
                                               d.Button1.PerformClick()
                                               d.Button4.PerformClick()
                                           End Sub)
                   Ui.Click(f.选择曲线ToolStripMenuItem)
                   ' Closing the dialog gives the module its window back.
                   Assert.True(f.Enabled)

                   ' One pass lags the sine; forward and back it lies on the sine.
                   Assert.True(middle.Max(Function(i) Math.Abs(oneWay(i) - sine(i))) > 0.3)
                   Dim smooth() As Double = dataAnalysis.fenxi_data0
                   Assert.All(middle, Sub(i) Assert.InRange(smooth(i) - sine(i), -0.02, 0.02))
                   Assert.Equal(smooth, DirectCast(Ui.Field(f, "WaveformGraph1"), WaveformGraph).Plots(0).GetYData())
                   Assert.Equal(smooth, dataAnalysis.fenxi_data3)
                   Assert.All(Enumerable.Range(0, 800), Sub(i) Assert.Equal(2 * smooth(i) + 0.5, scaled(i), 9))
                   Assert.All(Enumerable.Range(0, 800), Sub(i) Assert.Equal(noisy(i), undone(i), 12))
               End Sub)
    End Sub

    <Fact>
    Public Sub SteadyCircleRunFitsTheRadiusRatioOverLateralAcceleration()
        ' Yaw rate held while speed grows: the radius v/r is 7.5·ay, so on the 15 m circle R/R0 is
        ' 0.5·ay and the cubic fit through the origin gives U = fit(2)/2 = 0.50.
        Dim ay() As Double = Recording.Signal(1000, 0.01, Function(t) Math.Max(0, 0.4 * (t - 0.8)))
        Dim file As String = Recording.WriteTxt("circle.txt", {"yaw", "speed", "roll", "ay"}, 0.01,
                                                ay.Select(Function(a) 180 / Math.PI / Math.Sqrt(7.5)).ToArray(),
                                                ay.Select(Function(a) 3.6 * Math.Sqrt(7.5) * a).ToArray(),
                                                ay.Select(Function(a) 0.5 * a).ToArray(), ay)
        Ui.Run(Sub()
                   Dim f As Frm6 = TORMEREL.My.MyProject.Forms.Frm6
                   f.Show()
                   Recording.Import(f.所有数据ToolStripMenuItem, file, 1, 2, 3, 4)
                   f.ComboBox2.SelectedIndex = 1                 ' 行驶圆半径:15m
                   Ui.Click(f.Button2)
                   Assert.True(f.Led1.Value)
                   Assert.Equal("0.50", f.TableLayoutPanel2.Controls("TextBox22").Text)
               End Sub)
    End Sub
End Class
