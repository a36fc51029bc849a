Imports TORMEREL

''' <summary>
''' The settings dialog FrmSet (first start, the main menu's 环境变量设置) and the about box.
''' </summary>
Public Class SettingsTests
    ' The settings FrmSet is given here; they are put back afterwards for the other tests.
    Private Shared ReadOnly Touched() As String = {"SNameLine", "SDataLine", "SDtLine", "SDtCol", "chr_FG", "AutoReadSamplerate",
                                                   "AutoName", "AutoType", "AutoWeight", "AutoMaxV", "AutoFXP", "AutoZhouJu"}

    <Fact>
    Public Sub FirstStartOpensSettingsAndATxtInTheirFormatImports()
        ' Two lines of header, the rate (50 Hz) on line 2 from character 11, names on line 3. The
        ' time column steps by 0.01, so a step of 0.02 can only come from the rate line.
        Dim steer() As Double = Recording.Signal(100, 0.02, Function(t) Math.Round(30 * Math.Sin(3 * t), 3))
        Dim lines As New List(Of String) From {"Test recording", "Rate(Hz): 50", "time" & vbTab & "steer" & vbTab & "yaw" & vbTab & "roll" & vbTab & "ay"}
        ' Columns are time, steer, 2·steer, −steer and steer/10, so the third channel should read
        ' back as −steer.
        lines.AddRange(Enumerable.Range(0, 100).Select(Function(i) String.Join(vbTab, {i * 0.01, steer(i), 2 * steer(i), -steer(i), steer(i) / 10}.Select(Function(v) v.ToString(Globalization.CultureInfo.InvariantCulture)))))
        Directory.CreateDirectory(Recording.Folder)
        Dim txt As String = Path.Combine(Recording.Folder, "settings.txt")
        File.WriteAllText(txt, String.Join(vbCrLf, lines) & vbCrLf)

        Dim s As TORMEREL.My.MySettings = TORMEREL.My.MySettings.Default
        ' Each touched setting is read by name, so Finally can put back exactly these values.
        Dim kept As Dictionary(Of String, Object) = Touched.ToDictionary(Function(n) n, Function(n) s(n))
        Try
            ' A first start: nothing set yet.
            s.AutoZhouJu = "" : s.AutoName = "" : s.SNameLine = 0 : s.SDataLine = 0 : s.SDtLine = 0 : s.SDtCol = 0 : s.chr_FG = Chr(0)
            Ui.Run(Sub()
                       Ui.Answer(Of FrmSet)(Sub(d)
                                                d.NameLineNum.Value = 3 : d.DataLineNum.Value = 3 : d.DtLineNum.Value = 2 : d.DtColNum.Value = 11
                                                d.AutoReadCheck.Checked = True
                                                d.AutoNameText.Text = "试验车" : d.AutoTypeCombo.SelectedIndex = 0 : d.AutoWeightText.Text = "1.6"
                                                d.AutoMaxVText.Text = "180" : d.AutoFXPText.Text = "38" : d.AutoZhouJuText.Text = "2.7"
                                                d.OK_Button.PerformClick()
                                            End Sub)
                       Dim menu As New FrmMain()
                       menu.Show()
                       ' The vehicle name entered in the dialog reaches the main menu, showing
                       ' that OK stored it.
                       Assert.Contains("当前车辆名称：试验车", menu.Label5.Text)

                       ' The main menu's 环境变量设置 shows what was saved.
                       Dim shown As String = Nothing
                       ' Cancelled, so reading the dialog changes nothing.
                       Ui.Answer(Of FrmSet)(Sub(d)
                                                shown = String.Join("|", d.NameLineNum.Value, d.DtColNum.Value, d.FgCombo.Text, d.AutoZhouJuText.Text, d.TextBoxA_fyj.Text, d.TextBoxB_fyj.Text)
                                                d.Cancel_Button.PerformClick()
                                            End Sub)
                       Ui.Click(menu.Label2)
                       Assert.Equal("3|11|Tab|2.7|1|0", shown)

                       Dim f As Frm1 = TORMEREL.My.MyProject.Forms.Frm1
                       f.Show()
                       Ui.AnswerFile(txt)
                       Ui.Answer(Of FrmCHsel)(Sub(d)
                                                  For i As Integer = 1 To 4
                                                      ' Channel-list items 1 to 4 fill slots a to d in
                                                      ' order.
                                                      d.GroupBox1.Controls("TextBox" & i).Text = CStr(d.ListBox1.Items(i))
                                                  Next
                                                  d.OK_Button.PerformClick()
                                              End Sub)
                       Ui.Click(f.所有数据ToolStripMenuItem)
                       ' 50 Hz from the rate line gives 1 / 50 = 0.02.
                       Assert.Equal(0.02, CDbl(Ui.Field(f, "Numericdt").Value), 9)
                       Dim g As NationalInstruments.UI.WindowsForms.WaveformGraph = Ui.Field(f, "WaveformGraph1")
                       Assert.Equal(steer, g.Plots(0).GetYData())
                       ' Plot 2 holds the negated steer column, so the channels kept their order.
                       Assert.Equal(steer.Select(Function(v) -v).ToArray(), g.Plots(2).GetYData())
                   End Sub)
            ' Reload discards in-memory values and rereads the stored ones, so these checks show
            ' that OK saved the values rather than only changing them in memory.
            s.Reload()
            Assert.Equal("2.7", s.AutoZhouJu)
            Assert.Equal(vbTab, CStr(s.chr_FG))
            ' SNameLine is an unsigned short, hence the 3US literal.
            Assert.Equal(3US, s.SNameLine)
        Finally
            For Each k As KeyValuePair(Of String, Object) In kept
                ' Restored and saved even when an assertion fails, because other tests read these
                ' settings.
                s(k.Key) = k.Value
            Next
            s.Save()
        End Try
    End Sub

    <Fact>
    Public Sub AboutBoxOpensFromAModuleAndClosesWithOK()
        Ui.Run(Sub()
                   Dim f As Frm1 = TORMEREL.My.MyProject.Forms.Frm1
                   f.Show()
                   Dim shown As String = Nothing
                   Ui.Answer(Of FrmAbout)(Sub(d)
                                              shown = d.Label1.Text & " " & d.Label2.Text
                                              d.OK_Button.PerformClick()
                                          End Sub)
                   ' The queued answer reads and closes the about box while this click's dialog is
                   ' open.
                   Ui.Click(f.关于ToolStripMenuItem)
                   Assert.Equal("TORMEREL 汽车操纵稳定性试验分析软件 示例电子技术有限公司 版本：V2.1.4.3.1.5.1.0@20170331", shown)
                   ' Only visibility is checked, not whether the about box is still listed in
                   ' OpenForms.
                   Assert.False(Application.OpenForms.OfType(Of FrmAbout).Any(Function(d) d.Visible))
               End Sub)
    End Sub
End Class
