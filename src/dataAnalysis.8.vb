' Reads one test's measurement rows, derives that test's values through three helper calculations,
' and writes them as 11 formatted rows into one column of the results grid on Frm13. Tests 1–3
' fill grid columns 1–3 and tests 4 and up land one column to the right. That shift leaves column
' 4 free for the mean of columns 1–3. Column 8 takes the mean of columns 5–7, and column 9 takes
' the mean of columns 4 and 8. Each mean is rebuilt from the grid's text on every call, and only
' once all of its gating Led values are true.
Option Compare Text

Partial Module dataAnalysis
    Public Sub calculate13(ByVal test_index As Integer)
        '读入数据
        Dim numberOfChan As Integer
        Dim Au, iso, Auiso, cqj, temp, lj As Double
        Dim Amplifier0, Amplifier1, ls0, ls1, ls2 As Double
        Dim i As Integer
        Dim AuiisoSender, readingDevType As Double
        ' GetData fills this two-dimensional buffer for the given test; the empty initializer
        ' keeps it from being Nothing before the call.
        Dim allData(,) As Double = {} ' A double array
        Dim clock0(), counts0(), counts1(), probe0(), freq0(), stdprobe0() As Double

        GetData(test_index, allData)
        ' CopyRow copies one row of allData into its own 1-D array. Row order matters: 0 clock, 1
        ' freq, 2 probe, 3 stdprobe, 4 counts0, 5 counts1.
        clock0 = NationalInstruments.Analysis.Math.ArrayOperation.CopyRow(allData, 0)
        freq0 = NationalInstruments.Analysis.Math.ArrayOperation.CopyRow(allData, 1)
        probe0 = NationalInstruments.Analysis.Math.ArrayOperation.CopyRow(allData, 2)
        stdprobe0 = NationalInstruments.Analysis.Math.ArrayOperation.CopyRow(allData, 3)
        counts0 = NationalInstruments.Analysis.Math.ArrayOperation.CopyRow(allData, 4)
        counts1 = NationalInstruments.Analysis.Math.ArrayOperation.CopyRow(allData, 5)
        numberOfChan = clock0.Length

        '计算AuIso
        GetAnUiso(clock0, counts0, stdprobe0, Au, cqj, iso, AuiisoSender)
        '计算cqj
        GetCqj(stdprobe0, counts1, Amplifier0, Amplifier1, temp)
        ' 计算Loss值
        Getlj(stdprobe0, probe0, ls0, ls1, ls2, lj)
        '结果输出     
        If test_index <= 3 Then
            Frm13.DataGridView1(test_index, 0).Value = Au.ToString("0.000")
            Frm13.DataGridView1(test_index, 1).Value = iso.ToString("0.000")
            Frm13.DataGridView1(test_index, 2).Value = Amplifier1.ToString("0.000")
            Frm13.DataGridView1(test_index, 3).Value = cqj.ToString("0.000")
            Frm13.DataGridView1(test_index, 4).Value = Amplifier0.ToString("0.000")
            Frm13.DataGridView1(test_index, 5).Value = lj.ToString("0.000")
            Frm13.DataGridView1(test_index, 6).Value = ls0.ToString("0.000")
            Frm13.DataGridView1(test_index, 7).Value = ls1.ToString("0.000")
            Frm13.DataGridView1(test_index, 8).Value = ls2.ToString("0.000")
            Frm13.DataGridView1(test_index, 9).Value = AuiisoSender.ToString("0.000")
            Frm13.DataGridView1(test_index, 10).Value = temp.ToString("0.000")
        Else
            Frm13.DataGridView1(test_index + 1, 0).Value = Au.ToString("0.000")
            Frm13.DataGridView1(test_index + 1, 1).Value = iso.ToString("0.000")
            Frm13.DataGridView1(test_index + 1, 2).Value = Amplifier1.ToString("0.000")
            Frm13.DataGridView1(test_index + 1, 3).Value = cqj.ToString("0.000")
            Frm13.DataGridView1(test_index + 1, 4).Value = Amplifier0.ToString("0.000")
            Frm13.DataGridView1(test_index + 1, 5).Value = lj.ToString("0.000")
            Frm13.DataGridView1(test_index + 1, 6).Value = ls0.ToString("0.000")
            Frm13.DataGridView1(test_index + 1, 7).Value = ls1.ToString("0.000")
            Frm13.DataGridView1(test_index + 1, 8).Value = ls2.ToString("0.000")
            Frm13.DataGridView1(test_index + 1, 9).Value = AuiisoSender.ToString("0.000")
            Frm13.DataGridView1(test_index + 1, 10).Value = temp.ToString("0.000")
        End If

        ' And on Booleans evaluates all three Led values. The mean of columns 1–3 is written only
        ' when all three are true. Val parses the leading number of each cell's text and yields 0
        ' for an empty or non-numeric cell. For example, "1.000", "2.000" and "3.000" give
        ' "2.000".
        If Frm13.Led1.Value And Frm13.Led2.Value And Frm13.Led3.Value Then
            Frm13.DataGridView1(4, 0).Value = ((Val(Frm13.DataGridView1(3, 0).Value) + Val(Frm13.DataGridView1(1, 0).Value) + Val(Frm13.DataGridView1(2, 0).Value)) / 3).ToString("0.000")
            Frm13.DataGridView1(4, 1).Value = ((Val(Frm13.DataGridView1(3, 1).Value) + Val(Frm13.DataGridView1(1, 1).Value) + Val(Frm13.DataGridView1(2, 1).Value)) / 3).ToString("0.000")
            Frm13.DataGridView1(4, 2).Value = ((Val(Frm13.DataGridView1(3, 2).Value) + Val(Frm13.DataGridView1(1, 2).Value) + Val(Frm13.DataGridView1(2, 2).Value)) / 3).ToString("0.000")
            Frm13.DataGridView1(4, 3).Value = ((Val(Frm13.DataGridView1(3, 3).Value) + Val(Frm13.DataGridView1(1, 3).Value) + Val(Frm13.DataGridView1(2, 3).Value)) / 3).ToString("0.000")
            Frm13.DataGridView1(4, 4).Value = ((Val(Frm13.DataGridView1(3, 4).Value) + Val(Frm13.DataGridView1(1, 4).Value) + Val(Frm13.DataGridView1(2, 4).Value)) / 3).ToString("0.000")
            Frm13.DataGridView1(4, 5).Value = ((Val(Frm13.DataGridView1(3, 5).Value) + Val(Frm13.DataGridView1(1, 5).Value) + Val(Frm13.DataGridView1(2, 5).Value)) / 3).ToString("0.000")
            Frm13.DataGridView1(4, 6).Value = ((Val(Frm13.DataGridView1(3, 6).Value) + Val(Frm13.DataGridView1(1, 6).Value) + Val(Frm13.DataGridView1(2, 6).Value)) / 3).ToString("0.000")
            Frm13.DataGridView1(4, 7).Value = ((Val(Frm13.DataGridView1(3, 7).Value) + Val(Frm13.DataGridView1(1, 7).Value) + Val(Frm13.DataGridView1(2, 7).Value)) / 3).ToString("0.000")
            Frm13.DataGridView1(4, 8).Value = ((Val(Frm13.DataGridView1(3, 8).Value) + Val(Frm13.DataGridView1(1, 8).Value) + Val(Frm13.DataGridView1(2, 8).Value)) / 3).ToString("0.000")
            Frm13.DataGridView1(4, 9).Value = ((Val(Frm13.DataGridView1(3, 9).Value) + Val(Frm13.DataGridView1(1, 9).Value) + Val(Frm13.DataGridView1(2, 9).Value)) / 3).ToString("0.000")
            Frm13.DataGridView1(4, 10).Value = ((Val(Frm13.DataGridView1(3, 10).Value) + Val(Frm13.DataGridView1(1, 10).Value) + Val(Frm13.DataGridView1(2, 10).Value)) / 3).ToString("0.000")
        End If

        ' The mean of columns 5–7 (tests 4–6) goes into column 8 with two decimals rather than
        ' three. For example, "1.000", "1.500" and "2.000" give 4.5 / 3 = "1.50".
        If Frm13.Led4.Value And Frm13.Led5.Value And Frm13.Led6.Value Then
            Frm13.DataGridView1(8, 0).Value = ((Val(Frm13.DataGridView1(5, 0).Value) + Val(Frm13.DataGridView1(6, 0).Value) + Val(Frm13.DataGridView1(7, 0).Value)) / 3).ToString("0.00")
            Frm13.DataGridView1(8, 1).Value = ((Val(Frm13.DataGridView1(5, 1).Value) + Val(Frm13.DataGridView1(6, 1).Value) + Val(Frm13.DataGridView1(7, 1).Value)) / 3).ToString("0.00")
            Frm13.DataGridView1(8, 2).Value = ((Val(Frm13.DataGridView1(5, 2).Value) + Val(Frm13.DataGridView1(6, 2).Value) + Val(Frm13.DataGridView1(7, 2).Value)) / 3).ToString("0.00")
            Frm13.DataGridView1(8, 3).Value = ((Val(Frm13.DataGridView1(5, 3).Value) + Val(Frm13.DataGridView1(6, 3).Value) + Val(Frm13.DataGridView1(7, 3).Value)) / 3).ToString("0.00")
            Frm13.DataGridView1(8, 4).Value = ((Val(Frm13.DataGridView1(5, 4).Value) + Val(Frm13.DataGridView1(6, 4).Value) + Val(Frm13.DataGridView1(7, 4).Value)) / 3).ToString("0.00")
            Frm13.DataGridView1(8, 5).Value = ((Val(Frm13.DataGridView1(5, 5).Value) + Val(Frm13.DataGridView1(6, 5).Value) + Val(Frm13.DataGridView1(7, 5).Value)) / 3).ToString("0.00")
            Frm13.DataGridView1(8, 6).Value = ((Val(Frm13.DataGridView1(5, 6).Value) + Val(Frm13.DataGridView1(6, 6).Value) + Val(Frm13.DataGridView1(7, 6).Value)) / 3).ToString("0.00")
            Frm13.DataGridView1(8, 7).Value = ((Val(Frm13.DataGridView1(5, 7).Value) + Val(Frm13.DataGridView1(6, 7).Value) + Val(Frm13.DataGridView1(7, 7).Value)) / 3).ToString("0.00")
            Frm13.DataGridView1(8, 8).Value = ((Val(Frm13.DataGridView1(5, 8).Value) + Val(Frm13.DataGridView1(6, 8).Value) + Val(Frm13.DataGridView1(7, 8).Value)) / 3).ToString("0.00")
            Frm13.DataGridView1(8, 9).Value = ((Val(Frm13.DataGridView1(5, 9).Value) + Val(Frm13.DataGridView1(6, 9).Value) + Val(Frm13.DataGridView1(7, 9).Value)) / 3).ToString("0.00")
            Frm13.DataGridView1(8, 10).Value = ((Val(Frm13.DataGridView1(5, 10).Value) + Val(Frm13.DataGridView1(6, 10).Value) + Val(Frm13.DataGridView1(7, 10).Value)) / 3).ToString("0.00")
        End If

        ' Column 9 averages the two already-rounded means rather than the six raw cells, so the
        ' rounding of columns 4 and 8 carries into it. For example, "1.235" and "2.35" give 3.585
        ' / 2 = 1.7925, shown as "1.79". Because it reads columns 4 and 8, this block must stay
        ' after the two blocks that write them.
        If Frm13.Led1.Value And Frm13.Led2.Value And Frm13.Led3.Value And Frm13.Led4.Value And Frm13.Led5.Value And Frm13.Led6.Value Then
            Frm13.DataGridView1(9, 0).Value = ((Val(Frm13.DataGridView1(4, 0).Value) + Val(Frm13.DataGridView1(8, 0).Value)) / 2).ToString("0.00")
            Frm13.DataGridView1(9, 1).Value = ((Val(Frm13.DataGridView1(4, 1).Value) + Val(Frm13.DataGridView1(8, 1).Value)) / 2).ToString("0.00")
            Frm13.DataGridView1(9, 2).Value = ((Val(Frm13.DataGridView1(4, 2).Value) + Val(Frm13.DataGridView1(8, 2).Value)) / 2).ToString("0.00")
            Frm13.DataGridView1(9, 3).Value = ((Val(Frm13.DataGridView1(4, 3).Value) + Val(Frm13.DataGridView1(8, 3).Value)) / 2).ToString("0.00")
            Frm13.DataGridView1(9, 4).Value = ((Val(Frm13.DataGridView1(4, 4).Value) + Val(Frm13.DataGridView1(8, 4).Value)) / 2).ToString("0.00")
            Frm13.DataGridView1(9, 5).Value = ((Val(Frm13.DataGridView1(4, 5).Value) + Val(Frm13.DataGridView1(8, 5).Value)) / 2).ToString("0.00")
            Frm13.DataGridView1(9, 6).Value = ((Val(Frm13.DataGridView1(4, 6).Value) + Val(Frm13.DataGridView1(8, 6).Value)) / 2).ToString("0.00")
            Frm13.DataGridView1(9, 7).Value = ((Val(Frm13.DataGridView1(4, 7).Value) + Val(Frm13.DataGridView1(8, 7).Value)) / 2).ToString("0.00")
            Frm13.DataGridView1(9, 8).Value = ((Val(Frm13.DataGridView1(4, 8).Value) + Val(Frm13.DataGridView1(8, 8).Value)) / 2).ToString("0.00")
            Frm13.DataGridView1(9, 9).Value = ((Val(Frm13.DataGridView1(4, 9).Value) + Val(Frm13.DataGridView1(8, 9).Value)) / 2).ToString("0.00")
            Frm13.DataGridView1(9, 10).Value = ((Val(Frm13.DataGridView1(4, 10).Value) + Val(Frm13.DataGridView1(8, 10).Value)) / 2).ToString("0.00")
        End If


    End Sub


End Module
