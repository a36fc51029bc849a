' Loads one recorded test file, works out the sample interval, lets the user pick channels, then
' converts the chosen columns into the shared fenxi_data arrays and plots them on fenxi_graph. The
' steps run in a fixed order through module-level state: the file's lines go into BigstA, the
' header pass sets NameLine2, DataLine2 and Chr_FG, and the interval is worked out into fenxi_dt.
' Only after the channel dialog closes are DataLoc and TimeCol read, first for the interval
' fallback and then for every data row. Each value is stored as raw * A + B, using the calibration
' pair from My.Settings that fits that channel's role in the chosen test. Option Compare Text
' makes InStr and = ignore case, but the .NET EndsWith calls below are not affected by it.
Option Compare Text
Option Strict Off
Option Explicit On

Imports System.Math
Imports System
Imports System.Drawing.Drawing2D

Imports NationalInstruments
Imports NationalInstruments.UI
Imports System.Drawing
Imports System.Windows.Forms.DataVisualization.Charting


Imports NationalInstruments.Analysis.Math


Imports NationalInstruments.UI.WindowsForms
Imports NationalInstruments.Analysis

Partial Module dataAnalysis


    '导入数据文件函数
    Function DataIn(ByVal index) As Integer
        ' Returns 0 when the data is loaded and plotted, 1 when the file dialog or the channel
        ' dialog is cancelled, and 2 on a failed .in/.inr read or any exception while parsing.
        ' index selects the test type, which fixes the channel count, each channel's calibration
        ' pair and the form that shows the path.
        Dim dtA() As String, dtB() As String
        ' The first filter covers .in, .txt and .VBO; an .inr file can only be picked through the
        ' all-files entry.
        OpenFileDialog.Filter = "数据文件(*.in,*.txt,*.VBO)|*.in;*.txt;*.VBO|数据文件(*.VBO)|*.VBO|所有文件(*.*)|*.*"
        OpenFileDialog.FileName = ""
        t = OpenFileDialog.ShowDialog
        If t = System.Windows.Forms.DialogResult.Cancel Then
            DataIn = 1
            Exit Function
        End If
        TXTpath = OpenFileDialog.FileName
        ' Default_Path keeps the file the user picked, even when TXTpath is later replaced by the
        ' path ReadInFile or ReadInrFile returns.
        Default_Path = TXTpath

        ' Only the exact endings ".IN" and ".in" match here, because String.EndsWith ignores
        ' Option Compare. The string ReadInFile returns becomes the path read as text below, and
        ' an empty result means the read failed.
        If TXTpath.EndsWith(".IN") Or TXTpath.EndsWith(".in") Then
            TXTpath = ReadInFile(TXTpath)
            If TXTpath = "" Then
                DataIn = 2
                Exit Function
            End If
        End If
        ' This test runs after the .in step, so it checks whatever path is current at that point.
        If TXTpath.ToLower.EndsWith(".inr") Then
            TXTpath = ReadInrFile(TXTpath)
            If TXTpath = "" Then
                DataIn = 2
                Exit Function
            End If
        End If

        ' This read sits outside the Try, so an I/O error here goes to the caller instead of
        ' returning 2. Encoding.Default decodes with the system's ANSI code page.
        Bigst = My.Computer.FileSystem.ReadAllText(TXTpath, System.Text.Encoding.Default)
        ' Trims the characters in myChar from both ends of the whole text, so edge characters in
        ' that set do not become empty first or last rows.
        Bigst = Bigst.Trim(myChar)
        ' Lines are split only on CR LF; a file with bare LF endings comes out as a single
        ' element.
        BigstA = Split(Bigst, vbCrLf)
        ' The text now lives in BigstA, so the whole-file string is no longer kept.
        Bigst = ""
        fenxi_dt = 0

        Dim f As Boolean
        If TXTpath.EndsWith(".VBO") Or TXTpath.EndsWith(".vbo") Then
            f = True
            ' VBO rows are space separated; other files are read in the settings' format.
            Chr_FG = Space(1)
        Else
            f = False
            NameLine2 = My.Settings.SNameLine : DataLine2 = My.Settings.SDataLine : Chr_FG = My.Settings.chr_FG
        End If
        ' These are cleared before the channel dialog, so they are already empty when a cancel
        ' later returns 1 and leaves the old plots in place.
        origData0 = Nothing
        origData1 = Nothing
        origData2 = Nothing
        origData3 = Nothing
        origData4 = Nothing
        origData5 = Nothing
        Try
            ' FileLine counts every split line, header lines included. The row arrays below get
            ' FileLine - DataLine2 slots.
            FileLine = BigstA.GetLength(0)
            Dim dtstr2 As String
            Dim dtstr1 As String
            For i = 1 To FileLine
                lst = BigstA(i - 1)
                If Not f Then
                    ' With DtLine2 = 0 this branch runs on the very first pass and leaves the
                    ' loop. With any other value, the loop scans until line i (1-based) equals
                    ' DtLine2; if that line is never reached, fenxi_dt stays 0.
                    If DtLine2 = 0 Then
                        ' Val skips blanks and tabs inside a number, so "0.01\t5" would read as
                        ' 0.015. Turning them into "a" makes Val stop at the end of the first
                        ' field.
                        dtstr2 = Replace(BigstA(DataLine2 + 2), vbTab, "a")
                        dtstr2 = Replace(dtstr2, Space(1), "a")
                        dtstr1 = Replace(BigstA(DataLine2 + 1), vbTab, "a")
                        dtstr1 = Replace(dtstr1, Space(1), "a")
                        ' Takes the first field of the second and third data rows
                        ' (BigstA(DataLine2) is the first). Rows starting 0.020 and 0.030 give
                        ' 0.01. A file with fewer than DataLine2 + 3 lines throws here, and the
                        ' function returns 2.
                        fenxi_dt = Val(dtstr2) - Val(dtstr1)
                        Exit For
                    ElseIf i = DtLine2 Then
                        ' DtCol2 is a 1-based character position; the text from there on is read
                        ' as a rate and inverted, so 200 gives 0.005, while 0 or text that is not
                        ' a number leaves fenxi_dt at 0.
                        fenxi_dt = Val(lst.Substring(DtCol2 - 1))
                        fenxi_dt = IIf(fenxi_dt = 0, 0, 1 / fenxi_dt)
                        Exit For
                    End If
                Else
                    If InStr(lst, "Log Rate (Hz) : ", vbTextCompare) <> 0 Then
                        ' Substring(16) skips exactly the 16 characters of the marker, so the rate
                        ' is read correctly only when the line starts with the marker. "Log Rate
                        ' (Hz) : 20" gives an interval of 0.05.
                        fenxi_dt = Val(lst.Substring(16))
                        fenxi_dt = IIf(fenxi_dt = 0, 0, 1 / fenxi_dt)
                    End If
                    If InStr(lst, "[column names]", vbTextCompare) <> 0 Then
                        ' Both are the line after their marker: NameLine2 1-based, DataLine2
                        ' 0-based, matching how BigstA is indexed below. The loop stops at [data],
                        ' so the rate and column names must come before it. Non-VBO files take
                        ' both values from the settings.
                        NameLine2 = i + 1
                    End If
                    If InStr(lst, "[data]", vbTextCompare) <> 0 Then
                        DataLine2 = i
                        Exit For
                    End If
                End If
            Next
            ' NameLine2 is 1-based, hence the -1. If a VBO file has no [column names] line,
            ' NameLine2 keeps its earlier value, and an out-of-range index ends in the Catch and
            ' returns 2.
            lst = BigstA(NameLine2 - 1)
            FrmCHsel.NameSt = lst.Trim
            ' DataLoc and TimeCol, used from here on, are only read after this dialog closes.
            FrmCHsel.TestProject = index
            My.Settings.testproject = index
            ' Cancelling here returns 1 and leaves the previous plots and status text.
            If FrmCHsel.ShowDialog = Windows.Forms.DialogResult.Cancel Then Return 1

            ' If anything below throws, the Catch returns 2 and this in-progress text stays on the
            ' status strip.
            fenxi_StatusStrip.Items(0).Text = "数据正在导入......"
            ' Fallback when no interval came from the header pass. It subtracts the TimeCol field
            ' of the second data row from that of the third. With a tab separator, rows "a\t1.50"
            ' and "b\t1.52" give 0.02. A negative TimeCol skips this step, and fenxi_dt stays 0.
            If fenxi_dt = 0 And TimeCol >= 0 Then
                dtstr2 = BigstA(DataLine2 + 2).Trim
                dtA = Split(dtstr2, Chr_FG)
                dtstr1 = BigstA(DataLine2 + 1).Trim
                dtB = Split(dtstr1, Chr_FG)
                fenxi_dt = Val(dtA(TimeCol)) - Val(dtB(TimeCol))
            End If
            ' When auto-reading is off, the setting overrides any interval worked out above: a
            ' setting of 10 gives 0.01.
            If My.Settings.AutoReadSamplerate = False Then
                fenxi_dt = My.Settings.mobileSamplerate / 1000
            End If


            ' Index 7 and unlisted values read no channels but still add cursors and return 0.
            Select Case index
                Case 2 'test0
                    Frm2.ToolStripTextBox2.Text = TXTpath
                    ' The upper bound FileLine - DataLine2 - 1 gives one slot per line from
                    ' BigstA(DataLine2) to the end. For example, FileLine 1000 and DataLine2 20
                    ' give 980 rows, read from indexes 20 to 999. Arrays are sized before parsing,
                    ' so a failure part-way leaves them partly filled.
                    ReDim fenxi_data0(FileLine - DataLine2 - 1)
                    ReDim fenxi_data1(FileLine - DataLine2 - 1)
                    ReDim fenxi_data2(FileLine - DataLine2 - 1)
                    ReDim fenxi_data3(FileLine - DataLine2 - 1)
                    ReDim fenxi_data4(FileLine - DataLine2 - 1)
                    ReDim fenxi_data5(FileLine - DataLine2 - 1)
                    ReDim fenxi_Mark(FileLine - DataLine2 - 1)
                    For i = 0 To FileLine - DataLine2 - 1
                        ' Lets the form keep handling messages and repainting while a long file is
                        ' parsed row by row.
                        Application.DoEvents()
                        lst = BigstA(i + DataLine2)
                        stA = Split(lst, Chr_FG)
                        ' Each channel is stored as raw * A + B, using that channel's calibration
                        ' pair. A raw 2.5 with A = 4 and B = -1 gives 9. A field that is not a
                        ' number reads as 0, and a row with too few fields throws and returns 2.
                        fenxi_data1(i) = Val(stA(DataLoc(1))) * My.Settings.A_zxpzj + My.Settings.B_zxpzj
                        fenxi_data0(i) = Val(stA(DataLoc(0))) * My.Settings.A_cs + My.Settings.B_cs
                        fenxi_data2(i) = Val(stA(DataLoc(2))) * My.Settings.A_hbjsd + My.Settings.B_hbjsd
                        fenxi_data3(i) = Val(stA(DataLoc(3))) * My.Settings.A_cscqj + My.Settings.B_cscqj

                        ' This raw value is replaced in both branches below, so only the
                        ' compensated or raw value with calibration applied is kept.
                        fenxi_data4(i) = Val(stA(DataLoc(4)))
                        fenxi_data5(i) = Val(stA(DataLoc(5))) * My.Settings.A_zxcpj + My.Settings.B_zxcpj
                        ' A DataLoc(6) of 255 means no mark column, and fenxi_Mark keeps its ReDim
                        ' default for that row.
                        If DataLoc(6) <> 255 Then
                            fenxi_Mark(i) = Val(stA(DataLoc(6)))
                        End If
                        ' Compensation uses the already-calibrated fenxi_data3 as an angle in
                        ' degrees. At 0° the raw value passes through unchanged. At 30° it becomes
                        ' (raw - 0.5*G0) / 0.866.
                        If Frm2.CheckBox7.Checked = True Then
                            Dim a As Double = Val(stA(DataLoc(4)))
                            Dim b As Double = fenxi_data3(i) * PI / 180
                            a = (a - G0 * Sin(b)) / Cos(b)
                            fenxi_data4(i) = a
                        Else
                            fenxi_data4(i) = Val(stA(DataLoc(4)))
                        End If
                        ' Calibration is applied after the compensation, so A_cxjsd and B_cxjsd
                        ' act on the corrected value.
                        fenxi_data4(i) = fenxi_data4(i) * My.Settings.A_cxjsd + My.Settings.B_cxjsd
                    Next
                    fenxi_graph.Plots(0).PlotY(fenxi_data0)
                    fenxi_graph.Plots(1).PlotY(fenxi_data1)
                    fenxi_graph.Plots(2).PlotY(fenxi_data2)
                    fenxi_graph.Plots(3).PlotY(fenxi_data3)
                    fenxi_graph.Plots(4).PlotY(fenxi_data4)
                    fenxi_graph.Plots(5).PlotY(fenxi_data5)
                    ' The mark channel goes to plot 6 here, after the six data channels; the
                    ' four-channel cases below put it in plot 4.
                    fenxi_graph.Plots(6).PlotY(fenxi_Mark)
                    Frm2.Cursor = Cursors.Arrow
                ' The channel roles differ from case 2. Channel 0 uses the zxpzj pair, and the
                ' compensated channel is fenxi_data3, with fenxi_data2 as its angle.
                Case 1 'test1
                    ReDim fenxi_data0(FileLine - DataLine2 - 1)
                    ReDim fenxi_data1(FileLine - DataLine2 - 1)
                    ReDim fenxi_data2(FileLine - DataLine2 - 1)
                    ReDim fenxi_data3(FileLine - DataLine2 - 1)
                    ReDim fenxi_Mark(FileLine - DataLine2 - 1)
                    Frm1.ToolStripTextBox2.Text = TXTpath
                    For i = 0 To FileLine - DataLine2 - 1
                        Application.DoEvents()
                        lst = BigstA(i + DataLine2)
                        stA = Split(lst, Chr_FG)
                        fenxi_data1(i) = Val(stA(DataLoc(1))) * My.Settings.A_hbjsd + My.Settings.B_hbjsd
                        fenxi_data0(i) = Val(stA(DataLoc(0))) * My.Settings.A_zxpzj + My.Settings.B_zxpzj
                        fenxi_data2(i) = Val(stA(DataLoc(2))) * My.Settings.A_cscqj + My.Settings.B_cscqj
                        ' Same correction as case 2, with the calibrated fenxi_data2 as the angle
                        ' in degrees, before the cxjsd pair is applied.
                        If Frm1.CheckBox5.Checked = True Then
                            Dim a As Double = Val(stA(DataLoc(3)))
                            Dim b As Double = fenxi_data2(i) * PI / 180
                            a = (a - G0 * Sin(b)) / Cos(b)
                            fenxi_data3(i) = a
                        Else
                            fenxi_data3(i) = Val(stA(DataLoc(3)))
                        End If
                        fenxi_data3(i) = fenxi_data3(i) * My.Settings.A_cxjsd + My.Settings.B_cxjsd
                        If DataLoc(6) <> 255 Then
                            fenxi_Mark(i) = Val(stA(DataLoc(6)))
                        End If
                    Next
                    fenxi_graph.Plots(0).PlotY(fenxi_data0)
                    fenxi_graph.Plots(1).PlotY(fenxi_data1)
                    fenxi_graph.Plots(2).PlotY(fenxi_data2)
                    fenxi_graph.Plots(3).PlotY(fenxi_data3)
                    fenxi_graph.Plots(4).PlotY(fenxi_Mark)
                    fenxi_graph.FindForm().Cursor = Cursors.Arrow
                ' Cases 3 and 4 parse identically and differ only in which form shows the path.
                ' Index 4 also changes the cursor count below.
                Case 3, 4
                    ReDim fenxi_data0(FileLine - DataLine2 - 1)
                    ReDim fenxi_data1(FileLine - DataLine2 - 1)
                    ReDim fenxi_data2(FileLine - DataLine2 - 1)
                    ReDim fenxi_data3(FileLine - DataLine2 - 1)
                    ReDim fenxi_Mark(FileLine - DataLine2 - 1)
                    If index = 3 Then
                        Frm3.ToolStripTextBox2.Text = TXTpath
                    Else
                        Frm4.ToolStripTextBox2.Text = TXTpath
                    End If
                    For i = 0 To FileLine - DataLine2 - 1
                        Application.DoEvents()
                        ' Unlike the other cases, each row is trimmed before splitting, so a
                        ' leading separator does not shift the field positions.
                        lst = BigstA(i + DataLine2).Trim
                        stA = Split(lst, Chr_FG)
                        fenxi_data1(i) = Val(stA(DataLoc(1))) * My.Settings.A_zxpzj + My.Settings.B_zxpzj
                        fenxi_data0(i) = Val(stA(DataLoc(0))) * My.Settings.A_cs + My.Settings.B_cs
                        fenxi_data2(i) = Val(stA(DataLoc(2))) * My.Settings.A_cxjsd + My.Settings.B_cxjsd
                        fenxi_data3(i) = Val(stA(DataLoc(3))) * My.Settings.A_hbjsd + My.Settings.B_hbjsd
                        If DataLoc(6) <> 255 Then
                            fenxi_Mark(i) = Val(stA(DataLoc(6)))
                        End If
                    Next
                    fenxi_graph.Plots(0).PlotY(fenxi_data0)
                    fenxi_graph.Plots(1).PlotY(fenxi_data1)
                    fenxi_graph.Plots(2).PlotY(fenxi_data2)
                    fenxi_graph.Plots(3).PlotY(fenxi_data3)
                    fenxi_graph.Plots(4).PlotY(fenxi_Mark)
                    fenxi_graph.FindForm().Cursor = Cursors.Arrow
                Case 5 'CD1
                    ' This is the only case that hides fenxi_complexGraph before plotting.
                    fenxi_complexGraph.Visible = False
                    ReDim fenxi_data0(FileLine - DataLine2 - 1)
                    ReDim fenxi_data1(FileLine - DataLine2 - 1)
                    ReDim fenxi_data2(FileLine - DataLine2 - 1)
                    Frm5.ToolStripTextBox2.Text = TXTpath
                    For i = 0 To FileLine - DataLine2 - 1
                        Application.DoEvents()
                        lst = BigstA(i + DataLine2)
                        stA = Split(lst, Chr_FG)
                        fenxi_data1(i) = Val(stA(DataLoc(1))) * My.Settings.A_zxpzj + My.Settings.B_zxpzj
                        fenxi_data0(i) = Val(stA(DataLoc(0))) * My.Settings.A_zxpLJ + My.Settings.B_zxpLJ
                        fenxi_data2(i) = Val(stA(DataLoc(2))) * My.Settings.A_cs + My.Settings.B_cs
                    Next
                    fenxi_graph.Plots(0).PlotY(fenxi_data0)
                    fenxi_graph.Plots(1).PlotY(fenxi_data1)
                    fenxi_graph.Plots(2).PlotY(fenxi_data2)
                    Frm5.Cursor = Cursors.Arrow
                Case 6 'CD2
                    ' Four channels with no mark column; the cs pair is used for channel 1 here
                    ' instead of channel 0.
                    ReDim fenxi_data0(FileLine - DataLine2 - 1)
                    ReDim fenxi_data1(FileLine - DataLine2 - 1)
                    ReDim fenxi_data2(FileLine - DataLine2 - 1)
                    ReDim fenxi_data3(FileLine - DataLine2 - 1)
                    Frm6.ToolStripTextBox2.Text = TXTpath
                    For i = 0 To FileLine - DataLine2 - 1
                        Application.DoEvents()
                        lst = BigstA(i + DataLine2)
                        stA = Split(lst, Chr_FG)
                        fenxi_data1(i) = Val(stA(DataLoc(1))) * My.Settings.A_cs + My.Settings.B_cs
                        fenxi_data0(i) = Val(stA(DataLoc(0))) * My.Settings.A_hbjsd + My.Settings.B_hbjsd
                        fenxi_data2(i) = Val(stA(DataLoc(2))) * My.Settings.A_cscqj + My.Settings.B_cscqj
                        fenxi_data3(i) = Val(stA(DataLoc(3))) * My.Settings.A_cxjsd + My.Settings.B_cxjsd
                    Next
                    fenxi_graph.Plots(0).PlotY(fenxi_data0)
                    fenxi_graph.Plots(1).PlotY(fenxi_data1)
                    fenxi_graph.Plots(2).PlotY(fenxi_data2)
                    fenxi_graph.Plots(3).PlotY(fenxi_data3)
                    Frm6.Cursor = Cursors.Arrow
                ' Indexes 8 and 16 share one parse and differ only in which form gets the path.
                Case 8, 16 'CD4
                    ReDim fenxi_data0(FileLine - DataLine2 - 1)
                    ReDim fenxi_data1(FileLine - DataLine2 - 1)
                    ReDim fenxi_data2(FileLine - DataLine2 - 1)
                    ReDim fenxi_data3(FileLine - DataLine2 - 1)
                    ReDim fenxi_data4(FileLine - DataLine2 - 1)
                    If index = 8 Then Frm8.ToolStripTextBox2.Text = TXTpath Else Frm16.ToolStripTextBox2.Text = TXTpath
                    For i = 0 To FileLine - DataLine2 - 1
                        Application.DoEvents()
                        lst = BigstA(i + DataLine2)
                        stA = Split(lst, Chr_FG)

                        fenxi_data0(i) = Val(stA(DataLoc(0))) * My.Settings.A_cs + My.Settings.B_cs
                        fenxi_data1(i) = Val(stA(DataLoc(1))) * My.Settings.A_zxpzj + My.Settings.B_zxpzj
                        fenxi_data2(i) = Val(stA(DataLoc(2))) * My.Settings.A_zxpLJ + My.Settings.B_zxpLJ
                        fenxi_data3(i) = Val(stA(DataLoc(3))) * My.Settings.A_cxjsd + My.Settings.B_cxjsd
                        fenxi_data4(i) = Val(stA(DataLoc(4))) * My.Settings.A_hbjsd + My.Settings.B_hbjsd
                    Next
                    fenxi_graph.Plots(0).PlotY(fenxi_data0)
                    fenxi_graph.Plots(1).PlotY(fenxi_data1)
                    fenxi_graph.Plots(2).PlotY(fenxi_data2)
                    fenxi_graph.Plots(3).PlotY(fenxi_data3)
                    fenxi_graph.Plots(4).PlotY(fenxi_data4)
                    fenxi_graph.FindForm().Cursor = Cursors.Arrow
                Case 9 'CD6
                    ' Cases 9 and 10 parse the same two channels with the zxpzj and zxpLJ pairs,
                    ' and neither writes the path into a text box.
                    ReDim fenxi_data0(FileLine - DataLine2 - 1)
                    ReDim fenxi_data1(FileLine - DataLine2 - 1)
                    For i = 0 To FileLine - DataLine2 - 1
                        Application.DoEvents()
                        lst = BigstA(i + DataLine2)
                        stA = Split(lst, Chr_FG)
                        fenxi_data0(i) = Val(stA(DataLoc(0))) * My.Settings.A_zxpzj + My.Settings.B_zxpzj
                        fenxi_data1(i) = Val(stA(DataLoc(1))) * My.Settings.A_zxpLJ + My.Settings.B_zxpLJ
                    Next
                    fenxi_graph.Plots(0).PlotY(fenxi_data0)
                    fenxi_graph.Plots(1).PlotY(fenxi_data1)
                    Frm9.Cursor = Cursors.Arrow
                Case 10 'CD7
                    ReDim fenxi_data0(FileLine - DataLine2 - 1)
                    ReDim fenxi_data1(FileLine - DataLine2 - 1)
                    For i = 0 To FileLine - DataLine2 - 1
                        Application.DoEvents()
                        lst = BigstA(i + DataLine2)
                        stA = Split(lst, Chr_FG)
                        fenxi_data0(i) = Val(stA(DataLoc(0))) * My.Settings.A_zxpzj + My.Settings.B_zxpzj
                        fenxi_data1(i) = Val(stA(DataLoc(1))) * My.Settings.A_zxpLJ + My.Settings.B_zxpLJ
                    Next
                    fenxi_graph.Plots(0).PlotY(fenxi_data0)
                    fenxi_graph.Plots(1).PlotY(fenxi_data1)
                    Frm10.Cursor = Cursors.Arrow
                Case 11, 12, 13 'CD8\9\10
                    ' Indexes 11 to 13 read six calibrated channels with no mark column and set no
                    ' path text box.
                    ReDim fenxi_data0(FileLine - DataLine2 - 1)
                    ReDim fenxi_data1(FileLine - DataLine2 - 1)
                    ReDim fenxi_data2(FileLine - DataLine2 - 1)
                    ReDim fenxi_data3(FileLine - DataLine2 - 1)
                    ReDim fenxi_data4(FileLine - DataLine2 - 1)
                    ReDim fenxi_data5(FileLine - DataLine2 - 1)
                    For i = 0 To FileLine - DataLine2 - 1
                        Application.DoEvents()
                        lst = BigstA(i + DataLine2)
                        stA = Split(lst, Chr_FG)
                        fenxi_data0(i) = Val(stA(DataLoc(0))) * My.Settings.A_cs + My.Settings.B_cs
                        fenxi_data1(i) = Val(stA(DataLoc(1))) * My.Settings.A_zxpzj + My.Settings.B_zxpzj
                        fenxi_data2(i) = Val(stA(DataLoc(2))) * My.Settings.A_zxpLJ + My.Settings.B_zxpLJ
                        fenxi_data3(i) = Val(stA(DataLoc(3))) * My.Settings.A_cxjsd + My.Settings.B_cxjsd
                        fenxi_data4(i) = Val(stA(DataLoc(4))) * My.Settings.A_hbjsd + My.Settings.B_hbjsd
                        fenxi_data5(i) = Val(stA(DataLoc(5))) * My.Settings.A_cscqj + My.Settings.B_cscqj
                    Next
                    fenxi_graph.Plots(0).PlotY(fenxi_data0)
                    fenxi_graph.Plots(1).PlotY(fenxi_data1)
                    fenxi_graph.Plots(2).PlotY(fenxi_data2)
                    fenxi_graph.Plots(3).PlotY(fenxi_data3)
                    fenxi_graph.Plots(4).PlotY(fenxi_data4)
                    fenxi_graph.Plots(5).PlotY(fenxi_data5)
                    fenxi_graph.FindForm().Cursor = Cursors.Arrow
                Case 14 'CD11
                    ReDim fenxi_data0(FileLine - DataLine2 - 1)
                    ReDim fenxi_data1(FileLine - DataLine2 - 1)
                    ReDim fenxi_data2(FileLine - DataLine2 - 1)
                    ReDim fenxi_data3(FileLine - DataLine2 - 1)
                    ReDim fenxi_data4(FileLine - DataLine2 - 1)
                    For i = 0 To FileLine - DataLine2 - 1
                        Application.DoEvents()
                        lst = BigstA(i + DataLine2)
                        stA = Split(lst, Chr_FG)
                        fenxi_data0(i) = Val(stA(DataLoc(0))) * My.Settings.A_cs + My.Settings.B_cs
                        fenxi_data1(i) = Val(stA(DataLoc(1))) * My.Settings.A_zxpzj + My.Settings.B_zxpzj
                        fenxi_data2(i) = Val(stA(DataLoc(2))) * My.Settings.A_cxjsd + My.Settings.B_cxjsd
                        fenxi_data3(i) = Val(stA(DataLoc(3))) * My.Settings.A_hbjsd + My.Settings.B_hbjsd
                        fenxi_data4(i) = Val(stA(DataLoc(4))) * My.Settings.A_cscqj + My.Settings.B_cscqj
                    Next
                    fenxi_graph.Plots(0).PlotY(fenxi_data0)
                    fenxi_graph.Plots(1).PlotY(fenxi_data1)
                    fenxi_graph.Plots(2).PlotY(fenxi_data2)
                    fenxi_graph.Plots(3).PlotY(fenxi_data3)
                    fenxi_graph.Plots(4).PlotY(fenxi_data4)
                    Frm14.Cursor = Cursors.Arrow
                Case 15 'CD12
                    ReDim fenxi_data0(FileLine - DataLine2 - 1)
                    ReDim fenxi_data1(FileLine - DataLine2 - 1)
                    ReDim fenxi_data2(FileLine - DataLine2 - 1)
                    For i = 0 To FileLine - DataLine2 - 1
                        Application.DoEvents()
                        lst = BigstA(i + DataLine2)
                        stA = Split(lst, Chr_FG)
                        fenxi_data0(i) = Val(stA(DataLoc(0))) * My.Settings.A_cs + My.Settings.B_cs
                        ' This is the only case that uses the fyj and zxjsd calibration pairs.
                        fenxi_data1(i) = Val(stA(DataLoc(1))) * My.Settings.A_fyj + My.Settings.B_fyj
                        fenxi_data2(i) = Val(stA(DataLoc(2))) * My.Settings.A_zxjsd + My.Settings.B_zxjsd
                    Next
                    fenxi_graph.Plots(0).PlotY(fenxi_data0)
                    fenxi_graph.Plots(1).PlotY(fenxi_data1)
                    fenxi_graph.Plots(2).PlotY(fenxi_data2)
                    Frm15.Cursor = Cursors.Arrow
            End Select

            ' Index 4 requests three cursors and every other index requests two, all in magenta;
            ' this runs for any index, including ones no case handles.
            If index = 4 Then
                fenxi_tormerel_graph0.AddCursors(3, Color.FromArgb(255, 0, 255), 0)
            Else
                fenxi_tormerel_graph0.AddCursors(2, Color.FromArgb(255, 0, 255), 0)
            End If

            fenxi_StatusStrip.Items(0).Text = "数据导入成功"


            DataIn = 0
        Catch ex As Exception
            ' Any exception after the file read, such as a short row, a missing header line or a
            ' bad DataLoc index, lands here and returns 2. Arrays and plots already updated stay
            ' as they are.
            DataIn = 2
        End Try

    End Function


End Module
