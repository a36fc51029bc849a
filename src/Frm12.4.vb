' Fills a four-area chart with frequency-domain results read from the shared dataAnalysis object,
' and lets labels show or hide waveform plots. Menu handlers pass a run index, and for ShowFPn a
' quantity index, to ShowFPn or Showpower. Both methods first require the matching indicator LEDs
' (Led1–Led3) to be on, then pick one set of arrays, bind them against a 49-point axis from 0.2 to
' 5.0 Hz, and switch TabControl1 to its second page. The label handlers act only on
' WaveformGraph1. Option Compare Text makes string comparisons in this file case-insensitive.
Option Compare Text

Partial Public Class Frm12
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Plots the four power spectral density arrays for one run: n = 1, 2 or 3 picks the arrays
    ''' with that suffix, and n = 0 picks the unsuffixed arrays.
    ''' </summary>
    Public Sub Showpower(ByVal n As Integer) '  显示功率谱密度
        ' A run's arrays are drawn only after its LED is on; n = 0 needs all three LEDs on. VB's
        ' And/Or evaluate every operand, which does no harm here. Any n outside 0–3 passes this
        ' check but matches no Case below, so the arrays stay unassigned.
        If (Led1.Value = False And n = 1) Or (Led2.Value = False And n = 2) Or (Led3.Value = False And n = 3) Or (n = 0 And (Led1.Value = False Or Led2.Value = False Or Led3.Value = False)) Then
            MsgBox("请先识别数据")
            Exit Sub
        End If
        ' The local names do not follow the content: phhj gets the yaw-rate PSD, maghj lateral
        ' acceleration, colhj roll angle and delayhj steering-wheel torque, matching the series
        ' names set below.
        Dim phhj() As Double
        Dim colhj() As Double
        Dim maghj() As Double

        Dim delayhj() As Double

        Select Case n
            Case 0
                ' Clone returns a separate Double array typed as Object, which is converted
                ' implicitly to Double(). Later changes to dataAnalysis's arrays therefore do not
                ' reach these locals.
                phhj = dataAnalysis.Powerhbjsd.Clone
                maghj = dataAnalysis.Powercxjsd.Clone
                colhj = dataAnalysis.Powercqj.Clone
                delayhj = dataAnalysis.Powerfxplj.Clone
            Case 1
                phhj = dataAnalysis.Powerhbjsd1.Clone
                maghj = dataAnalysis.Powercxjsd1.Clone
                colhj = dataAnalysis.Powercqj1.Clone
                delayhj = dataAnalysis.Powerfxplj1.Clone
            Case 2
                phhj = dataAnalysis.Powerhbjsd2.Clone
                maghj = dataAnalysis.Powercxjsd2.Clone
                colhj = dataAnalysis.Powercqj2.Clone
                delayhj = dataAnalysis.Powerfxplj2.Clone
            Case 3
                phhj = dataAnalysis.Powerhbjsd3.Clone
                maghj = dataAnalysis.Powercxjsd3.Clone
                colhj = dataAnalysis.Powercqj3.Clone
                delayhj = dataAnalysis.Powerfxplj3.Clone
        End Select

        ' New Double(48) has 49 elements, indices 0 to 48, and each Y array bound below is paired
        ' point by point with these frequencies.
        Dim FreqHz() As Double = New Double(48) {}

        For i As Integer = 0 To 48 Step 1
            ' The steps are 0.1 Hz, so i = 0 gives 0.2 Hz and i = 48 gives 0.2 + 4.8 = 5.0 Hz.
            ' Binary floating point can make some values slightly off, such as
            ' 0.30000000000000004.
            FreqHz(i) = 0.2 + i * 0.1
        Next
        ' Chart1 has a single title, shared by all four chart areas.
        Chart1.Titles(0).Text = "功率谱密度"

        ' Clearing first ensures that only this run's points remain in the series before the new
        ' X/Y pairs are bound.
        Chart1.Series(0).Points.Clear()
        Chart1.Series(0).Points.DataBindXY(FreqHz, phhj)  '绑定Y 数据
        ' Series are renamed on every call; the four names set here differ from each other and
        ' from the names ShowFPn uses.
        Chart1.Series(0).Name = "横摆角速度"

        Chart1.ChartAreas(0).AxisY.Title = ""
        Chart1.ChartAreas(0).AxisX.Title = "Hz"
        ' With the X range fixed at 0–5, the data from 0.2 to 5.0 Hz spans nearly the whole axis
        ' in every area, so areas stay aligned across runs.
        Chart1.ChartAreas(0).AxisX.Minimum = 0
        Chart1.ChartAreas(0).AxisX.Maximum = 5

        Chart1.Series(1).Points.Clear()
        Chart1.Series(1).Points.DataBindXY(FreqHz, maghj)  '绑定Y 数据
        Chart1.Series(1).Name = "侧向加速度"

        Chart1.ChartAreas(1).AxisY.Title = ""
        Chart1.ChartAreas(1).AxisX.Title = "Hz"
        Chart1.ChartAreas(1).AxisX.Minimum = 0
        Chart1.ChartAreas(1).AxisX.Maximum = 5


        Chart1.Series(2).Points.Clear()
        Chart1.Series(2).Points.DataBindXY(FreqHz, colhj)  '绑定Y 数据
        Chart1.Series(2).Name = "侧倾角"

        Chart1.ChartAreas(2).AxisY.Title = ""
        Chart1.ChartAreas(2).AxisX.Title = "Hz"
        Chart1.ChartAreas(2).AxisX.Minimum = 0
        Chart1.ChartAreas(2).AxisX.Maximum = 5


        Chart1.Series(3).Points.Clear()
        Chart1.Series(3).Points.DataBindXY(FreqHz, delayhj)  '绑定Y 数据
        Chart1.Series(3).Name = "方向盘力矩"

        Chart1.ChartAreas(3).AxisY.Title = ""
        Chart1.ChartAreas(3).AxisX.Title = "Hz"
        Chart1.ChartAreas(3).AxisX.Minimum = 0
        Chart1.ChartAreas(3).AxisX.Maximum = 5

        ' Switching pages only after all four series are filled means the page opens with complete
        ' data.
        TabControl1.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' Plots frequency response for one run (n as in Showpower) and one quantity: paraindex 4 is
    ''' yaw rate, 3 lateral acceleration, 5 roll angle and 2 steering-wheel torque. Magnitude,
    ''' phase, correlation coefficient and delay go into chart areas 0 to 3 in that order.
    ''' </summary>
    Public Sub ShowFPn(ByVal n As Integer, ByVal paraindex As Integer)
        Dim Led As NationalInstruments.UI.WindowsForms.Led = GroupBox1.Controls.Item("Led" & n)

        ' This is the same LED check as in Showpower, so an unidentified run shows the prompt and
        ' leaves the chart unchanged.
        If (Led1.Value = False And n = 1) Or (Led2.Value = False And n = 2) Or (Led3.Value = False And n = 3) Or (n = 0 And (Led1.Value = False Or Led2.Value = False Or Led3.Value = False)) Then
            MsgBox("请先识别数据")
            Exit Sub
        End If

        Dim phi() As Double
        Dim coheff() As Double
        Dim magaaa() As Double

        Dim powerhj() As Double
        Dim delayhj() As Double

        Select Case n
            Case 0
                ' Each inner Case sets the chart title and takes five arrays for that quantity. A
                ' paraindex other than 2–5 matches nothing, leaving both the title and the arrays
                ' unset.
                Select Case paraindex
                    Case 4
                        Chart1.Titles(0).Text = "横摆角速度频率响应特性"
                        ' phi is assigned without Clone, so it refers to the same array object
                        ' held by dataAnalysis; the other arrays are copies.
                        phi = dataAnalysis.Phhbjsd
                        magaaa = dataAnalysis.Maghbjsd.Clone
                        coheff = dataAnalysis.Colhbjsd.Clone
                        powerhj = dataAnalysis.Powerhbjsd.Clone
                        delayhj = dataAnalysis.Delayhbjsd.Clone
                    Case 3
                        Chart1.Titles(0).Text = "侧向加速度频率响应特性"
                        phi = dataAnalysis.Phcxjsd
                        magaaa = dataAnalysis.Magcxjsd.Clone
                        coheff = dataAnalysis.Colcxjsd.Clone
                        powerhj = dataAnalysis.Powercxjsd.Clone
                        delayhj = dataAnalysis.Delaycxjsd.Clone
                    Case 5
                        Chart1.Titles(0).Text = "车身侧倾角频率响应特性"
                        phi = dataAnalysis.Phcqj
                        magaaa = dataAnalysis.Magcqj.Clone
                        coheff = dataAnalysis.Colcqj.Clone
                        powerhj = dataAnalysis.Powercqj.Clone
                        delayhj = dataAnalysis.Delaycqj.Clone
                    Case 2
                        Chart1.Titles(0).Text = "方向盘力矩频率响应特性"
                        phi = dataAnalysis.Phfxplj
                        magaaa = dataAnalysis.Magfxplj.Clone
                        coheff = dataAnalysis.Colfxplj.Clone
                        powerhj = dataAnalysis.Powerfxplj.Clone
                        delayhj = dataAnalysis.Delayfxplj.Clone
                End Select
            Case 1
                Select Case paraindex
                    Case 4
                        Chart1.Titles(0).Text = "横摆角速度频率响应特性"
                        phi = dataAnalysis.Phhbjsd1
                        magaaa = dataAnalysis.Maghbjsd1.Clone
                        coheff = dataAnalysis.Colhbjsd1.Clone
                        powerhj = dataAnalysis.Powerhbjsd1.Clone
                        delayhj = dataAnalysis.Delayhbjsd1.Clone
                    Case 3
                        Chart1.Titles(0).Text = "侧向加速度频率响应特性"
                        phi = dataAnalysis.Phcxjsd1
                        magaaa = dataAnalysis.Magcxjsd1.Clone
                        coheff = dataAnalysis.Colcxjsd1.Clone
                        powerhj = dataAnalysis.Powercxjsd1.Clone
                        delayhj = dataAnalysis.Delaycxjsd1.Clone
                    Case 5
                        Chart1.Titles(0).Text = "车身侧倾角频率响应特性"
                        phi = dataAnalysis.Phcqj1
                        magaaa = dataAnalysis.Magcqj1.Clone
                        coheff = dataAnalysis.Colcqj1.Clone
                        powerhj = dataAnalysis.Powercqj1.Clone
                        delayhj = dataAnalysis.Delaycqj1.Clone
                    Case 2
                        Chart1.Titles(0).Text = "方向盘力矩频率响应特性"
                        phi = dataAnalysis.Phfxplj1
                        magaaa = dataAnalysis.Magfxplj1.Clone
                        coheff = dataAnalysis.Colfxplj1.Clone
                        powerhj = dataAnalysis.Powerfxplj1.Clone
                        delayhj = dataAnalysis.Delayfxplj1.Clone
                End Select
            Case 2
                Select Case paraindex
                    Case 4
                        Chart1.Titles(0).Text = "横摆角速度频率响应特性"
                        phi = dataAnalysis.Phhbjsd2
                        magaaa = dataAnalysis.Maghbjsd2.Clone
                        coheff = dataAnalysis.Colhbjsd2.Clone
                        powerhj = dataAnalysis.Powerhbjsd2.Clone
                        delayhj = dataAnalysis.Delayhbjsd2.Clone
                    Case 3
                        Chart1.Titles(0).Text = "侧向加速度频率响应特性"
                        phi = dataAnalysis.Phcxjsd2
                        magaaa = dataAnalysis.Magcxjsd2.Clone
                        coheff = dataAnalysis.Colcxjsd2.Clone
                        powerhj = dataAnalysis.Powercxjsd2.Clone
                        delayhj = dataAnalysis.Delaycxjsd2.Clone
                    Case 5
                        Chart1.Titles(0).Text = "车身侧倾角频率响应特性"
                        phi = dataAnalysis.Phcqj2
                        magaaa = dataAnalysis.Magcqj2.Clone
                        coheff = dataAnalysis.Colcqj2.Clone
                        powerhj = dataAnalysis.Powercqj2.Clone
                        delayhj = dataAnalysis.Delaycqj2.Clone
                    Case 2
                        Chart1.Titles(0).Text = "方向盘力矩频率响应特性"
                        phi = dataAnalysis.Phfxplj2
                        magaaa = dataAnalysis.Magfxplj2.Clone
                        coheff = dataAnalysis.Colfxplj2.Clone
                        powerhj = dataAnalysis.Powerfxplj2.Clone
                        delayhj = dataAnalysis.Delayfxplj2.Clone
                End Select
            Case 3
                Select Case paraindex
                    Case 4
                        Chart1.Titles(0).Text = "横摆角速度频率响应特性"
                        phi = dataAnalysis.Phhbjsd3
                        magaaa = dataAnalysis.Maghbjsd3.Clone
                        coheff = dataAnalysis.Colhbjsd3.Clone
                        powerhj = dataAnalysis.Powerhbjsd3.Clone
                        delayhj = dataAnalysis.Delayhbjsd3.Clone
                    Case 3
                        Chart1.Titles(0).Text = "侧向加速度频率响应特性"
                        phi = dataAnalysis.Phcxjsd3
                        magaaa = dataAnalysis.Magcxjsd3.Clone
                        coheff = dataAnalysis.Colcxjsd3.Clone
                        powerhj = dataAnalysis.Powercxjsd3.Clone
                        delayhj = dataAnalysis.Delaycxjsd3.Clone
                    Case 5
                        Chart1.Titles(0).Text = "车身侧倾角频率响应特性"
                        phi = dataAnalysis.Phcqj3
                        magaaa = dataAnalysis.Magcqj3.Clone
                        coheff = dataAnalysis.Colcqj3.Clone
                        powerhj = dataAnalysis.Powercqj3.Clone
                        delayhj = dataAnalysis.Delaycqj3.Clone
                    Case 2
                        Chart1.Titles(0).Text = "方向盘力矩频率响应特性"
                        phi = dataAnalysis.Phfxplj3
                        magaaa = dataAnalysis.Magfxplj3.Clone
                        coheff = dataAnalysis.Colfxplj3.Clone
                        powerhj = dataAnalysis.Powerfxplj3.Clone
                        delayhj = dataAnalysis.Delayfxplj3.Clone
                End Select
        End Select

        Dim ln As Integer = magaaa.Length
        ' The frequency axis is built the same way as in Showpower: 49 values from 0.2 to 5.0 Hz
        ' in 0.1 Hz steps.
        Dim FreqHz() As Double = New Double(48) {}

        For i As Integer = 0 To 48 Step 1
            FreqHz(i) = 0.2 + i * 0.1
        Next


        Chart1.Series(0).Points.Clear()
        ' Area 0 shows magnitude against frequency; the Y array must have at least as many entries
        ' as FreqHz for every frequency to get a point.
        Chart1.Series(0).Points.DataBindXY(FreqHz, magaaa)  '绑定Y 数据
        Chart1.Series(0).Name = "幅值"

        Chart1.ChartAreas(0).AxisY.Title = ""
        Chart1.ChartAreas(0).AxisX.Title = "Hz"
        Chart1.ChartAreas(0).AxisX.Minimum = 0
        Chart1.ChartAreas(0).AxisX.Maximum = 5


        Chart1.Series(1).Points.Clear()
        ' Phase goes to area 1 and uses the phi array, which is shared with dataAnalysis rather
        ' than copied.
        Chart1.Series(1).Points.DataBindXY(FreqHz, phi)  '绑定Y 数据
        Chart1.Series(1).Name = "相位角"

        Chart1.ChartAreas(1).AxisY.Title = ""
        Chart1.ChartAreas(1).AxisX.Title = "Hz"
        Chart1.ChartAreas(1).AxisX.Minimum = 0
        Chart1.ChartAreas(1).AxisX.Maximum = 5


        Chart1.Series(2).Points.Clear()
        ' The correlation coefficient for each frequency goes into area 2.
        Chart1.Series(2).Points.DataBindXY(FreqHz, coheff)  '绑定Y 数据
        Chart1.Series(2).Name = "相关系数"

        Chart1.ChartAreas(2).AxisY.Title = ""
        Chart1.ChartAreas(2).AxisX.Title = "Hz"
        Chart1.ChartAreas(2).AxisX.Minimum = 0
        Chart1.ChartAreas(2).AxisX.Maximum = 5


        Chart1.Series(3).Points.Clear()
        ' Delay time per frequency fills area 3, the last of the four areas.
        Chart1.Series(3).Points.DataBindXY(FreqHz, delayhj)  '绑定Y 数据
        Chart1.Series(3).Name = "延迟时间"

        Chart1.ChartAreas(3).AxisY.Title = ""
        Chart1.ChartAreas(3).AxisX.Title = "Hz"
        Chart1.ChartAreas(3).AxisX.Minimum = 0
        Chart1.ChartAreas(3).AxisX.Maximum = 5

        ' Ends, like Showpower, by bringing the second tab page forward.
        TabControl1.SelectedIndex = 1
    End Sub

    Private Sub Label1_Click(sender As System.Object, e As System.EventArgs) Handles Label1.Click
        ' Label1 toggles plot 0 of WaveformGraph1. Clicking twice restores the original state.
        WaveformGraph1.Plots(0).Visible = Not (WaveformGraph1.Plots(0).Visible)
        ' IIf evaluates both colours and returns Object, which is converted to a Color. Black
        ' marks a visible plot and gray a hidden one.
        Label1.ForeColor = IIf(WaveformGraph1.Plots(0).Visible, Color.Black, Color.Gray)
        ' Passing through Fixed and then back to AutoScaleExact makes the mode really change, so
        ' the Y range is recomputed for the plots now visible. Without the Fixed step, the mode
        ' might already be AutoScaleExact and the assignment would change nothing.
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.Fixed
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleExact
    End Sub

    Private Sub Label5_Click(sender As System.Object, e As System.EventArgs) Handles Label5.Click
        ' Label5 controls plot 1, with the same colour rule and rescale as the handler above.
        WaveformGraph1.Plots(1).Visible = Not (WaveformGraph1.Plots(1).Visible)
        Label5.ForeColor = IIf(WaveformGraph1.Plots(1).Visible, Color.Black, Color.Gray)
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.Fixed
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleExact
    End Sub

    Private Sub Label4_Click(sender As System.Object, e As System.EventArgs) Handles Label4.Click
        ' Label4 controls plot 2. The label numbers do not follow plot order, so each pairing must
        ' be read from its handler.
        WaveformGraph1.Plots(2).Visible = Not (WaveformGraph1.Plots(2).Visible)
        Label4.ForeColor = IIf(WaveformGraph1.Plots(2).Visible, Color.Black, Color.Gray)
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.Fixed
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleExact
    End Sub

    Private Sub Label70_Click(sender As System.Object, e As System.EventArgs) Handles Label70.Click
        ' Label70 controls plot 3 and shares the single Y axis with the other plots, which is why
        ' that axis is rescaled after each toggle.
        WaveformGraph1.Plots(3).Visible = Not (WaveformGraph1.Plots(3).Visible)
        Label70.ForeColor = IIf(WaveformGraph1.Plots(3).Visible, Color.Black, Color.Gray)
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.Fixed
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleExact
    End Sub

    Private Sub Label13_Click(sender As System.Object, e As System.EventArgs) Handles Label13.Click
        ' Label13 controls plot 4.
        WaveformGraph1.Plots(4).Visible = Not (WaveformGraph1.Plots(4).Visible)
        Label13.ForeColor = IIf(WaveformGraph1.Plots(4).Visible, Color.Black, Color.Gray)
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.Fixed
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleExact
    End Sub

    Private Sub Label2_Click(sender As System.Object, e As System.EventArgs) Handles Label2.Click
        ' Label2 controls plot 5, the last plot index used by these handlers.
        WaveformGraph1.Plots(5).Visible = Not (WaveformGraph1.Plots(5).Visible)
        Label2.ForeColor = IIf(WaveformGraph1.Plots(5).Visible, Color.Black, Color.Gray)
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.Fixed
        WaveformGraph1.YAxes(0).Mode = NationalInstruments.UI.AxisMode.AutoScaleExact
    End Sub

    Private Sub 第一次ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles 第一次ToolStripMenuItem1.Click
        ' This menu group always passes paraindex 4, so each item shows the yaw-rate response for
        ' the run named by the item.
        ShowFPn(1, 4)
    End Sub

    Private Sub 第二次ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles 第二次ToolStripMenuItem1.Click
        ShowFPn(2, 4)
    End Sub

    Private Sub 第三次ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles 第三次ToolStripMenuItem1.Click
        ShowFPn(3, 4)
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so clicks reach it only if it is attached with
    ''' AddHandler. It requests n = 0, which needs all three LEDs on.
    ''' </summary>
    Private Sub 三次平均ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs)
        ShowFPn(0, 4)
    End Sub

    ''' <summary>
    ''' This second menu group passes paraindex 3, showing the lateral acceleration response for
    ''' runs 1 and 2.
    ''' </summary>
    Private Sub 第一次ToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles 第一次ToolStripMenuItem2.Click
        ShowFPn(1, 3)
    End Sub

    Private Sub 第二次ToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles 第二次ToolStripMenuItem2.Click
        ShowFPn(2, 3)
    End Sub
End Class
