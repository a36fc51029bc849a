' Turns captured test data into indicator values and shows them in form grids, plus
' curve-splitting helpers for closed x–y traces. calculate14 reads five rows of one test through
' GetData, takes steady-state means after the first 3 s and finds threshold crossings and peaks;
' the shared sample interval fenxi_dt converts indices into times. calculate15 fits a line for
' each of three tests through Calxpzd and averages the three slopes once all three LEDs are lit.
' The helpers split a trace into an upper and a lower branch, by the index range between the min-X
' and max-X points or by a straight line between them. Each branch goes to DOnihe or, when Fpnt is
' set, DOLine_nihe, and Get8e/Get16e reduce the two resulting NiHe records to one number.
Imports System
Imports System.Collections.Generic
Imports System.Runtime.InteropServices
Imports NationalInstruments.Analysis
Imports NationalInstruments.Analysis.Math
Imports NationalInstruments.Analysis.Math.ArrayOperation
Imports NationalInstruments.Analysis.Conversion
Imports System.Linq
Imports System.Math
Imports NationalInstruments

Partial Module dataAnalysis
    ''' <summary>
    ''' Fills column 1, rows 0–11 of Frm14's grid: three steady-state means, two ratios to the row-1
    ''' mean, four delays in milliseconds, two overshoot percentages and a peak-to-mean ratio.
    ''' </summary>
    Public Sub calculate14(ByVal test_index As Integer)
        Dim arrfff, xpzf, xpzdyd As Double
        Dim xpjsd(), xyfyd(), xpzdydData() As Double
        Dim fof3db As Double
        Dim wtd(), xdata(,) As Double
        Dim T1, T2, T3, T4, T8, T16, T23, T24 As Double
        Dim GD, fn(), zxjsd(), P1, P2, P3 As Double
        Dim P4 As Double
        Dim startx As Integer
        Dim dataLen As Integer

        arrfff = 0 : xpzdyd = 0 : T3 = 0 : xpzf = 0 : T4 = 0 : P2 = 0 : P3 = 0 : T2 = 0 : T1 = 0
        T23 = 0 : T24 = 0 : P1 = 0 : P4 = 0 : GD = 0 : T8 = 0 : T16 = 0 : fof3db = 0
        ReDim xdata(-1, -1)
        GetData(test_index, xdata)
        ' Each row is made non-negative in place, so means, thresholds and peaks all compare
        ' magnitudes; row 0 only fixes dataLen.
        wtd = NationalInstruments.Analysis.Math.ArrayOperation.CopyRow(xdata, 0)

        xpjsd = NationalInstruments.Analysis.Math.ArrayOperation.CopyRow(xdata, 1)
        zxjsd = NationalInstruments.Analysis.Math.ArrayOperation.CopyRow(xdata, 2)
        xyfyd = NationalInstruments.Analysis.Math.ArrayOperation.CopyRow(xdata, 3)
        xpzdydData = NationalInstruments.Analysis.Math.ArrayOperation.CopyRow(xdata, 4)
        AbsDataAarray(wtd)
        AbsDataAarray(xpjsd)
        AbsDataAarray(zxjsd)
        AbsDataAarray(xyfyd)
        AbsDataAarray(xpzdydData)
        dataLen = wtd.Length
        ' Number of samples in the first 3 s; with fenxi_dt = 0.001 this is 3000. Means are taken
        ' only from this index to the end.
        startx = CInt(3 / fenxi_dt)

        '计算各指标
        If startx > dataLen Then
            ' Stops before any grid cell is written when the record is shorter than 3 s.
            MsgBox("数据小于3s", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' One buffer holds the tail of each row in turn; every copy has the same length dataLen −
        ' startx, so each copy fully overwrites the previous one.
        ReDim fn(dataLen - startx - 1)
        Array.Copy(xpjsd, startx, fn, 0, dataLen - startx)
        arrfff = NationalInstruments.Analysis.Math.Statistics.Mean(fn)
        Array.Copy(xyfyd, startx, fn, 0, dataLen - startx)
        xpzf = NationalInstruments.Analysis.Math.Statistics.Mean(fn)
        Array.Copy(zxjsd, startx, fn, 0, dataLen - startx)
        xpzdyd = NationalInstruments.Analysis.Math.Statistics.Mean(fn)

        ' Both ratios are percentages of the row-1 mean; a zero row-1 mean gives an infinite or
        ' NaN result rather than an exception.
        P2 = 100 * xpzf / arrfff
        P3 = 100 * xpzdyd / arrfff
        ' Peak indices are searched over the whole record, including the first 3 s that the means
        ' skip.
        T3 = NationalInstruments.Analysis.Math.ArrayOperation.GetIndexOfMax(zxjsd)
        T4 = NationalInstruments.Analysis.Math.ArrayOperation.GetIndexOfMax(xyfyd)
        ' First indices where row 1 passes 50 % of its mean and rows 3 and 2 pass 90 % of theirs;
        ' they are sample indices, not times.
        fof3db = FindPercentWtvalue(50, xpjsd, arrfff)
        T8 = FindPercentWtvalue(90, xyfyd, xpzf)
        T16 = FindPercentWtvalue(90, zxjsd, xpzdyd)
        ' Index differences become milliseconds: with fenxi_dt = 0.001, a 50 % crossing at 200 and
        ' a 90 % crossing at 350 give (350 − 200) × 0.001 × 1000 = 150.
        T2 = (T8 - fof3db) * fenxi_dt * 1000
        T23 = (T16 - fof3db) * fenxi_dt * 1000
        T1 = (T4 - fof3db) * fenxi_dt * 1000
        T24 = (T3 - fof3db) * fenxi_dt * 1000
        ' Overshoot of each peak above its steady mean in percent: a peak of 12 over a mean of 10
        ' gives 20, and GD for the same numbers is 1.2.
        P1 = 100 * (xyfyd(T4) - xpzf) / xpzf
        P4 = 100 * (zxjsd(T3) - xpzdyd) / xpzdyd
        GD = xyfyd(T4) / xpzf

        '显示各组数据
        Frm14.DataGridView1.Item(1, 0).Value = arrfff.ToString("0.00")
        ' Every value is written as text with two decimals; calculate15 reads values back from its
        ' own grid the same way, as text.
        Frm14.DataGridView1.Item(1, 1).Value = xpzdyd.ToString("0.00")
        Frm14.DataGridView1.Item(1, 2).Value = xpzf.ToString("0.00")
        Frm14.DataGridView1.Item(1, 3).Value = P2.ToString("0.00")
        Frm14.DataGridView1.Item(1, 4).Value = P3.ToString("0.00")
        Frm14.DataGridView1.Item(1, 5).Value = T2.ToString("0.00")
        Frm14.DataGridView1.Item(1, 6).Value = T23.ToString("0.00")
        Frm14.DataGridView1.Item(1, 7).Value = T1.ToString("0.00")
        Frm14.DataGridView1.Item(1, 8).Value = T24.ToString("0.00")
        Frm14.DataGridView1.Item(1, 9).Value = P1.ToString("0.00")
        Frm14.DataGridView1.Item(1, 10).Value = P4.ToString("0.00")
        Frm14.DataGridView1.Item(1, 11).Value = GD.ToString("0.00")

    End Sub
    ''' <summary>
    ''' Only test_index 1 to 3 runs a fit; any other value leaves zdfyd at 0 but still writes row
    ''' test_index − 1.
    ''' </summary>
    Public Sub calculate15(ByVal test_index As Integer)
        Dim zdfyd, avgzdyd, datafit(), zxjsd(), fyj() As Double
        zdfyd = 0
        Select Case test_index
            Case 1
                Calxpzd(1, zdfyd, datafit, zxjsd, fyj)
            Case 2
                Calxpzd(2, zdfyd, datafit, zxjsd, fyj)
            Case 3
                Calxpzd(3, zdfyd, datafit, zxjsd, fyj)
        End Select
        ' Each test owns one grid row, so running a test again overwrites its earlier slope.
        Frm15.DataGridView1.Item(1, test_index - 1).Value = zdfyd.ToString("0.00")
        If Frm15.Led1.Value And Frm15.Led2.Value And Frm15.Led3.Value Then
            ' Val parses the stored text back into numbers, so the average uses the rounded
            ' values: 1.20, 1.30 and 1.40 give 1.30 in row 3.
            avgzdyd = (Val(Frm15.DataGridView1.Item(1, 0).Value) + Val(Frm15.DataGridView1.Item(1, 1).Value) + Val(Frm15.DataGridView1.Item(1, 2).Value)) / 3
            Frm15.DataGridView1.Item(1, 3).Value = avgzdyd.ToString("0.00")
        End If
    End Sub

    ''' <summary>
    ''' Fits row 1 (y) against row 2 (x) of one test by least squares; zdfyd receives the slope. fyj
    ''' holds the raw y values, datafit holds the y array after the in-place fit, and zxjsd is the x
    ''' row.
    ''' </summary>
    Private Sub Calxpzd(ByVal index As Integer, ByRef zdfyd As Double, ByRef datafit() As Double, ByRef zxjsd() As Double, ByRef fyj() As Double)
        Dim xdata(,) As Double
        Dim xyfyd(), xdyd() As Double
        ReDim xdata(-1, -1)
        GetData(index, xdata)
        xyfyd = NationalInstruments.Analysis.Math.ArrayOperation.CopyRow(xdata, 1)
        xdyd = NationalInstruments.Analysis.Math.ArrayOperation.CopyRow(xdata, 2)
        ' Cloned before LinearFitInPlace so the unfitted values stay available in fyj.
        fyj = xyfyd.Clone
        Dim lnrykf As Double, risdup As Double
        ' The intercept and residue are returned into locals and dropped; only the slope leaves
        ' the method.
        CurveFit.LinearFitInPlace(xdyd, xyfyd, FitMethod.LeastSquare, zdfyd, lnrykf, risdup)
        datafit = xyfyd.Clone
        zxjsd = xdyd
    End Sub

    ''' <summary>
    ''' Replaces every element by its absolute value in the array passed in; an empty array is left
    ''' unchanged.
    ''' </summary>
    Private Sub AbsDataAarray(ByRef data() As Double)
        For index As Long = 0 To data.Length - 1
            data(index) = System.Math.Abs(data(index))
        Next
    End Sub

    ''' <summary>
    ''' Returns the index of the first sample whose magnitude exceeds Per percent of |wtval|
    ''' (strictly greater). With Per = 90 and wtval = 10, the first sample above 9 wins. If no
    ''' sample passes, the function returns its default of 0.
    ''' </summary>
    Private Function FindPercentWtvalue(ByVal Per As Single, ByVal data() As Double, ByVal wtval As Double) As Integer
        Per /= 100
        For i As Integer = 0 To data.Length - 1
            If System.Math.Abs((System.Math.Abs(data(i)) / System.Math.Abs(wtval))) > Per Then
                FindPercentWtvalue = i
                Exit For
            End If
        Next
    End Function

    ''' <summary>
    ''' Finds the frequency where a magnitude spectrum is closest to 3 dB below its first bin; a
    ''' zero magnitude gives −∞ dB in that bin.
    ''' </summary>
    Private Function GetFof3dbcxjsdzy(ByRef xdata() As Double) As Double
        Dim db(xdata.GetUpperBound(0)) As Double

        For i As Integer = 0 To xdata.GetLength(0) - 1
            db(i) = 20 * System.Math.Log10(xdata(i))
        Next
        ' LinearEvaluation1D computes db·1 − (db(0) − 3), so each entry becomes its distance from
        ' the −3 dB level, and after the absolute value the minimum marks the closest bin: for
        ' db(0) = 0, a bin at −3 dB maps to 0.
        db = ArrayOperation.LinearEvaluation1D(db, 1, -(db(0) - 3))
        AbsDataAarray(db)
        Dim idx As Integer = ArrayOperation.GetIndexOfMin(db)
        ' Index i is 0.2 + 0.1·i Hz (CalSPZX keeps the bins from 0.2 Hz on), so index 23 returns 2.5.
        GetFof3dbcxjsdzy = (idx + 2) * 0.1
    End Function


#Region "8 and 16 脉冲"

    ''' <summary>
    ''' Reduces the two fits from CalNiHe to one value: the absolute mean of a1 + a2 + a3 from nh
    ''' and a1 − a2 + a3 from nh2. The input arrays are cloned, so the caller's data is never
    ''' changed.
    ''' </summary>
    Private Function Get8e(ByRef xdata As Double(), ByVal ydata As Double()) As Double
        Dim nh As NiHe, nh2 As NiHe
        Dim fn8 As Double
        Dim fn8_2 As Double
        Dim size As Long = NationalInstruments.Analysis.Math.ArrayOperation.GetIndexOfMax(xdata)
        Dim min As Long = NationalInstruments.Analysis.Math.ArrayOperation.GetIndexOfMin(xdata)
        Dim x16 As Double() = xdata.Clone
        Dim y16 As Double() = ydata.Clone
        ' When the min-X point comes before the max-X point, both cloned arrays are negated, which
        ' reverses the trace's orientation before fitting.
        If min < size Then
            x16 = ArrayOperation.LinearEvaluation1D(x16, -1, 0)
            y16 = ArrayOperation.LinearEvaluation1D(y16, -1, 0)
            Dim t As Long = min
            min = size
            size = min
        End If
        CalNiHe(x16, y16, nh, nh2, 0.7, False)
        ' Example: a1 = 1, a2 = 2, a3 = 0.5 in both fits gives 3.5 and −0.5, and the result is
        ' |3.0 / 2| = 1.5.
        fn8_2 = nh.a1 + nh.a2 * 1 + nh.a3 * 1
        fn8 = nh2.a1 + nh2.a2 * (-1) + nh2.a3 * 1
        Return System.Math.Abs((fn8_2 + fn8) / 2)
    End Function

    ''' <summary>
    ''' Same reduction as Get8e, but the fits come from CalNiHe1 with 70 % of the X span binned.
    ''' </summary>
    Private Function Get16e(ByRef xdata As Double(), ByVal ydata As Double()) As Double
        Dim nh16down As NiHe, nh16up As NiHe
        Dim fn16up As Double
        Dim fn16down As Double
        Dim size As Long = NationalInstruments.Analysis.Math.ArrayOperation.GetIndexOfMax(xdata)
        Dim min As Long = NationalInstruments.Analysis.Math.ArrayOperation.GetIndexOfMin(xdata)
        Dim x16 As Double() = xdata.Clone
        Dim y16 As Double() = ydata.Clone
        If min < size Then
            x16 = ArrayOperation.LinearEvaluation1D(x16, -1, 0)
            y16 = ArrayOperation.LinearEvaluation1D(y16, -1, 0)
            Dim t As Long = min
            min = size
            size = min
        End If
        ' CalNiHe1's third argument is its upper-branch fit, so nh16down receives the bins
        ' averaged above the split line and nh16up those on or below it.
        CalNiHe1(x16, y16, nh16down, nh16up, 0.7, False)
        fn16down = nh16down.a1 + nh16down.a2 * 1 + nh16down.a3 * 1
        fn16up = nh16up.a1 + nh16up.a2 * (-1) + nh16up.a3 * 1
        Return System.Math.Abs((fn16down + fn16up) / 2)
    End Function

    ''' <summary>
    ''' Approximates the area under |a0 + a1·x + a2·x² + a3·x³| by summing samples 0.01 apart from
    ''' Xfrom while x ≤ Xto. A constant 2 over 0 to 1 gives about 101 × 0.02 ≈ 2.02. Floating-point
    ''' stepping can add or drop the final sample.
    ''' </summary>
    Private Function Get8Mianji(ByVal nihexs As NiHe, ByVal Xfrom As Single, ByVal Xto As Single) As Double
        Dim i As Double = Xfrom
        Dim sum As Double
        While (i <= Xto)
            sum += System.Math.Abs(nihexs.a0 + nihexs.a1 * i + nihexs.a2 * i ^ 2 + nihexs.a3 * i ^ 3) * 0.01
            i += 0.01
        End While
        Return sum
    End Function

    ''' <summary>
    ''' Maps the Y bounds to X through the linear terms only, x = (y − a0) / a1. It then evaluates
    ''' |a1 + a2·x + a3·x²| every 0.1 over that span and returns the smallest value.
    ''' </summary>
    Private Function CalMinK(ByVal nihexs As NiHe, ByVal Yfrom As Single, ByVal Yto As Single) As Single
        Try
            ' If a1 is negative, Xfrom can land above Xto, so the loop adds nothing and the list
            ' stays empty.
            Dim Xfrom As Single = CSng((Yfrom - nihexs.a0) / nihexs.a1)
            Dim Xto As Single = CSng((Yto - nihexs.a0) / nihexs.a1)
            Dim k As Double
            Dim kliebiao As New List(Of Double)
            Dim i As Single = Xfrom
            While (i <= Xto)
                k = nihexs.a1 + nihexs.a2 * i + nihexs.a3 * i ^ 2
                k = System.Math.Abs(k)
                kliebiao.Add(k)
                i += CSng(0.1)
            End While
            CalMinK = CSng(ArrayOperation.GetMin(kliebiao.ToArray))
        Catch ex As Exception
            ' Any exception, including one from taking the minimum of an empty list, is reported
            ' as −1 instead of a slope.
            CalMinK = -1
        End Try
    End Function

    ''' <summary>
    ''' Splits the Y span into 20 equal bands. In each band, the X values of the points in that band
    ''' are averaged separately on each side of the line from the min-X point to the max-X point.
    ''' Each side's averages are fitted as (average x, band floor).
    ''' </summary>
    Public Function CalNiHeYRange1(ByRef Xdata() As Double, ByRef Ydata() As Double, ByRef upNiheXS As NiHe, ByRef dnNiheXS As NiHe, ByVal Yfrom As Single, ByVal Yto As Single, Optional ByVal Fpnt As Boolean = False) As Boolean
        Dim YupXdata() As Double = New Double() {}
        Dim YupXlst As New List(Of Double)
        Dim YupYdata() As Double = New Double() {}
        Dim YupYlst As New List(Of Double)
        Dim YdownXdata() As Double = New Double() {}
        Dim YdownXlst As New List(Of Double)
        Dim YdownYdata() As Double = New Double() {}
        Dim YdownYlst As New List(Of Double)
        Dim stepval As Double = 0.1

        Try
            Dim partnum As Integer = 20
            ' Yfrom = 0 and Yto = 10 give bands 0.5 wide, so band 3 covers [1.5, 2.0); a point
            ' with Y exactly Yto falls in no band.
            stepval = (Yto - Yfrom) / partnum

            Dim Yarry(partnum - 1), Xsplityarr(partnum - 1) As Double
            Dim Upxlst As New List(Of Double)
            Dim Upylst As New List(Of Double)
            Dim Dnxlst As New List(Of Double)
            Dim Dnylst As New List(Of Double)
            Dim xMax As Double = GetMax(Xdata)
            Dim xMaxid As Integer = GetIndexOfMax(Xdata)
            Dim xMin As Double = GetMin(Xdata)
            Dim xMinid As Integer = GetIndexOfMin(Xdata)
            Dim yMax As Double = Ydata(xMaxid)
            Dim yMin As Double = Ydata(xMinid)
            For i As Integer = 0 To partnum - 1
                Yarry(i) = i * stepval + Yfrom
                ' X of the line through (yMin, xMin) and (yMax, xMax) at the band's lower Y;
                ' points to the right of it go to the upper branch.
                Xsplityarr(i) = (xMax - xMin) * (Yarry(i) - yMin) / (yMax - yMin) + xMin
            Next

            Dim ylow As Double, yhigh As Double, cnt As Integer, Xpart() As Double, Yupd, ysum As Double
            Dim cntup, cntdn As Integer, avgup, avgdn As Double, xparalst As New List(Of Double)
            For i As Integer = 0 To partnum - 1
                ylow = i * stepval + Yfrom
                yhigh = ylow + stepval
                xparalst.Clear()
                Xpart = New Double() {}
                cnt = 0
                For j As Integer = 0 To Xdata.GetUpperBound(0)
                    ' Bands with no points are skipped, so each branch can have fewer than 20
                    ' points and the two branches can differ in length.
                    If Ydata(j) >= ylow And Ydata(j) < yhigh Then
                        xparalst.Add(Xdata(j))
                        cnt += 1
                    End If
                Next
                If cnt = 0 Then
                    Continue For
                End If
                Xpart = xparalst.ToArray()

                cntup = 0 : cntdn = 0 : avgup = 0.0
                avgdn = 0.0
                If Not Xpart Is Nothing Then

                    For j As Integer = 0 To UBound(Xpart)
                        ' A point exactly on the split line counts toward the lower branch.
                        If Xpart(j) > Xsplityarr(i) Then
                            avgup += Xpart(j)
                            cntup += 1
                        Else
                            avgdn += Xpart(j)
                            cntdn += 1
                        End If
                    Next
                    If cntup <> 0 Then
                        Yupd = avgup / cntup
                        upXlst.Add(Yupd)
                        upYlst.Add(ylow)
                    End If

                    If cntdn <> 0 Then
                        ysum = avgdn / cntdn
                        dnXlst.Add(ysum)
                        dnYlst.Add(ylow)
                    End If
                End If
            Next
            ' Despite their names, the *YData arrays hold averaged X and the *XData arrays hold
            ' band Y, so each fit call below receives X first.
            YupYdata = upXlst.ToArray()
            YupXdata = upYlst.ToArray()
            YdownYdata = dnXlst.ToArray()
            YdownXdata = dnYlst.ToArray()
            ' Fpnt picks DOLine_nihe for both branches; otherwise both use DOnihe.
            If Fpnt Then
                dnNiheXS = DOLine_nihe(YdownYdata, YdownXdata)
                upNiheXS = DOLine_nihe(YupYdata, YupXdata)
            Else
                '生成上拐点等x
                dnNiheXS = DOnihe(YdownYdata, YdownXdata)
                upNiheXS = DOnihe(YupYdata, YupXdata)

            End If
            Return True
        Catch ex As Exception
            ' On any exception the message is shown and the function returns False, leaving
            ' whichever fit was not yet assigned unchanged.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Function

    ''' <summary>
    ''' Splits raw points, without averaging, by their index relative to the min-X and max-X
    ''' samples. Only points with Y strictly inside (Yfrom, Yto) are kept. It has no exception
    ''' handling and returns True whenever it finishes.
    ''' </summary>
    Public Function CalNiHeYRange(ByRef Xdata() As Double, ByRef Ydata() As Double, ByRef upNiheXS As NiHe, ByRef dnNiheXS As NiHe, ByVal Yfrom As Single, ByVal Yto As Single, Optional ByVal Fpnt As Boolean = False) As Boolean
        Dim YupXdata() As Double = New Double() {}
        Dim YupXlst As New List(Of Double)
        Dim YupYdata() As Double = New Double() {}
        Dim YupYlst As New List(Of Double)
        Dim YdownXdata() As Double = New Double() {}
        Dim YdownXlst As New List(Of Double)
        Dim YdownYdata() As Double = New Double() {}
        Dim YdownYlst As New List(Of Double)

        Dim xMax As Double = GetMax(Xdata)
        Dim xMaxid As Integer = GetIndexOfMax(Xdata)
        Dim xMin As Double = GetMin(Xdata)
        Dim xMinid As Integer = GetIndexOfMin(Xdata)
        ' The lower branch is the index run between the two X extremes, both ends included,
        ' whichever of them comes first.
        YdownXlst.Clear() : YdownYlst.Clear()
        '生成下拐点等y
        If (xMaxid < xMinid) Then
            For i = xMaxid To xMinid
                If Ydata(i) < Yto And Ydata(i) > Yfrom Then
                    YdownXlst.Add(Xdata(i))
                    YdownYlst.Add(Ydata(i))
                End If
            Next
        Else
            For i = xMinid To xMaxid
                If Ydata(i) < Yto And Ydata(i) > Yfrom Then
                    YdownXlst.Add(Xdata(i))
                    YdownYlst.Add(Ydata(i))
                End If
            Next
        End If
        YdownXdata = YdownXlst.ToArray()
        YdownYdata = YdownYlst.ToArray()
        If Fpnt Then
            dnNiheXS = DOLine_nihe(YdownXdata, YdownYdata)
        Else
            '生成下拐点等y的NIhe
            dnNiheXS = DOnihe(YdownXdata, YdownYdata)
        End If

        '生成上拐点等y
        Dim b As Boolean
        YupXlst.Clear() : YupYlst.Clear()
        ' The upper branch is every index strictly outside that run, so the extremes themselves
        ' never appear in it; for extremes at 10 and 40, it is indices below 10 and above 40.
        For i = 0 To Xdata.GetUpperBound(0)
            If Ydata(i) < Yto And Ydata(i) > Yfrom Then
                If xMaxid < xMinid Then
                    b = i < xMaxid Or i > xMinid
                Else
                    b = i > xMaxid Or i < xMinid
                End If
                If b Then
                    YupXlst.Add(Xdata(i))
                    YupYlst.Add(Ydata(i))
                End If
            End If
        Next
        YupXdata = YupXlst.ToArray()
        YupYdata = YupYlst.ToArray()
        If Fpnt Then
            upNiheXS = DOLine_nihe(YupXdata, YupYdata)
        Else
            upNiheXS = DOnihe(YupXdata, YupYdata)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Same index-based split as CalNiHeYRange, but points are kept only when X, not Y, lies
    ''' strictly inside (Xfrom, Xto).
    ''' </summary>
    Public Function CalNiHeRange(ByRef Xdata() As Double, ByRef Ydata() As Double, ByRef upNiheXS As NiHe, ByRef dnNiheXS As NiHe, ByVal Xfrom As Single, ByVal Xto As Single, Optional ByVal Fpnt As Boolean = False) As Boolean
        Dim YupXdata() As Double = New Double() {}
        Dim YupXlst As New List(Of Double)
        Dim YupYdata() As Double = New Double() {}
        Dim YupYlst As New List(Of Double)
        Dim YdownXdata() As Double = New Double() {}
        Dim YdownXlst As New List(Of Double)
        Dim YdownYdata() As Double = New Double() {}
        Dim YdownYlst As New List(Of Double)

        Dim xMax As Double = GetMax(Xdata)
        Dim xMaxid As Integer = GetIndexOfMax(Xdata)
        Dim xMin As Double = GetMin(Xdata)
        Dim xMinid As Integer = GetIndexOfMin(Xdata)
        YdownXlst.Clear() : YdownYlst.Clear()
        '生成下拐点等x
        If (xMaxid < xMinid) Then
            For i = xMaxid To xMinid
                If Xdata(i) < Xto And Xdata(i) > Xfrom Then
                    YdownXlst.Add(Xdata(i))
                    YdownYlst.Add(Ydata(i))
                End If
            Next
        Else
            For i = xMinid To xMaxid
                If Xdata(i) < Xto And Xdata(i) > Xfrom Then
                    YdownXlst.Add(Xdata(i))
                    YdownYlst.Add(Ydata(i))
                End If
            Next
        End If
        YdownXdata = YdownXlst.ToArray()
        YdownYdata = YdownYlst.ToArray()
        If Fpnt Then
            dnNiheXS = DOLine_nihe(YdownXdata, YdownYdata)
        Else
            '生成下拐点等x的NIhe
            dnNiheXS = DOnihe(YdownXdata, YdownYdata)
        End If

        '生成上拐点等x
        Dim b As Boolean
        YupXlst.Clear() : YupYlst.Clear()
        For i = 0 To Xdata.GetUpperBound(0)
            If Xdata(i) < Xto And Xdata(i) > Xfrom Then
                If xMaxid < xMinid Then
                    b = i < xMaxid Or i > xMinid
                Else
                    b = i > xMaxid Or i < xMinid
                End If
                If b Then
                    YupXlst.Add(Xdata(i))
                    YupYlst.Add(Ydata(i))
                End If
            End If
        Next
        YupXdata = YupXlst.ToArray()
        YupYdata = YupYlst.ToArray()
        If Fpnt Then
            upNiheXS = DOLine_nihe(YupXdata, YupYdata)
        Else
            '生成上拐点等x的NIhe
            upNiheXS = DOnihe(YupXdata, YupYdata)
        End If
        Return True
    End Function
    ''' <summary>
    ''' Bins the first Pct of the X span into 10 equal bins and splits each bin's Y values at the
    ''' line from (xMin, yMin) to (xMax, yMax). It fits the upper and lower average Y of each bin
    ''' against the bin's lower edge.
    ''' </summary>
    Public Function CalNiHe1(ByRef Xdata() As Double, ByRef Ydata() As Double, ByRef upNiheXS As NiHe, ByRef dnNiheXS As NiHe, ByVal Pct As Single, Optional ByVal Fpnt As Boolean = False) As Boolean
        Dim YupXdata() As Double = New Double() {}
        Dim YupXlst As New List(Of Double)
        Dim YupYdata() As Double = New Double() {}
        Dim YupYlst As New List(Of Double)
        Dim YdownXdata() As Double = New Double() {}
        Dim YdownXlst As New List(Of Double)
        Dim YdownYdata() As Double = New Double() {}
        Dim YdownYlst As New List(Of Double)
        Dim xMax As Double = GetMax(Xdata)
        Dim xMaxid As Integer = GetIndexOfMax(Xdata)
        Dim xMin As Double = GetMin(Xdata)
        Dim xMinid As Integer = GetIndexOfMin(Xdata)
        Dim yMax As Double = Ydata(xMaxid)
        Dim yMin As Double = Ydata(xMinid)
        Dim partnum As Integer = 10
        ' xMin = 0, xMax = 10 and Pct = 0.7 give bins 0.7 wide starting at 0, 0.7, … 6.3, so X
        ' values from 7 upward are never binned.
        Dim stepval As Double = (((xMax - xMin) * Pct) / 10)
        Dim Xarry(partnum - 1), Ystep(partnum - 1) As Double
        For i As Integer = 0 To partnum - 1
            Xarry(i) = i * stepval + xMin * Pct
            ' Y on the line through the two extremes at each bin's lower edge; with yMin = 0 and
            ' yMax = 5, bin 3 (edge 2.1) gives 1.05.
            Ystep(i) = (yMax - yMin) * (Xarry(i) - xMin) / (xMax - xMin) + yMin
        Next

        Try
            ' Recomputed from stepval, so it normally stays 10; it is inside the Try, so a failure
            ' here goes to the message box.
            partnum = CInt(((xMax - xMin) * Pct / stepval))
            Dim splityup, splitydn As Double
            Dim xparalst As New List(Of Double)
            Dim Upxlst, Upylst, Dnxlst, Dnylst As New List(Of Double)
            Dim Yupd, ysum As Double
            Dim cntup, cntdn As Integer, avgup, avgdn As Double

            For i As Integer = 0 To partnum - 1
                splityup = i * stepval + xMin * Pct
                splitydn = splityup + stepval
                xparalst.Clear()
                '生成x分区间
                Dim xpart1() As Double = New Double() {}
                Dim cnt As Integer = 0
                For j As Integer = 0 To Xdata.GetUpperBound(0)
                    ' Each bin is half-open, lower edge included and upper edge excluded; empty
                    ' bins are skipped and add no point to either branch.
                    If Xdata(j) >= splityup And Xdata(j) < splitydn Then
                        xparalst.Add(Ydata(j))
                        cnt += 1
                    End If
                Next
                If cnt = 0 Then
                    Continue For
                End If

                xpart1 = xparalst.ToArray()

                cntup = 0 : cntdn = 0 : avgup = 0.0
                avgdn = 0.0

                For j As Integer = 0 To UBound(xpart1)
                    ' Values equal to the line's Y count toward the lower branch, matching
                    ' CalNiHeYRange1.
                    If xpart1(j) > Ystep(i) Then
                        avgup += xpart1(j)
                        cntup += 1
                    Else
                        avgdn += xpart1(j)
                        cntdn += 1
                    End If
                Next

                If cntup <> 0 Then
                    Yupd = avgup / cntup
                    Upxlst.Add(splityup)
                    Upylst.Add(Yupd)
                End If
                If cntdn <> 0 Then
                    ysum = avgdn / cntdn
                    Dnxlst.Add(splityup)
                    Dnylst.Add(ysum)
                End If

            Next
            ' The *YData arrays receive the bin edges (X) and the *XData arrays the averaged Y, so
            ' the fits below take X first.
            YupYdata = Upxlst.ToArray()
            YupXdata = Upylst.ToArray()
            YdownYdata = Dnxlst.ToArray()
            YdownXdata = Dnylst.ToArray()

            If Fpnt Then
                dnNiheXS = DOLine_nihe(YdownYdata, YdownXdata)
                upNiheXS = DOLine_nihe(YupYdata, YupXdata)
            Else
                '生成上拐点等x
                dnNiheXS = DOnihe(YdownYdata, YdownXdata)
                upNiheXS = DOnihe(YupYdata, YupXdata)
            End If
            Return True
        Catch ex As Exception
            ' Any exception during binning or fitting is shown, and the function then returns
            ' False.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
        End Try

    End Function
#End Region
End Module
