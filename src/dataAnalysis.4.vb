' Turns one test's sampled data into result figures and writes them, as two-decimal text, into
' numbered text boxes on three forms. Each routine loads data for the given test index with
' GetData or Caldata. It derives times, amplitudes, ratios or spectrum readings from that data,
' and picks the target boxes by appending a number computed from test_index to "TextBox".
' calculate3 also keeps module-level magnitude and phase arrays per test. Once all three tests of
' a group are flagged by their LEDs, it averages those arrays into MagR/PhR or MagL/PhL.
Option Compare Text
Imports NationalInstruments.Analysis.Math
Imports NationalInstruments.Analysis.SpectralMeasurements
Imports System.Math
Partial Module dataAnalysis
    '-----------Overcurrent-----------------------------------------
    Sub calculate1(ByVal test_index As Integer)
        Dim data(,) As Double = New Double(-1, -1) {}
        ' data starts as an empty two-dimensional array, and GetData is expected to fill it for
        ' this test before anything below reads it.
        GetData(test_index, data)
        Const n As Integer = 6
        Const N1 As Integer = 4
        Dim amp(N1 - 1, n - 1) As Double
        Dim time(N1 - 1, n - 1) As Double
        ' FindMax_Lab1 fills amp and time, which have four rows of six entries each; only the
        ' entries read below are used afterwards.
        Call FindMax_Lab1(data, amp, time)
        Dim tsum As Double = 0
        For i As Long = 0 To 0
            ' Only row 0 is summed. The sample span from the first to the last time entry,
            ' inclusive, is scaled by fenxi_dt: times 100 and 599 with fenxi_dt 0.001 give 500 ×
            ' 0.001 = 0.5.
            tsum += fenxi_dt * (time(i, n - 1) - time(i, 0) + 1)
        Next
        tsum = tsum
        ' A tsum of zero would make speed infinite rather than raise an error, because the
        ' division is on Doubles.
        Dim speed As Double = 3.6 * Frm1.distance * 5 / tsum

        Dim aveAmp(N1 - 1) As Double
        For i As Long = 0 To N1 - 1
            ' Columns 0 and 5 are left out of the average. Amplitudes 1, 2, 3 and 4 in columns 1
            ' to 4 give 2.5.
            aveAmp(i) = (amp(i, 1) + amp(i, 2) + amp(i, 3) + amp(i, 4)) / 4
        Next

        Dim rText As TextBox
        ' Each test owns two neighbouring boxes: test 1 writes to TextBox40 and TextBox41, and
        ' test 2 to TextBox42 and TextBox43.
        rText = Frm1.TableLayoutPanel1.Controls("TextBox" & CStr(38 + 2 * test_index))
        rText.Text = tsum.ToString("0.00")
        rText = Frm1.TableLayoutPanel1.Controls("TextBox" & CStr(39 + 2 * test_index))
        rText.Text = speed.ToString("0.00")
        For i As Integer = 0 To N1 - 1
            ' Each row takes a block of five boxes, and each test starts 20 boxes further on. For
            ' test 2, rows 0 to 2 start at TextBox25, TextBox30 and TextBox35.
            Dim index As Long = 5 * i + (test_index - 1) * 20
            If index >= 35 Then
                ' An index of 35 would land on TextBox40, where the time and speed boxes begin, so
                ' later rows move 20 further on. For test 2, row 3 therefore uses TextBox60 to
                ' TextBox64.
                index += 20
            End If
            ' The key reads "Textbox" here but "TextBox" elsewhere; a Controls key lookup ignores
            ' case, so both forms find the same control.
            rText = Frm1.TableLayoutPanel1.Controls("Textbox" & CStr(index + 5))
            rText.Text = amp(i, 1).ToString("0.00")
            rText = Frm1.TableLayoutPanel1.Controls("Textbox" & CStr(index + 6))
            rText.Text = amp(i, 2).ToString("0.00")
            rText = Frm1.TableLayoutPanel1.Controls("Textbox" & CStr(index + 7))
            rText.Text = amp(i, 3).ToString("0.00")
            rText = Frm1.TableLayoutPanel1.Controls("Textbox" & CStr(index + 8))
            rText.Text = amp(i, 4).ToString("0.00")
            rText = Frm1.TableLayoutPanel1.Controls("Textbox" & CStr(index + 9))
            rText.Text = aveAmp(i).ToString("0.00")
        Next
    End Sub
    '----------Loss Coefficient---------------------------------
    Sub calculate2(ByVal test_index As Integer)
        Dim data(,) As Double = New Double(-1, -1) {}
        GetData(test_index, data)
        Const n As Integer = 6
        Const N1 As Integer = 4
        Dim amp(N1 - 1, n - 1) As Double
        Dim time(N1 - 1, n - 1) As Double

        ' FindPercent returns a sample position in the given data row; each difference of two such
        ' results times fenxi_dt becomes a duration written below.
        Dim t10 As Long = FindPercent(50, data, 1)
        Dim t50 As Long = FindPercent(50, data, 4)
        Dim t70 As Long = FindPercent(90, data, 4)
        Dim p10 As Long = FindPercent(50, data, 2)
        Dim p70 As Long = FindPercent(90, data, 2)

        Dim T_measure() As Double
        Dim Edmin As Double
        Dim Edtotal As Double

        T_measure = ArrayOperation.CopyRow(data, 2)
        For i As Long = 0 To T_measure.GetUpperBound(0)
            ' Row 2 is made absolute, so its peak and final value are taken without regard to
            ' sign.
            T_measure(i) = Abs(T_measure(i))
        Next
        Dim tubsNO As Long = ArrayOperation.GetIndexOfMax(T_measure)
        Dim p01 As Double = ArrayOperation.GetMax(T_measure)
        Dim pb1 As Double = T_measure(T_measure.GetUpperBound(0))
        ' D is how far, in percent, the peak lies above the final value: a peak of 1.2 over a
        ' final value of 1.0 gives 20. A final value of zero yields infinity or NaN, not an
        ' exception.
        Dim D As Single = Abs((p01 - pb1) * 100 / pb1)

        Edmin = 0
        Dim U0 As Double = Abs(data(1, data.GetUpperBound(1)))
        Edtotal = 0
        Dim Exr As Double = Abs(data(4, data.GetUpperBound(1)))

        For i As Long = 0 To data.GetUpperBound(1)
            ' Rows 1 and 2 are each scaled by their own absolute final value. The squared gap
            ' between them at each sample is summed, times fenxi_dt, so traces that match after
            ' scaling give 0.
            Edmin += (((Abs(data(1, i)) / U0) - (Abs(data(2, i)) / pb1)) ^ 2) * fenxi_dt

            ' Edtotal works the same way, but compares row 1 with row 4 scaled by its own final
            ' value.
            Edtotal += (((Abs(data(1, i)) / U0) - (Abs(data(4, i)) / Exr)) ^ 2) * fenxi_dt

        Next
        ' The time from sample position p10 to the row-2 peak is multiplied by the absolute final
        ' value of row 5.
        Dim L3 As Double = (tubsNO - p10) * fenxi_dt * Abs(data(5, data.GetUpperBound(1)))

        Dim rText As TextBox
        Dim index As Integer
        If test_index Mod 2 <> 0 Then
            ' Odd tests fill slots from the first of each block of ten, and even tests from the
            ' sixth. With base 3, test 1 writes TextBox4, test 3 TextBox5, test 2 TextBox9 and
            ' test 4 TextBox10.
            index = test_index \ 2 + 1 + 3
        Else
            index = test_index \ 2 + 5 + 3
        End If
        rText = Frm2.TableLayoutPanel2.Controls("TextBox" & CStr(index))
        rText.Text = ((p70 - t10) * fenxi_dt).ToString("0.00")
        If test_index Mod 2 <> 0 Then
            ' The same mapping is used for each later quantity, with the base raised by 10 per
            ' quantity: 13, 23, 33, 43, 53 and 63.
            index = test_index \ 2 + 1 + 13
        Else
            index = test_index \ 2 + 5 + 13
        End If
        rText = Frm2.TableLayoutPanel2.Controls("TextBox" & CStr(index))
        rText.Text = ((tubsNO - t10) * fenxi_dt).ToString("0.00")

        If test_index Mod 2 <> 0 Then
            index = test_index \ 2 + 1 + 23
        Else
            index = test_index \ 2 + 5 + 23
        End If
        rText = Frm2.TableLayoutPanel2.Controls("TextBox" & CStr(index))
        rText.Text = D.ToString("0.00") & "%"

        If test_index Mod 2 <> 0 Then
            index = test_index \ 2 + 1 + 33
        Else
            index = test_index \ 2 + 5 + 33
        End If
        rText = Frm2.TableLayoutPanel2.Controls("TextBox" & CStr(index))
        rText.Text = ((t70 - t10) * fenxi_dt).ToString("0.00")
        If test_index Mod 2 <> 0 Then
            index = test_index \ 2 + 1 + 43
        Else
            index = test_index \ 2 + 5 + 43
        End If
        rText = Frm2.TableLayoutPanel2.Controls("TextBox" & CStr(index))
        rText.Text = Edmin.ToString("0.00")

        If test_index Mod 2 <> 0 Then
            index = test_index \ 2 + 1 + 53
        Else
            index = test_index \ 2 + 5 + 53
        End If
        rText = Frm2.TableLayoutPanel2.Controls("TextBox" & CStr(index))
        rText.Text = Edtotal.ToString("0.00")

        If test_index Mod 2 <> 0 Then
            index = test_index \ 2 + 1 + 63
        Else
            index = test_index \ 2 + 5 + 63
        End If
        rText = Frm2.TableLayoutPanel2.Controls("TextBox" & CStr(index))
        rText.Text = L3.ToString("0.00")
    End Sub

    '-----------Composite Accuracy Test-----------------------------------------

    Sub calculate3(ByVal test_index As Integer)
        Dim mag As Double
        Dim ph As Double
        Dim f As Double
        Select Case test_index

            Case 1
                ' Caldata fills the test's module-level magnitude and phase arrays and its bin
                ' spacing in df, which the readings below depend on.
                Caldata(1, mag1, Ph1, df(0))
                For k As Integer = 1 To 6
                    f = k / 2
                    ' f / df is a Double used as an index, so it is rounded to the nearest whole
                    ' number. CalAPH puts i * 0.1 Hz at index i: df = 0.1, k = 1 gives 0.5 / 0.1 = 5,
                    ' the 0.5 Hz bin. df must divide each k / 2 closely, or a neighbouring bin is read.
                    mag = mag1(f / df(0))
                    Frm3.TableLayoutPanel2.Controls("TextBox" & CStr(2 + k)).Text = mag.ToString("0.00")
                    ' Phase is stored in radians; it is converted to degrees and shown without
                    ' sign.
                    ph = Abs(Ph1(f / df(0)) * 180 / PI)
                    Frm3.TableLayoutPanel2.Controls("TextBox" & CStr(8 + k)).Text = ph.ToString("0.00")
                Next
            Case 2
                Caldata(2, Mag2, Ph2, df(1))
                For k As Integer = 1 To 6
                    f = k / 2
                    mag = Mag2(f / df(1))
                    ' Each test writes six magnitudes and then six phases. The first magnitude box
                    ' steps 3, 16, 28, 40, 52, 64 and the first phase box 9, 22, 34, 46, 58, 70.
                    Frm3.TableLayoutPanel2.Controls("TextBox" & CStr(15 + k)).Text = mag.ToString("0.00")
                    ph = Abs(Ph2(f / df(1)) * 180 / PI)
                    Frm3.TableLayoutPanel2.Controls("TextBox" & CStr(21 + k)).Text = ph.ToString("0.00")
                Next
            Case 3
                Caldata(3, Mag3, Ph3, df(2))
                For k As Integer = 1 To 6
                    f = k / 2
                    mag = Mag3(f / df(2))
                    Frm3.TableLayoutPanel2.Controls("TextBox" & CStr(27 + k)).Text = mag.ToString("0.00")
                    ph = Abs(Ph3(f / df(2)) * 180 / PI)
                    Frm3.TableLayoutPanel2.Controls("TextBox" & CStr(33 + k)).Text = ph.ToString("0.00")
                Next
            Case 4
                Caldata(4, Mag4, Ph4, df(3))
                For k As Integer = 1 To 6
                    f = k / 2
                    mag = Mag4(f / df(3))
                    Frm3.TableLayoutPanel2.Controls("TextBox" & CStr(39 + k)).Text = mag.ToString("0.00")
                    ph = Abs(Ph4(f / df(3)) * 180 / PI)
                    Frm3.TableLayoutPanel2.Controls("TextBox" & CStr(45 + k)).Text = ph.ToString("0.00")
                Next
            Case 5
                Caldata(5, Mag5, Ph5, df(4))
                For k As Integer = 1 To 6
                    f = k / 2
                    mag = Mag5(f / df(4))
                    Frm3.TableLayoutPanel2.Controls("TextBox" & CStr(51 + k)).Text = mag.ToString("0.00")
                    ph = Abs(Ph5(f / df(4)) * 180 / PI)
                    Frm3.TableLayoutPanel2.Controls("TextBox" & CStr(57 + k)).Text = ph.ToString("0.00")
                Next
            Case 6
                Caldata(6, Mag6, Ph6, df(5))
                For k As Integer = 1 To 6
                    f = k / 2
                    mag = Mag6(f / df(5))
                    Frm3.TableLayoutPanel2.Controls("TextBox" & CStr(63 + k)).Text = mag.ToString("0.00")
                    ph = Abs(Ph6(f / df(5)) * 180 / PI)
                    Frm3.TableLayoutPanel2.Controls("TextBox" & CStr(69 + k)).Text = ph.ToString("0.00")
                Next
        End Select


        If Frm3.Led4.Value = True And Frm3.Led5.Value = True And Frm3.Led6.Value = True Then  'case high current
            ' ReDim 30 gives 31 bins, 0 through 30, each the average of the same bin across tests
            ' 4, 5 and 6; those arrays must have at least 31 entries.
            ReDim MagR(30)
            ReDim PhR(30)
            For k As Integer = 0 To MagR.GetUpperBound(0)
                f = k * df(Imax)
                MagR(k) = (Mag4(k) + Mag5(k) + Mag6(k)) / 3
                PhR(k) = (Ph4(k) + Ph5(k) + Ph6(k)) / 3
            Next
            ' The peak bin index is turned into a frequency at 0.1 per bin, so bin 12 gives 1.2.
            Dim fr As Double = ArrayOperation.GetIndexOfMax(MagR) * 0.1
            Dim phaseR As Double
            If Frm3.ComboBox2.SelectedIndex > 2 Then
                ' The phase is read at bin 5 when ComboBox2 has an index above 2, otherwise at bin
                ' 10.
                phaseR = Abs(PhR(5) * 180 / PI)
            Else
                phaseR = Abs(PhR(10) * 180 / PI)
            End If
            ' fr / 0.1 turns the frequency back into a bin index, rounded to the nearest whole
            ' number on use. The gain is the peak bin over bin 0 in decibels: 2 over 1 gives about
            ' 6.02.
            Dim gainr As Double = 20 * Log10(MagR(fr / 0.1) / MagR(0))
            Frm3.TextBox77.Text = fr.ToString("0.00")
            Frm3.TextBox79.Text = phaseR.ToString("0.00")
            Frm3.TextBox81.Text = gainr.ToString("0.00")

        End If

        If Frm3.Led1.Value = True And Frm3.Led2.Value = True And Frm3.Led3.Value = True Then  'case low current
            ReDim MagL(30)
            ReDim PhL(30)
            For k As Integer = 0 To MagL.GetUpperBound(0)
                ' The low-current group averages tests 1, 2 and 3 over the same 31 bins and then
                ' reports frequency, phase and gain exactly as the high-current group does.
                MagL(k) = (mag1(k) + Mag2(k) + Mag3(k)) / 3
                PhL(k) = (Ph1(k) + Ph2(k) + Ph3(k)) / 3
            Next
            Dim fl As Double = ArrayOperation.GetIndexOfMax(MagL) * 0.1
            Dim phaseL As Double
            If Frm3.ComboBox2.SelectedIndex > 2 Then
                phaseL = Abs(PhL(5) * 180 / PI)
            Else
                phaseL = Abs(PhL(10) * 180 / PI)
            End If
            Dim gainl As Double = 20 * Log10(MagL(fl / 0.1) / MagL(0))
            Frm3.TextBox76.Text = fl.ToString("0.00")
            Frm3.TextBox78.Text = phaseL.ToString("0.00")
            Frm3.TextBox80.Text = gainl.ToString("0.00")

        End If
    End Sub


End Module
