Imports TORMEREL

''' <summary>
''' Recordings the tests make, in the text format the settings describe (names on line 1, data
''' from line 2, tab-separated, time in column 0), and their import through a module's own menu.
''' </summary>
Public Module Recording
    Public ReadOnly Folder As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "recordings")

    ''' <summary>Writes time (step dt) and the given channels; returns the file's path.</summary>
    Public Function WriteTxt(ByVal fileName As String, ByVal names() As String, ByVal dt As Double, ByVal ParamArray channels()() As Double) As String
        Directory.CreateDirectory(Folder)
        Dim lines As New List(Of String) From {"time" & vbTab & String.Join(vbTab, names)}
        For i As Integer = 0 To channels(0).Length - 1
            Dim row As New List(Of String) From {(i * dt).ToString("R", Globalization.CultureInfo.InvariantCulture)}
            For Each c As Double() In channels
                row.Add(c(i).ToString("R", Globalization.CultureInfo.InvariantCulture))
            Next
            lines.Add(String.Join(vbTab, row))
        Next
        Dim file As String = Path.Combine(Folder, fileName)
        IO.File.WriteAllText(file, String.Join(vbCrLf, lines) & vbCrLf)
        Return file
    End Function

    ''' <summary>n samples of f(t) at step dt.</summary>
    Public Function Signal(ByVal n As Integer, ByVal dt As Double, ByVal f As Func(Of Double, Double)) As Double()
        Return Enumerable.Range(0, n).Select(Function(i) f(i * dt)).ToArray()
    End Function

    ''' <summary>The import format these files use, as the settings dialog would set it.</summary>
    Public Sub UseTabFormat()
        Dim s As TORMEREL.My.MySettings = TORMEREL.My.MySettings.Default
        s.SNameLine = 1 : s.SDataLine = 1 : s.chr_FG = vbTab : s.AutoReadSamplerate = True
        ' DataIn reads the lines and separator from the settings; the rate's place it keeps as FrmSet's OK copies it.
        dataAnalysis.DtLine2 = 0
        dataAnalysis.DtCol2 = 0
    End Sub

    ''' <summary>
    ''' Imports file through a module's import menu item: the file dialog gets the path, and the
    ''' channel dialog gets the file's columns for its slots a, b, c… in the order given.
    ''' </summary>
    Public Sub Import(ByVal menuItem As Object, ByVal file As String, ByVal ParamArray columns() As Integer)
        UseTabFormat()
        ImportAsSet(menuItem, file, columns)
    End Sub

    ''' <summary>Import without setting the format first: the program reads file in the format it holds.</summary>
    Public Sub ImportAsSet(ByVal menuItem As Object, ByVal file As String, ByVal ParamArray columns() As Integer)
        Ui.AnswerFile(file)
        Ui.Answer(Of FrmCHsel)(Sub(d)
                                   For i As Integer = 0 To columns.Length - 1
                                       d.GroupBox1.Controls("TextBox" & (i + 1)).Text = CStr(d.ListBox1.Items(columns(i)))
                                   Next
                                   d.OK_Button.PerformClick()
                               End Sub)
        Ui.Click(menuItem)
    End Sub

    ''' <summary>
    ''' Clicks an ISO module's 生成报告 and checks that report&lt;n&gt;.doc holds every cell of its
    ''' result grid (bookmark "R&lt;row&gt;C&lt;col&gt;") and the pasted graph (bookmark "pic").
    ''' </summary>
    Public Sub AssertIsoReport(ByVal n As Integer, ByVal button As Button, ByVal grid As DataGridView)
        Dim doc As String = Path.Combine(Application.StartupPath, "report" & n & ".doc")
        IO.File.Delete(doc)
        Ui.Click(button)
        Dim marks As Dictionary(Of String, String) = IO.File.ReadAllLines(doc).Select(Function(l) l.Split(ControlChars.Tab)).ToDictionary(Function(a) a(0), Function(a) a(1))
        For r As Integer = 0 To grid.RowCount - 1
            For c As Integer = 0 To grid.ColumnCount - 1
                Assert.Equal("" & CStr(grid.Item(c, r).Value), marks("R" & r & "C" & c))
            Next
        Next
        Assert.True(IO.File.Exists(Path.Combine(Application.StartupPath, marks("pic"))))
    End Sub
End Module
