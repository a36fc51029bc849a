Imports TORMEREL

''' <summary>
''' The import and export every module shares (dataAnalysis.DataIn, FrmCHsel, Csave), run through
''' Frm1's own menus: a .txt in the settings' format, a .vbo, the program's own .in and "Excel"
''' export.
''' </summary>
Public Class ImportExportTests
    ''' <summary>
    ''' Sample step of the written file: 200 samples at 0.01 s span 0 to 1.99 s, and the Excel
    ''' export is expected to report 1 / 0.01 = 100 Hz.
    ''' </summary>
    Private Const Dt As Double = 0.01
    Private Shared ReadOnly Names() As String = {"steer", "yaw", "roll", "ay"}
    ' Values with three decimals, the precision the exports write (Ndot = 3).
    Private Shared ReadOnly Channels()() As Double = {
        Recording.Signal(200, Dt, Function(t) Math.Round(90 * Math.Sin(2 * t), 3)),
        Recording.Signal(200, Dt, Function(t) Math.Round(12 * Math.Sin(2 * t - 0.3), 3)),
        Recording.Signal(200, Dt, Function(t) Math.Round(2.5 * Math.Sin(2 * t - 0.4), 3)),
        Recording.Signal(200, Dt, Function(t) Math.Round(4 * Math.Sin(2 * t - 0.2), 3))}
    ''' <summary>
    ''' Must stay declared after Channels, because shared initializers run in declaration order and
    ''' Channels would otherwise still be Nothing here; every test imports this one file, so
    ''' Channels is the reference each assertion compares against.
    ''' </summary>
    Private Shared ReadOnly Txt As String = Recording.WriteTxt("io.txt", Names, Dt, Channels)

    Private Shared Function Module1() As Frm1
        ' The project's default instance, which the menu handlers also use; after Ui.Run disposes
        ' it, the next access yields a fresh form.
        Dim f As Frm1 = TORMEREL.My.MyProject.Forms.Frm1
        f.Show()
        Return f
    End Function

    Private Shared Function Graph(ByVal f As Frm1) As NationalInstruments.UI.WindowsForms.WaveformGraph
        ' The graph isn't reachable as a public member, so it is fetched by its field name.
        Return Ui.Field(f, "WaveformGraph1")
    End Function

    ''' <summary>Frm1's four curves hold channels(0..3) from sample first on, and the time step is dt.</summary>
    Private Shared Sub AssertShown(ByVal f As Frm1, ByVal dt As Double, ByVal first As Integer, ByVal count As Integer)
        ' The status text is checked first, so a failed import fails here rather than as a
        ' confusing plot mismatch.
        Assert.Equal("数据导入成功", f.StatusStrip1.Items(0).Text)
        Assert.Equal(dt, CDbl(Ui.Field(f, "Numericdt").Value), 9)
        For c As Integer = 0 To 3
            ' Plot c must hold exactly count samples of channel c from index first; for example,
            ' first 30 and count 121 mean samples 30 through 150 inclusive.
            Assert.Equal(Channels(c).Skip(first).Take(count).ToArray(), Graph(f).Plots(c).GetYData())
        Next
    End Sub

    <Fact>
    Public Sub TxtInTheSettingsFormatShowsTheChosenChannels()
        Ui.Run(Sub()
                   Dim f As Frm1 = Module1()
                   ' Channel-list items 1 to 4 fill slots a to d in order, so plot c should carry
                   ' Channels(c).
                   Recording.Import(f.所有数据ToolStripMenuItem, Txt, 1, 2, 3, 4)
                   AssertShown(f, Dt, 0, 200)
                   Assert.Equal(Txt, f.ToolStripTextBox2.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub VboShowsTheChosenChannelsAtItsLogRate()
        ' A 20 Hz log rate, names under [column names] and space-separated rows under [data], with
        ' time stepping 1 / 20 = 0.05 s.
        Dim lines As New List(Of String) From {"File created on 01/01/2024", "Log Rate (Hz) : 20", "", "[column names]", "time " & String.Join(" ", Names), "", "[data]"}
        For i As Integer = 0 To 199
            Dim row As Integer = i
            ' Invariant culture keeps a decimal point in the values whatever the machine's locale.
            lines.Add(String.Join(" ", {(row * 0.05).ToString(Globalization.CultureInfo.InvariantCulture)}.Concat(Channels.Select(Function(c) c(row).ToString(Globalization.CultureInfo.InvariantCulture)))))
        Next
        Dim vbo As String = Path.Combine(Recording.Folder, "io.vbo")
        File.WriteAllText(vbo, String.Join(vbCrLf, lines) & vbCrLf)
        Ui.Run(Sub()
                   Dim f As Frm1 = Module1()
                   Recording.Import(f.所有数据ToolStripMenuItem, vbo, 1, 2, 3, 4)
                   AssertShown(f, 0.05, 0, 200)
                   ' A text file afterwards is read in the settings' format again.
                   Recording.ImportAsSet(f.所有数据ToolStripMenuItem, Txt, 1, 2, 3, 4)
                   ' ImportAsSet skips UseTabFormat, so this passes only if the .vbo import left
                   ' the held format still able to read the tab file.
                   AssertShown(f, Dt, 0, 200)
               End Sub)
    End Sub

    <Fact>
    Public Sub FileWithTooFewColumnsSaysImportError()
        Dim bad As String = Path.Combine(Recording.Folder, "io-short.txt")
        ' The header names five columns, but each of the 20 rows has only time and one value, so
        ' asking for columns 1 to 4 cannot be satisfied.
        File.WriteAllText(bad, "time" & vbTab & String.Join(vbTab, Names) & vbCrLf & String.Join(vbCrLf, Enumerable.Range(0, 20).Select(Function(i) i * Dt & vbTab & "1")) & vbCrLf)
        Ui.Run(Sub()
                   Dim f As Frm1 = Module1()
                   Recording.Import(f.所有数据ToolStripMenuItem, bad, 1, 2, 3, 4)
                   Assert.Contains("文件导入错误！", Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub InExportBetweenTheCursorsImportsBackToTheSameValues()
        Dim saved As String = Path.Combine(Recording.Folder, "io-out.in")
        ' Deleted first, so a file left by an earlier run cannot satisfy the re-import.
        File.Delete(saved)
        Ui.Run(Sub()
                   Dim f As Frm1 = Module1()
                   Recording.Import(f.所有数据ToolStripMenuItem, Txt, 1, 2, 3, 4)
                   ' Cursors at samples 30 and 150, with XPosition and Tag set alike; both ends
                   ' are kept, giving 150 − 30 + 1 = 121 samples.
                   Graph(f).Cursors(0).XPosition = 30 : Graph(f).Cursors(0).Tag = 30
                   Graph(f).Cursors(1).XPosition = 150 : Graph(f).Cursors(1).Tag = 150
                   ' Queued before the click, so the save dialog the menu opens is answered with
                   ' this path.
                   Ui.AnswerFile(saved)
                   Ui.Click(f.INTESTs数据文件inToolStripMenuItem)
                   Assert.Contains("数据导出成功！", Ui.Messages)

                   Recording.Import(f.所有数据ToolStripMenuItem, saved, 1, 2, 3, 4)
                   ' The re-import starts at sample 30 with the original dt, showing the export
                   ' kept the time step and an inclusive cursor range.
                   AssertShown(f, Dt, 30, 121)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExcelExportHoldsTheValuesBetweenTheCursors()
        Dim saved As String = Path.Combine(Recording.Folder, "io-out.xls")
        File.Delete(saved)
        Ui.Run(Sub()
                   Dim f As Frm1 = Module1()
                   Recording.Import(f.所有数据ToolStripMenuItem, Txt, 1, 2, 3, 4)
                   ' Cursors are given in reverse order; the rows still run from sample 40 to 150
                   ' (111 rows), so the smaller end comes first.
                   Graph(f).Cursors(0).XPosition = 150 : Graph(f).Cursors(0).Tag = 150
                   Graph(f).Cursors(1).XPosition = 40 : Graph(f).Cursors(1).Tag = 40
                   Ui.AnswerFile(saved)
                   Ui.Click(f.MicrosoftExcelxlsToolStripMenuItem)
                   Assert.Contains("导出数据成功！", Ui.Messages)
               End Sub)
        ' Read after Ui.Run returns; the file is tab-separated text in the system's default
        ' encoding, despite the .xls name.
        Dim rows As String()() = File.ReadAllLines(saved, Text.Encoding.Default).Select(Function(l) l.Split(ControlChars.Tab)).ToArray()
        Assert.Equal("100", rows.Single(Function(r) r(0) = "采样率(Hz):")(1))
        ' Data rows are everything after the header row whose first cell is the index column
        ' title.
        Dim head As Integer = Array.FindIndex(rows, Function(r) r(0) = "序号")
        Dim data = rows.Skip(head + 1).ToArray()
        Assert.Equal(111, data.Length)
        For i As Integer = 0 To 110
            ' Row numbers start at 1 and time restarts at 0 for the first exported sample, while
            ' the channel values come from sample 40 + i.
            Assert.Equal(CStr(i + 1), data(i)(0))
            Assert.Equal(i * Dt, Val(data(i)(1)), 9)
            For c As Integer = 0 To 3
                Assert.Equal(Channels(c)(40 + i), Val(data(i)(2 + c)))
            Next
        Next
    End Sub
End Class
