Imports NationalInstruments.UI.WindowsForms
Imports TORMEREL

Public Class Frm13Tests
    ' Constant radius 40 m, lateral acceleration ramped 0 → 4 m/s² over 20 s to the left, then
    ' the same to the right (all signs negative). Steering 3 °/(m/s²), torque 1 + 2·ay N·m,
    ' roll 0.5 °/(m/s²); speed and yaw rate follow from the radius.
    Private Const Dt As Double = 0.1, Ramp As Integer = 200, Radius As Double = 40
    Private Shared ReadOnly File As String = MakeRecording()

    Private Shared Function Side(ByVal t As Double) As Integer
        Return If(CInt(t / Dt) <= Ramp, 1, -1)
    End Function

    Private Shared Function Ay(ByVal t As Double) As Double
        Dim i As Integer = CInt(t / Dt)
        Return Side(t) * 4.0 * If(i <= Ramp, i, i - Ramp - 1) / Ramp
    End Function

    Private Shared Function MakeRecording() As String
        Dim n As Integer = 2 * Ramp + 2
        Return Recording.WriteTxt("frm13.txt", {"v", "steer", "torque", "ay", "yaw", "roll"}, Dt,
                                  Recording.Signal(n, Dt, Function(t) 3.6 * Math.Sqrt(Math.Abs(Ay(t)) * Radius)),
                                  Recording.Signal(n, Dt, Function(t) 3 * Ay(t)),
                                  Recording.Signal(n, Dt, Function(t) Side(t) + 2 * Ay(t)),
                                  Recording.Signal(n, Dt, Function(t) Ay(t)),
                                  Recording.Signal(n, Dt, Function(t) Side(t) * Math.Sqrt(Math.Abs(Ay(t)) / Radius) * 180 / Math.PI),
                                  Recording.Signal(n, Dt, Function(t) 0.5 * Ay(t)))
    End Function

    ''' <summary>Opens Frm13 as FrmMainISO does, imports the recording and runs the given runs (1–3 left, 4–6 right).</summary>
    Private Shared Function Run(ByVal ParamArray runs() As Integer) As Frm13
        TORMEREL.My.MySettings.Default.AutoZhouJu = "2.7" ' the wheelbase, set in FrmSet at first start
        Dim f As Frm13 = TORMEREL.My.MyProject.Forms.Frm13
        f.Show()
        Recording.Import(f.所有数据ToolStripMenuItem, File, 1, 2, 3, 4, 5, 6)
        Dim g As WaveformGraph = Ui.Field(f, "WaveformGraph1")
        For Each k As Integer In runs
            Ui.Click(f.ToolStripMenuItem2)
            g.Cursors(0).XPosition = If(k <= 3, 0, Ramp + 1)
            g.Cursors(1).XPosition = If(k <= 3, Ramp, 2 * Ramp + 1)
            Ui.Click(f.GroupBox1.Controls("Button" & k))
        Next
        Return f
    End Function

    <Fact>
    Public Sub LeftRunGivesTheRollTorqueAndSteeringGradients()
        Ui.Run(Sub()
                   Dim f As Frm13 = Run(1)
                   Dim cell = Function(r As Integer) CStr(f.DataGridView1.Item(1, r).Value)
                   Assert.Equal("0.500", cell(2))
                   Assert.Equal("5.000", cell(4))
                   Assert.Equal("0.400", cell(5))
                   Assert.Equal("19.620", cell(6))
                   Assert.Equal("9.000", cell(7))
                   Assert.Equal("9.000", cell(8))
                   Assert.Equal("5.000", cell(10))
                   ' The radius is constant, so the understeer read from it is nil.
                   Assert.Equal(0, Val(cell(1)), 3)
                   Ui.Click(f.方向盘转角梯度ToolStripMenuItem)
                   Assert.All(f.Chart1.Series(0).Points, Sub(p) Assert.Equal(3, p.YValues(0), 6))
               End Sub)
    End Sub

    <Fact>
    Public Sub SixRunsAverageAndTheReportHoldsTheGrid()
        Ui.Run(Sub()
                   Dim f As Frm13 = Run(1, 2, 3, 4, 5, 6)
                   Assert.Equal("0.50", f.DataGridView1.Item(9, 2).Value)
                   Recording.AssertIsoReport(13, f.Button16, f.DataGridView1)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitSavesItsChannelsAndReturnsToTheMenu()
        Ui.Run(Sub()
                   Dim menu As New Form()
                   menu.Show()
                   Ui.Answer(Of Frm13)(Sub(f)
                                           dataAnalysis.DataLoc(5) = 9
                                           Ui.Click(f.Button15)
                                       End Sub)
                   TORMEREL.My.MyProject.Forms.Frm13.ShowDialog()
                   Assert.True(menu.Enabled)
                   Assert.Equal(9US, TORMEREL.My.MySettings.Default.S135)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExportInWritesTheSixChannels()
        Ui.Run(Sub()
                   Dim f As Frm13 = Run()
                   Dim target As String = Path.Combine(Recording.Folder, "frm13.in")
                   IO.File.Delete(target)
                   Ui.AnswerFile(target)
                   Ui.Click(f.INTESTs数据文件inToolStripMenuItem)
                   Dim data(,) As Double = Nothing, n As Integer, rate As Double, sx() As Integer = Nothing, info() As String = Nothing
                   Call New Csave().LoadFile(target, n, rate, data, sx, info)
                   Dim g As WaveformGraph = Ui.Field(f, "WaveformGraph1")
                   Assert.Equal(6, data.GetLength(0))
                   Assert.Equal(0.5 * Ay(CLng(g.Cursors(0).Tag) * Dt), data(5, 0), 3)
               End Sub)
    End Sub
End Class
