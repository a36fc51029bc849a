' Computes summary figures for one of three test runs from four frequency-response channels,
' writes them into that run's column of the Frm12 grid, and averages the runs once all three are
' flagged. For the chosen run, Calspzxdata is called for channels 4, 3, 5 and 2, and the run's
' magnitude and delay arrays are then read through local aliases. Scalars are taken at bin 0, at
' bin 8 and at the peak, and are formatted to two decimals in rows 0–12. When Led1, Led2 and Led3
' are all set, module-level arrays become the element-wise mean of the three runs, and grid column
' 4 gets the row-wise mean of columns 1–3. This relies on every run's arrays already being filled.
Option Compare Text

Imports NationalInstruments.Analysis.Math

Partial Module dataAnalysis

    ''' <summary>
    ''' test_index selects both the run (1, 2 or 3) and the grid column; any other value leaves the
    ''' local arrays Nothing, so the first element read below throws.
    ''' </summary>
    Public Sub calculate12(ByVal test_index As Integer)
        Dim BGF_Delay() As Double, FX_Delay() As Double, NBGF_Delay() As Double, WBGF_Mag() As Double, BGF_Mag() As Double, FX_Mag() As Double, NBGF_Mag() As Double
        Dim WBGF_Magsete As Double, WBGF_Magsetp As Double, WBGF_Mag0 As Double, BGF_1d04 As Double
        Dim BGF_Delay0 As Double, BGF_Delay8 As Double, BGF_Magsete As Double, BGF_Magsete_pct As Double
        Dim FX_Delay0 As Double, FX_Delay8 As Double, FX_Magsete As Double, FX_Magsete_pct As Double
        Dim NBGF_Magflat As Double
        Dim NBGF_MagMax As Double, NBGF_Magsetp As Double, NBGF_Delay0 As Double, NBGF_Delay8 As Double
        Dim NBGF_Magsete As Double
        Dim NBGF_Magsete_pct As Double

        ' The cases differ only in the suffix; channel arguments 4, 3, 5 and 2 feed the NBGF, BGF,
        ' WBGF and FX slots respectively. Assigning an array copies its reference, so each local
        ' names the module array itself, not a copy.
        Select Case test_index
            Case 1
                Calspzxdata(1, 4, Maghbjsd1, Phhbjsd1, Powerhbjsd1, Colhbjsd1, Delayhbjsd1, df(0))
                Calspzxdata(1, 3, Magcxjsd1, Phcxjsd1, Powercxjsd1, Colcxjsd1, Delaycxjsd1, df(0))
                Calspzxdata(1, 5, Magcqj1, Phcqj1, Powercqj1, Colcqj1, Delaycqj1, df(0))
                Calspzxdata(1, 2, Magfxplj1, Phfxplj1, Powerfxplj1, Colfxplj1, Delayfxplj1, df(0))
                NBGF_Mag = Maghbjsd1
                NBGF_Delay = Delayhbjsd1
                BGF_Mag = Magcxjsd1
                BGF_Delay = Delaycxjsd1
                WBGF_Mag = Magcqj1
                FX_Mag = Magfxplj1
                FX_Delay = Delayfxplj1

            Case 2
                Calspzxdata(2, 4, Maghbjsd2, Phhbjsd2, Powerhbjsd2, Colhbjsd2, Delayhbjsd2, df(0))
                Calspzxdata(2, 3, Magcxjsd2, Phcxjsd2, Powercxjsd2, Colcxjsd2, Delaycxjsd2, df(0))
                Calspzxdata(2, 5, Magcqj2, Phcqj2, Powercqj2, Colcqj2, Delaycqj2, df(0))
                Calspzxdata(2, 2, Magfxplj2, Phfxplj2, Powerfxplj2, Colfxplj2, Delayfxplj2, df(0))
                NBGF_Mag = Maghbjsd2
                NBGF_Delay = Delayhbjsd2
                BGF_Mag = Magcxjsd2
                BGF_Delay = Delaycxjsd2
                WBGF_Mag = Magcqj2
                FX_Mag = Magfxplj2
                FX_Delay = Delayfxplj2

            Case 3
                Calspzxdata(3, 4, Maghbjsd3, Phhbjsd3, Powerhbjsd3, Colhbjsd3, Delayhbjsd3, df(0))
                Calspzxdata(3, 3, Magcxjsd3, Phcxjsd3, Powercxjsd3, Colcxjsd3, Delaycxjsd3, df(0))
                Calspzxdata(3, 5, Magcqj3, Phcqj3, Powercqj3, Colcqj3, Delaycqj3, df(0))
                Calspzxdata(3, 2, Magfxplj3, Phfxplj3, Powerfxplj3, Colfxplj3, Delayfxplj3, df(0))
                NBGF_Mag = Maghbjsd3
                NBGF_Delay = Delayhbjsd3
                BGF_Mag = Magcxjsd3
                BGF_Delay = Delaycxjsd3
                WBGF_Mag = Magcqj3
                FX_Mag = Magfxplj3
                FX_Delay = Delayfxplj3
        End Select

        ' This is the frequency of the peak, not a magnitude: index i is 0.2 + 0.1·i Hz (CalSPZX
        ' keeps the bins from 0.2 Hz on). For example, a maximum at index 13 gives 1.5. If the
        ' maximum occurs more than once, the index returned depends on GetIndexOfMax.
        NBGF_Magflat = (ArrayOperation.GetIndexOfMax(NBGF_Mag) + 2) * 0.1
        ' Bin 0 of the magnitude is the reference level; the _pct form only scales it by 100, so
        ' 0.985 shows as 98.50.
        NBGF_Magsete = NBGF_Mag(0)
        NBGF_MagMax = ArrayOperation.GetMax(NBGF_Mag)
        NBGF_Magsete_pct = NBGF_Mag(0) * 100
        ' Delays are negated and multiplied by 1000, so a bin value of -0.0125 becomes 12.50. With
        ' the bin mapping above, index 8 is 1.0 Hz, so every delay array needs at least nine
        ' elements.
        NBGF_Delay0 = -1 * NBGF_Delay(0) * 1000
        NBGF_Delay8 = -1 * NBGF_Delay(8) * 1000
        ' Peak-to-reference ratio: a maximum of 1.30 over a bin-0 value of 1.00 gives 1.30. A
        ' bin-0 value of zero gives Infinity or NaN under Double division rather than an
        ' exception.
        NBGF_Magsetp = NBGF_MagMax / NBGF_Magsete

        BGF_Magsete = BGF_Mag(0)
        BGF_Magsete_pct = BGF_Mag(0) * 100
        BGF_Delay0 = -1 * BGF_Delay(0) * 1000
        BGF_Delay8 = -1 * BGF_Delay(8) * 1000
        ' The value for row 9 comes from GetFof3dbcxjsdzy applied to the whole BGF magnitude array
        ' and is displayed unchanged.
        BGF_1d04 = GetFof3dbcxjsdzy(BGF_Mag)

        ' WBGF uses the same maximum-over-bin-0 ratio as NBGF, but only the ratio reaches the
        ' grid.
        WBGF_Mag0 = WBGF_Mag(0)
        WBGF_Magsete = ArrayOperation.GetMax(WBGF_Mag)
        WBGF_Magsetp = WBGF_Magsete / WBGF_Mag0

        ' FX follows the BGF pattern: the reference level as a percentage, plus the negated and
        ' scaled delays at bins 0 and 8.
        FX_Magsete = FX_Mag(0)
        FX_Magsete_pct = FX_Mag(0) * 100
        FX_Delay0 = -1 * FX_Delay(0) * 1000
        FX_Delay8 = -1 * FX_Delay(8) * 1000

        ' Row layout: 0–2 hold bin-0 delays for NBGF, BGF and FX; 3–5 hold the same at bin 8; 6–8
        ' hold NBGF level, peak frequency and ratio; 9–12 hold the BGF result, WBGF ratio, and BGF
        ' and FX levels. The column equals test_index, so runs fill columns 1–3.
        With Frm12
            .DataGridView1.Item(test_index, 0).Value = NBGF_Delay0.ToString("0.00")
            .DataGridView1.Item(test_index, 1).Value = BGF_Delay0.ToString("0.00")
            .DataGridView1.Item(test_index, 2).Value = FX_Delay0.ToString("0.00")

            .DataGridView1.Item(test_index, 3).Value = NBGF_Delay8.ToString("0.00")
            .DataGridView1.Item(test_index, 4).Value = BGF_Delay8.ToString("0.00")
            .DataGridView1.Item(test_index, 5).Value = FX_Delay8.ToString("0.00")

            .DataGridView1.Item(test_index, 6).Value = NBGF_Magsete_pct.ToString("0.00")
            .DataGridView1.Item(test_index, 7).Value = NBGF_Magflat.ToString("0.00")
            .DataGridView1.Item(test_index, 8).Value = NBGF_Magsetp.ToString("0.00")

            .DataGridView1.Item(test_index, 9).Value = BGF_1d04.ToString("0.00")
            .DataGridView1.Item(test_index, 10).Value = WBGF_Magsetp.ToString("0.00")
            .DataGridView1.Item(test_index, 11).Value = BGF_Magsete_pct.ToString("0.00")
            .DataGridView1.Item(test_index, 12).Value = FX_Magsete_pct.ToString("0.00")


            ' And on Booleans evaluates all three operands; the averaging runs only when every LED
            ' reports on.
            If .Led1.Value And .Led2.Value And .Led3.Value Then
                ' ReDim without Preserve replaces each average array with a fresh zeroed one of 49
                ' elements (upper bound 48); each per-run array must have at least 49 elements or
                ' the loop reads past its end.
                ReDim Maghbjsd(48)
                ReDim Phhbjsd(48)
                ReDim Powerhbjsd(48)
                ReDim Colhbjsd(48)
                ReDim Delayhbjsd(48)

                ReDim Magcxjsd(48)
                ReDim Phcxjsd(48)
                ReDim Powercxjsd(48)
                ReDim Colcxjsd(48)
                ReDim Delaycxjsd(48)

                ReDim Magcqj(48)
                ReDim Phcqj(48)
                ReDim Powercqj(48)
                ReDim Colcqj(48)
                ReDim Delaycqj(48)

                ReDim Magfxplj(48)
                ReDim Phfxplj(48)
                ReDim Powerfxplj(48)
                ReDim Colfxplj(48)
                ReDim Delayfxplj(48)

                ' Each average is the plain arithmetic mean of the same bin across runs 1–3; for
                ' example, 0.9, 1.0 and 1.1 give 1.0.
                For i = 0 To Maghbjsd.GetUpperBound(0)
                    Maghbjsd(i) = (Maghbjsd1(i) + Maghbjsd2(i) + Maghbjsd3(i)) / 3

                    Phhbjsd(i) = (Phhbjsd1(i) + Phhbjsd2(i) + Phhbjsd3(i)) / 3

                    Powerhbjsd(i) = (Powerhbjsd1(i) + Powerhbjsd2(i) + Powerhbjsd3(i)) / 3

                    Colhbjsd(i) = (Colhbjsd1(i) + Colhbjsd2(i) + Colhbjsd3(i)) / 3

                    Delayhbjsd(i) = (Delayhbjsd1(i) + Delayhbjsd2(i) + Delayhbjsd3(i)) / 3


                    Magcxjsd(i) = (Magcxjsd1(i) + Magcxjsd2(i) + Magcxjsd3(i)) / 3

                    Phcxjsd(i) = (Phcxjsd1(i) + Phcxjsd2(i) + Phcxjsd3(i)) / 3

                    Powercxjsd(i) = (Powercxjsd1(i) + Powercxjsd2(i) + Powercxjsd3(i)) / 3

                    Colcxjsd(i) = (Colcxjsd1(i) + Colcxjsd2(i) + Colcxjsd3(i)) / 3

                    Delaycxjsd(i) = (Delaycxjsd1(i) + Delaycxjsd2(i) + Delaycxjsd3(i)) / 3


                    Magcqj(i) = (Magcqj1(i) + Magcqj2(i) + Magcqj3(i)) / 3

                    Phcqj(i) = (Phcqj1(i) + Phcqj2(i) + Phcqj3(i)) / 3

                    Powercqj(i) = (Powercqj1(i) + Powercqj2(i) + Powercqj3(i)) / 3

                    Colcqj(i) = (Colcqj1(i) + Colcqj2(i) + Colcqj3(i)) / 3

                    Delaycqj(i) = (Delaycqj1(i) + Delaycqj2(i) + Delaycqj3(i)) / 3


                    Magfxplj(i) = (Magfxplj1(i) + Magfxplj2(i) + Magfxplj3(i)) / 3

                    Phfxplj(i) = (Phfxplj1(i) + Phfxplj2(i) + Phfxplj3(i)) / 3

                    Powerfxplj(i) = (Powerfxplj1(i) + Powerfxplj2(i) + Powerfxplj3(i)) / 3

                    Colfxplj(i) = (Colfxplj1(i) + Colfxplj2(i) + Colfxplj3(i)) / 3

                    Delayfxplj(i) = (Delayfxplj1(i) + Delayfxplj2(i) + Delayfxplj3(i)) / 3


                    ' Column 4 gets the row-wise mean of the text already shown in columns 1–3,
                    ' parsed back with Val. It therefore averages the two-decimal rounded values:
                    ' 12.50, 13.10 and 12.90 give 12.83.
                    .DataGridView1.Item(4, 0).Value = ((Val(.DataGridView1.Item(3, 0).Value) + Val(.DataGridView1.Item(1, 0).Value) + Val(.DataGridView1.Item(2, 0).Value)) / 3).ToString("0.00")
                    .DataGridView1.Item(4, 1).Value = ((Val(.DataGridView1.Item(3, 1).Value) + Val(.DataGridView1.Item(1, 1).Value) + Val(.DataGridView1.Item(2, 1).Value)) / 3).ToString("0.00")

                    .DataGridView1.Item(4, 2).Value = ((Val(.DataGridView1.Item(3, 2).Value) + Val(.DataGridView1.Item(1, 2).Value) + Val(.DataGridView1.Item(2, 2).Value)) / 3).ToString("0.00")

                    .DataGridView1.Item(4, 3).Value = ((Val(.DataGridView1.Item(3, 3).Value) + Val(.DataGridView1.Item(1, 3).Value) + Val(.DataGridView1.Item(2, 3).Value)) / 3).ToString("0.00")

                    .DataGridView1.Item(4, 4).Value = ((Val(.DataGridView1.Item(3, 4).Value) + Val(.DataGridView1.Item(1, 4).Value) + Val(.DataGridView1.Item(2, 4).Value)) / 3).ToString("0.00")

                    .DataGridView1.Item(4, 5).Value = ((Val(.DataGridView1.Item(3, 5).Value) + Val(.DataGridView1.Item(1, 5).Value) + Val(.DataGridView1.Item(2, 5).Value)) / 3).ToString("0.00")

                    .DataGridView1.Item(4, 6).Value = ((Val(.DataGridView1.Item(3, 6).Value) + Val(.DataGridView1.Item(1, 6).Value) + Val(.DataGridView1.Item(2, 6).Value)) / 3).ToString("0.00")

                    .DataGridView1.Item(4, 7).Value = ((Val(.DataGridView1.Item(3, 7).Value) + Val(.DataGridView1.Item(1, 7).Value) + Val(.DataGridView1.Item(2, 7).Value)) / 3).ToString("0.00")

                    .DataGridView1.Item(4, 8).Value = ((Val(.DataGridView1.Item(3, 8).Value) + Val(.DataGridView1.Item(1, 8).Value) + Val(.DataGridView1.Item(2, 8).Value)) / 3).ToString("0.00")

                    .DataGridView1.Item(4, 9).Value = ((Val(.DataGridView1.Item(3, 9).Value) + Val(.DataGridView1.Item(1, 9).Value) + Val(.DataGridView1.Item(2, 9).Value)) / 3).ToString("0.00")

                    .DataGridView1.Item(4, 10).Value = ((Val(.DataGridView1.Item(3, 10).Value) + Val(.DataGridView1.Item(1, 10).Value) + Val(.DataGridView1.Item(2, 10).Value)) / 3).ToString("0.00")

                    .DataGridView1.Item(4, 11).Value = ((Val(.DataGridView1.Item(3, 11).Value) + Val(.DataGridView1.Item(1, 11).Value) + Val(.DataGridView1.Item(2, 11).Value)) / 3).ToString("0.00")

                    .DataGridView1.Item(4, 12).Value = ((Val(.DataGridView1.Item(3, 12).Value) + Val(.DataGridView1.Item(1, 12).Value) + Val(.DataGridView1.Item(2, 12).Value)) / 3).ToString("0.00")
                Next

            End If
        End With
    End Sub


End Module
