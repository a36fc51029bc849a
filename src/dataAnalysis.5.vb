' Derives test results from recorded channels and writes them, formatted to two decimals, into
' form text boxes whose names are computed from test_index. calculate4 serves Frm4, calculate5
' serves Frm5 and calculate6 serves Frm6. Each routine loads one run through GetData and computes
' its values. When all three LEDs of a group are lit, it averages that group's three runs by
' reading the per-run boxes back. calculate4 relies on the module-level fenxi_dt, wtIndex_flag4
' and wtIndex2_flag4 being set before it runs. calculate5 stores its averages in result before
' calling result.writeresult(5).
Option Compare Text

Imports NationalInstruments.Analysis.Math
Imports NationalInstruments.Analysis.Monitoring

Partial Module dataAnalysis
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''     转向试验 
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'data Analysis 

    Sub calculate4(ByVal test_index As Integer)
        Dim Vxzz As Double
        Dim i1 As Int64, i2 As Double
        Dim i3 As Int64, i4 As Double
        '车身侧倾角
        Dim max_t As Double, min_t As Double
        Dim max_v As Double, min_v As Double
        '第一峰值以前的稳态区
        '稳态数据-转角误差
        '稳态数据-车身侧倾角
        '稳态数据-车身侧倾角的相位滞后  
        Dim data_sim2(0, 0) As Double
        Dim data_sim0(0) As Double
        GetData(test_index, data_sim2)
        '-----------数据处理--
        Dim fenxi_textbox0 As TextBox
        Dim d0 As Double
        ' This is the time of the sample at wtIndex_flag4, e.g. fenxi_dt 0.01 and index 150 give
        ' 1.50. Box names follow test_index + offset + ((test_index - 1) \ 3) * 34, so runs 1-3
        ' fill TextBox3-5 and runs 4-6 fill TextBox40-42. That leaves TextBox6 and TextBox43 for
        ' the group averages.
        d0 = fenxi_dt * wtIndex_flag4
        fenxi_textbox0 = Frm4.TableLayoutPanel2.Controls("TextBox" & (test_index + 2 + ((test_index - 1) \ 3) * 34))
        fenxi_textbox0.Text = d0.ToString("0.00")
        '--a1
        Dim d1 As Double
        ' Row 3 is sampled at 3 s. With fenxi_dt 0.01 the index 3/0.01 - 1 = 299 is the 300th
        ' sample; the Double index is converted to an integer.
        d1 = data_sim2(3, 3.0# / fenxi_dt - 1.0#)
        fenxi_textbox0 = Frm4.TableLayoutPanel2.Controls("TextBox" & (test_index + 8 + ((test_index - 1) \ 3) * 34))
        fenxi_textbox0.Text = Math.Abs(d1).ToString("0.00") '文本框中按2位小数点输出
        '---a2
        Dim d2 As Double, d2a As Double
        data_sim0 = ArrayOperation.CopyRow(data_sim2, 3)
        ' The buffer holds wtIndex2_flag4 - wtIndex_flag4 + 1 elements because the mean covers
        ' wtIndex_flag4 to wtIndex2_flag4 inclusive. Both indices must lie inside row 3, with
        ' wtIndex2_flag4 not below wtIndex_flag4.
        Dim data_sim0c(wtIndex2_flag4 - wtIndex_flag4) As Double
        Array.Copy(data_sim0, wtIndex_flag4, data_sim0c, 0, wtIndex2_flag4 - wtIndex_flag4 + 1)   '04/14/2012
        d2a = Statistics.Mean(data_sim0c)
        ' Each sample becomes x * 1.0 - d2a, so the steady window averages zero and later sign
        ' tests compare against that level. The a5 step adds d2a back to recover the raw values.
        data_sim0 = ArrayOperation.LinearEvaluation1D(data_sim0, 1.0, -d2a)
        '--峰值大小
        Dim a2d As Double, a3d As Double, wt3_t0 As Int64
        Dim box_n As Int16
        '数据拷贝，以.为指标确定第一峰值的位置，再统计
        Dim data_sim0_b() As Double     '原数据中，稳态部分减去均值(以原零点为基准，所以是减去,后的)
        ' Only the samples before wtIndex_flag4 are searched for the overshoot and the zero
        ' crossing.
        ReDim data_sim0_b(wtIndex_flag4 - 1L)
        Array.ConstrainedCopy(data_sim0, 0, data_sim0_b, 0, wtIndex_flag4)
        '获取峰值大小以及所在索引
        If data_sim0_b(0) > 0.0 Then
            a2d = ArrayOperation.GetMin(data_sim0_b)
            i3 = ArrayOperation.GetIndexOfMin(data_sim0_b)
            If a2d > 0.0 Then
                a2d = 0.0       'if a2d的符号和 前面的峰值符号一致，直接赋值为零
            End If
        Else
            a2d = ArrayOperation.GetMax(data_sim0_b)
            i4 = ArrayOperation.GetIndexOfMax(data_sim0_b)
            If ((a2d < 0)) Then
                a2d = 0.0       'if a2d的符号和 前面的峰值符号一致，直接赋值为零
            End If
        End If
        ' Overshoot is expressed as a percentage of the initial offset, e.g. a2d -0.3 with
        ' data_sim0(0) 1.5 gives 20.00. The value -1 is written when the start already equals the
        ' steady level.
        If data_sim0(0) <> 0 Then
            d2 = (Math.Abs(a2d) * 100.0) / Math.Abs(data_sim0(0))
        Else
            d2 = -1.0
        End If
        ' Here the group offset multiplies by 33, so runs 1-3 write TextBox22-24 and runs 4-6
        ' write TextBox58-60.
        fenxi_textbox0 = Frm4.TableLayoutPanel2.Controls("TextBox" & (test_index + 21 + ((test_index - 1) \ 3) * 33))
        fenxi_textbox0.Text = d2.ToString("0.00") '文本框中按2位小数点输出
        '--a3
        Dim d3 As Double, d3a As Double, d32 As Double, d3b As Double, t119 As Double, t120 As Double
        Dim temp_i As Int64
        Dim ii5 As Int64
        d3a = 0.0
        d3b = 0.0
        wt3_t0 = 0
        ' wt3_t0 becomes the first index whose sign differs from the first sample's. If there is
        ' none, it stays 0 and the frequency below is reported as -1.
        For temp_i = 0 To wtIndex_flag4 - 1L
            If data_sim0_b(temp_i) * data_sim0_b(0) < 0 Then   '获取过0点的时间
                wt3_t0 = temp_i
                Exit For
            End If
        Next temp_i
        '在原来大小的基础上,再过零点后，在求一次最大值
        Dim data_sim0_b2 As Double, data_sim0_b2_i1 As Int64, detec1 As PeakDetector, co_peak1() As Int64, son_ARY() As Int64
        Dim data_sim0_b3() As Double, temp3_i As Int32, tempArry1() As Double, tempArry0() As Double, tempArry3() As Double, tempArry4() As Double
        Dim ii1 As Int64, ii2 As Int64
        Dim n1 As Double, n2 As Double, n3 As Double
        ReDim data_sim0_b3(wtIndex_flag4 - wt3_t0 - 1L)
        Array.ConstrainedCopy(data_sim0_b, wt3_t0, data_sim0_b3, 0, wtIndex_flag4 - wt3_t0)
        ' This finds the maximum t119 at temp3_i and the minimum t120 at ii5 of the segment that
        ' starts at the crossing.
        ArrayOperation.MaxMin1D(data_sim0_b3, t119, temp3_i, t120, ii5)
        ii2 = ii5 : ii1 = temp3_i
        ' A frequency is reported only when a crossing exists, the extremes lie on opposite sides
        ' and they differ by more than 2. The max-to-min spacing is taken as half a period, e.g.
        ' indices 10 and 60 at fenxi_dt 0.01 give 0.5 s, and 1/(2*0.5) = 1.00.
        If wt3_t0 <> 0 And (t119 * t120) < 0.0 And Math.Abs(t119 - t120) > 2 Then
            d32 = Math.Abs(ii1 - ii2) * fenxi_dt
            d32 = 1.0 / (2.0 * d32)
        Else
            d32 = -1.0
        End If
        fenxi_textbox0 = Frm4.TableLayoutPanel2.Controls("TextBox" & (test_index + 15 + ((test_index - 1) \ 3) * 33))
        fenxi_textbox0.Text = d32.ToString("0.00")
        '--a4  Ay
        Dim max_a_y As Double
        tempArry0 = New Double() {} : tempArry1 = New Double() {}
        tempArry3 = New Double() {} : tempArry4 = New Double() {}
        ' One detector (threshold 0.5, width 3) runs over the post-crossing segment for peaks,
        ' then again for valleys after Reset. A segment of two samples or fewer leaves max_a_y at
        ' 0.
        detec1 = New NationalInstruments.Analysis.Monitoring.PeakDetector(0.5, 3, PeakPolarity.Peaks)
        If data_sim0_b3.GetLength(0) > 2 Then
            detec1.Detect(data_sim0_b3, True, tempArry0, tempArry1, tempArry3)
            detec1.Reset(0.5, 3, PeakPolarity.Valleys)
            detec1.Detect(data_sim0_b3, True, tempArry4, tempArry1, tempArry3)
            max_a_y = 0.0
            ' max_a_y adds the absolute sums of the first output arrays of both runs, so every
            ' detected peak and valley contributes.
            If tempArry0.GetLength(0) > 0 Then
                max_a_y = Math.Abs(ArrayOperation.Sum1D(tempArry0))
            End If
            If tempArry4.GetLength(0) > 0 Then
                max_a_y += Math.Abs(ArrayOperation.Sum1D(tempArry4))
            End If
        End If
        Dim n4 As Double, alfa_xy As Double
        ' n4 is formed only when both an amplitude and a frequency exist. With n4 0.5: ln 0.5 =
        ' -0.693, (pi/-0.693)^2 = 20.5, sqrt(21.5) = 4.64, so alfa_xy = 0.22. With n4 0, pi/ln(1)
        ' is infinite and alfa_xy ends as 0.
        If max_a_y <> 0.0 And d32 <> -1.0 Then
            n4 = (Math.Abs(a2d) / max_a_y)
            alfa_xy = 1.0 / ((Math.Pow((Math.PI / Math.Log(1.0 - n4)), 2.0) + 1.0) ^ 0.5)
        Else
            n4 = -1.0
            alfa_xy = -1.0
        End If
        fenxi_textbox0 = Frm4.TableLayoutPanel2.Controls("TextBox" & (test_index + 27 + ((test_index - 1) \ 3) * 33))
        fenxi_textbox0.Text = alfa_xy.ToString("0.00")
        ' n4 of run k goes to TextBox(k+99), i.e. TextBox100-105, which the group averages below
        ' read back; -1 there means no value.
        fenxi_textbox0 = Frm4.TableLayoutPanel2.Controls("TextBox" & (test_index + 99))
        fenxi_textbox0.Text = n4.ToString("0.00")
        '----a5
        Dim d5 As Double
        d5 = 0.0
        ' Raw values are restored by adding d2a and normalised to the first raw sample over the
        ' first 3 s, so the first term is always 1. Subtracting 0.5 halves that term before
        ' scaling by fenxi_dt. E.g. ratios 1, 0.8 and 0.6 square to a sum of 2.0, giving (2.0 -
        ' 0.5) * 0.01 = 0.015.
        For temp_i = 0 To 3.0# / fenxi_dt - 1.0#
            d5 += ((data_sim0(temp_i) + d2a) / (data_sim0(0) + d2a)) ^ 2.0#
        Next
        d5 = (d5 - 0.5) * fenxi_dt
        fenxi_textbox0 = Frm4.TableLayoutPanel2.Controls("TextBox" & (test_index + 33 + ((test_index - 1) \ 3) * 33))
        fenxi_textbox0.Text = d5.ToString("0.00")
        '----右侧;a1  
        If Frm4.Led1.Value And Frm4.Led2.Value And Frm4.Led3.Value Then
            Dim fenxi_value1 As Double, fenxi_value2 As Double
            Dim fenxi_textbox1 As TextBox
            Dim fenxi_textbox2 As TextBox
            Dim fenxi_textbox3 As TextBox
            For temp_i = 6 To 37 Step 6
                If temp_i > 12 And temp_i < 25 Then
                    temp_i += 1
                End If
                fenxi_textbox0 = Frm4.TableLayoutPanel2.Controls("TextBox" & temp_i)
                fenxi_textbox1 = Frm4.TableLayoutPanel2.Controls("TextBox" & (temp_i - 1))
                fenxi_textbox2 = Frm4.TableLayoutPanel2.Controls("TextBox" & (temp_i - 2))
                fenxi_textbox3 = Frm4.TableLayoutPanel2.Controls("TextBox" & (temp_i - 3))
                fenxi_textbox0.Text = ((Val(fenxi_textbox3.Text) + Val(fenxi_textbox2.Text) + Val(fenxi_textbox1.Text)) / 3.0).ToString("0.00")
            Next
            ' result.gdi picks which pair of result fields receives the averaged 3 s value in
            ' TextBox12 and the averaged a5 value in TextBox37.
            If (result.gdi) Then   '右侧的左转向试验  
                result.HDr0 = Val(Frm4.TextBox12.Text)
                result.HEr0 = Val(Frm4.TextBox37.Text)
            Else '右侧的右转向试验
                result.LDr0 = Val(Frm4.TextBox12.Text)
                result.LEr0 = Val(Frm4.TextBox37.Text)
            End If
            ' The n4 boxes of runs 1-3 are averaged, skipping any -1, e.g. 0.30, -1.00 and 0.50
            ' give 0.40. If all three are -1, the average box shows -1.
            fenxi_value2 = 0.0
            fenxi_value1 = Val(Frm4.TextBox100.Text)
            temp_i = 0
            If fenxi_value1 <> -1 Then
                fenxi_value2 += fenxi_value1
                temp_i += 1
            End If
            fenxi_value1 = Val(Frm4.TextBox101.Text)
            If fenxi_value1 <> -1 Then
                fenxi_value2 += fenxi_value1
                temp_i += 1
            End If
            fenxi_value1 = Val(Frm4.TextBox102.Text)
            If fenxi_value1 <> -1 Then
                fenxi_value2 += fenxi_value1
                temp_i += 1
            End If
            If temp_i > 0 Then
                fenxi_value2 = fenxi_value2 / temp_i
                Frm4.TextBoxAvgD1.Text = fenxi_value2.ToString("0.00") '文本框中按2位小数点输出
            Else
                fenxi_value2 = -1.0
                Frm4.TextBoxAvgD1.Text = "-1"
            End If
        End If
        '----右侧;a1  
        If Frm4.Led4.Value And Frm4.Led5.Value And Frm4.Led6.Value Then
            Dim fenxi_value1 As Double, fenxi_value2 As Double
            Dim fenxi_textbox1 As TextBox
            Dim fenxi_textbox2 As TextBox
            Dim fenxi_textbox3 As TextBox
            For temp_i = 43 To 73 Step 6
                fenxi_textbox0 = Frm4.TableLayoutPanel2.Controls("TextBox" & temp_i)
                fenxi_textbox1 = Frm4.TableLayoutPanel2.Controls("TextBox" & (temp_i - 1))
                fenxi_textbox2 = Frm4.TableLayoutPanel2.Controls("TextBox" & (temp_i - 2))
                fenxi_textbox3 = Frm4.TableLayoutPanel2.Controls("TextBox" & (temp_i - 3))
                fenxi_textbox0.Text = ((Val(fenxi_textbox3.Text) + Val(fenxi_textbox2.Text) + Val(fenxi_textbox1.Text)) / 3.0).ToString("0.00")
            Next
            ' The group's averaged TextBox49 and TextBox73 go into the second set of result
            ' fields, again chosen by result.gdi.
            If (result.gdi) Then   '右侧的左转向试验  
                result.HDr1 = Val(Frm4.TextBox49.Text)
                result.HEr1 = Val(Frm4.TextBox73.Text)
            Else '右侧的右转向试验
                result.LDr1 = Val(Frm4.TextBox49.Text)
                result.LEr1 = Val(Frm4.TextBox73.Text)
            End If
            ' TextBox103-105 hold n4 of runs 4-6 and are averaged the same way, skipping -1.
            fenxi_value2 = 0.0
            fenxi_value1 = Val(Frm4.TextBox103.Text)
            temp_i = 0
            If fenxi_value1 <> -1 Then
                fenxi_value2 += fenxi_value1
                temp_i += 1
            End If
            fenxi_value1 = Val(Frm4.TextBox104.Text)
            If fenxi_value1 <> -1 Then
                fenxi_value2 += fenxi_value1
                temp_i += 1
            End If
            fenxi_value1 = Val(Frm4.TextBox105.Text)
            If fenxi_value1 <> -1 Then
                fenxi_value2 += fenxi_value1
                temp_i += 1
            End If
            If temp_i > 0 Then
                fenxi_value2 = fenxi_value2 / temp_i
                Frm4.TextBoxAvgD2.Text = fenxi_value2.ToString("0.00") '文本框中按2位小数点输出
            Else
                fenxi_value2 = -1.0
                Frm4.TextBoxAvgD2.Text = "-1"
            End If
        End If
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''      回正试验
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Sub calculate5(ByVal test_index As Integer)
        Dim HCAs As Double, LCAs As Double
        Dim CAs As Double, Vxzz0 As Double
        Dim CAm As Double
        Dim temp1 As Double
        Dim temps As Double
        ' The form value is read as a percentage, e.g. 50 becomes a gain of 0.5, which divides
        ' several results below.
        Dim gain As Double = Frm5.NumericEdit1.Value / 100
        Dim dt As Double, sum As Double = 0, sum1 As Double = 0, temp As Double = 0
        Dim max_t As Double
        Dim data_sim2 As Double(,) = New Double(,) {}
        Dim temp_i As Integer
        Dim ay As Double()

        GetData(test_index, data_sim2)
        '-----------数据处理-------------------------------------------------------------------------------
        For temp_i = 0 To data_sim2.GetLength(1) - 1
            If (data_sim2(0, temp_i) > My.Settings.TorqHi) Then
                data_sim2(0, temp_i) = My.Settings.TorqHi
            End If
            If (data_sim2(0, temp_i) < My.Settings.TorqLo) Then
                data_sim2(0, temp_i) = My.Settings.TorqLo
            End If
        Next
        Dim temp_array As Double() = ArrayOperation.CopyRow(data_sim2, 0)
        '-----max Mz
        Dim max_v, min_v As Double
        ' max_v becomes the larger magnitude of the row-0 extremes, e.g. max 2.1 and min -3.4 give
        ' 3.40. Each run owns the eight slots (test_index - 1) * 8 + 1 through + 8.
        ArrayOperation.MaxMin1D(temp_array, max_v, min_v)
        max_v = IIf(Math.Abs(max_v) > Math.Abs(min_v), Math.Abs(max_v), Math.Abs(min_v))
        fenxi_textbox(((test_index - 1) * 8 + 1)).Text = max_v.ToString("0.00") '文本框中按2位小数点输出
        '-----第二峰值m
        fenxi_textbox(((test_index - 1) * 8 + 2)).Text = ((max_v * 2 / gain).ToString("0.00"))
        '-----上升面积
        dt = 0
        ' The loop sums |delta row1 * row0| over consecutive samples, a rectangle integral of row
        ' 0 against row 1 in which both directions add. Dividing by 57.3, about 180/pi, converts
        ' degrees to radians.
        For temp_i = 1 To data_sim2.GetUpperBound(1)
            dt = (data_sim2(1, temp_i)) - data_sim2(1, temp_i - 1)
            sum += Math.Abs(dt * data_sim2(0, temp_i))
        Next
        ''----a1
        Dim temp_value As Double
        temp_value = sum / 57.3
        fenxi_textbox(((test_index - 1) * 8 + 5)).Text = temp_value.ToString("0.00") '文本框中按2位小数点输出
        '------车身侧倾角
        temp_array = ArrayOperation.CopyRow(data_sim2, 1)
        ArrayOperation.MaxMin1D(temp_array, max_v, min_v)
        '------车身侧倾角的第一峰值
        fenxi_textbox(((test_index - 1) * 8 + 3)).Text = max_v.ToString("0.00") '文本框中按2位小数点输出
        '------车身侧倾角的第二峰值
        fenxi_textbox(((test_index - 1) * 8 + 4)).Text = (Math.Abs(min_v)).ToString("0.00") '文本框中按2位小数点输出
        '-----回正度
        Vxzz0 = (temp_value / ((Math.Abs(max_v) + Math.Abs(min_v)) * 2 * 3.14159 / 180))
        ' Vxzz0 is the area divided by the row-1 peak-to-peak span in radians, e.g. area 1.0 with
        ' peaks 5 and -5 gives 1.0 / (10 * 2 * 3.14159 / 180) = 2.86.
        fenxi_textbox(((test_index - 1) * 8 + 6)).Text = Vxzz0.ToString("0.00") '文本框中按2位小数点输出
        '-----回正系数
        temps = ((Vxzz0 / gain) * 2)
        ' Vxzz0 is doubled and divided by gain, e.g. 2.86 with gain 0.5 gives 11.44.
        fenxi_textbox(((test_index - 1) * 8 + 7)).Text = temps.ToString("0.00") '文本框中按2位小数点输出
        '-----侧向加速度m
        ay = ArrayOperation.CopyRow(data_sim2, 2)
        ' This is the mean of row 2 over all samples.
        temp1 = ArrayOperation.Sum1D(ay) / ay.GetLength(0)
        fenxi_textbox(((test_index - 1) * 8 + 8)).Text = temp1.ToString("0.00")
        '----右侧;a1  
        If Frm5.Led4.Value And Frm5.Led5.Value And Frm5.Led6.Value Then
            HCAs = (Val(Frm5.TextBox14.Text) + Val(Frm5.TextBox22.Text) + Val(Frm5.TextBox30.Text)) / 3.0
            Frm5.TextBox1.Text = HCAs.ToString("0.00")
            ' The per-run formula 2 * value / gain is applied here to the averaged maximum.
            temps = 2 * HCAs / gain
            Frm5.TextBox5.Text = temps.ToString("0.00")
            result.fs = Val(temps.ToString("0.00"))
            temps = (Val(Frm5.TextBox18.Text) + Val(Frm5.TextBox26.Text) + Val(Frm5.TextBox34.Text)) / 3.0
            Frm5.TextBox6.Text = temps.ToString("0.00")
            CAm = (Val(Frm5.TextBox20.Text) + Val(Frm5.TextBox28.Text) + Val(Frm5.TextBox36.Text)) / 3.0
            Frm5.TextBox8.Text = CAm.ToString("0.00")
            CAs = (Val(Frm5.TextBox19.Text) + Val(Frm5.TextBox27.Text) + Val(Frm5.TextBox35.Text)) / 3.0
            Frm5.TextBox7.Text = CAs.ToString("0.00")
            result.fm = Val(CAm.ToString("0.00"))
            ' Six boxes, two per run, are averaged together into TextBox38.
            sum1 = (Val(Frm5.TextBox16.Text) + Val(Frm5.TextBox17.Text))
            sum1 += (Val(Frm5.TextBox24.Text) + Val(Frm5.TextBox25.Text))
            sum1 += (Val(Frm5.TextBox32.Text) + Val(Frm5.TextBox33.Text))
            sum1 /= 6
            Frm5.TextBox38.Text = sum1.ToString("0.00")
            result.writeresult(5)
        End If
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''      高速转向,角阶跃输入
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Sub calculate6(ByVal test_index As Integer)
        Dim data_sim1(-1, -1) As Double
        GetData(test_index, data_sim1)
        Dim fenxi_textbox1 As TextBox
        Dim fenxi_value2 As Double
        Dim fenxi_value20 As Double
        Dim data_time() As Double
        Dim data_wper() As Double       '稳态横摆角速度
        Dim data_car_angle() As Double  '方向盘转角
        Dim temp_v As Double
        Dim temp_index As Integer
        '
        Dim temp_i As Integer
        Dim t_as, t_am As Double
        '
        data_time = ArrayOperation.CopyRow(data_sim1, 0)
        data_wper = ArrayOperation.CopyRow(data_sim1, 1)
        data_car_angle = ArrayOperation.CopyRow(data_sim1, 2)
        Dim data_ay() As Double
        data_ay = ArrayOperation.CopyRow(data_sim1, 3)
        ' The sign of the last row-3 sample picks which extreme to check: positive takes the max,
        ' otherwise the min, e.g. a last value of 2.5 with max 3.1 gives 3.1. A magnitude below
        ' 1.0 stops the routine with a message and writes no boxes.
        If data_ay(data_ay.GetUpperBound(0)) > 0.0 Then     '方向盘回转
            temp_v = ArrayOperation.GetMax(data_ay)
        Else
            temp_v = ArrayOperation.GetMin(data_ay)
        End If
        temp_v = Math.Abs(temp_v)
        If (temp_v < 1.0) Then
            MsgBox("处理错误！" & vbCrLf & "试验中，侧向加速度没有超过1,请确定单位是否正确！")
            Exit Sub
        End If
        '------------------------------------------------------------------------------
        '--a1 二阶系统二参数识别后，得到的2个参数
        Dim a1, b1 As Double
        ' GetAnU returns its two results through a1 and b1, and GetK returns the third.
        GetAnU(data_wper, data_time, data_ay, a1, b1)
        '---a2
        Dim a2 As Double
        a2 = GetK(data_car_angle, data_wper, data_time, data_ay)
        ' test_index is ByVal, so adding one for runs 4-6 only shifts their box names. Run 1
        ' writes TextBox14/22/30 and run 4 writes TextBox18/26/34, which leaves TextBox17, 25 and
        ' 33 free for the first group's averages.
        If test_index > 3 Then
            test_index += 1
        End If
        temp_index = test_index + 13
        fenxi_textbox1 = Frm6.TableLayoutPanel2.Controls("TextBox" & temp_index)
        fenxi_textbox1.Text = (a1).ToString("0.00") '文本框中按2位小数点输出
        temp_index = test_index + 21
        fenxi_textbox1 = Frm6.TableLayoutPanel2.Controls("TextBox" & temp_index)
        fenxi_textbox1.Text = (b1).ToString("0.00") '文本框中按2位小数点输出
        temp_index = test_index + 29
        fenxi_textbox1 = Frm6.TableLayoutPanel2.Controls("TextBox" & temp_index)
        fenxi_textbox1.Text = (a2).ToString("0.00") '文本框中按2位小数点输出
        '-----右侧;a1  
        If Frm6.Led1.Value And Frm6.Led2.Value And Frm6.Led3.Value Then
            t_as = (Val(Frm6.TextBox14.Text) + Val(Frm6.TextBox15.Text) + Val(Frm6.TextBox16.Text)) / 3.0
            Frm6.TextBox17.Text = t_as.ToString("0.00")
            t_as = (Val(Frm6.TextBox22.Text) + Val(Frm6.TextBox23.Text) + Val(Frm6.TextBox24.Text)) / 3.0
            Frm6.TextBox25.Text = t_as.ToString("0.00")
            t_as = (Val(Frm6.TextBox30.Text) + Val(Frm6.TextBox31.Text) + Val(Frm6.TextBox32.Text)) / 3.0
            Frm6.TextBox33.Text = t_as.ToString("0.00")
        End If
        '-----右侧;a1  
        If Frm6.Led4.Value And Frm6.Led5.Value And Frm6.Led6.Value Then
            t_as = (Val(Frm6.TextBox18.Text) + Val(Frm6.TextBox19.Text) + Val(Frm6.TextBox20.Text)) / 3.0
            Frm6.TextBox21.Text = t_as.ToString("0.00")
            t_as = (Val(Frm6.TextBox26.Text) + Val(Frm6.TextBox27.Text) + Val(Frm6.TextBox28.Text)) / 3.0
            Frm6.TextBox29.Text = t_as.ToString("0.00")
            t_as = (Val(Frm6.TextBox34.Text) + Val(Frm6.TextBox35.Text) + Val(Frm6.TextBox36.Text)) / 3.0
            Frm6.TextBox37.Text = t_as.ToString("0.00")
        End If

    End Sub

End Module
