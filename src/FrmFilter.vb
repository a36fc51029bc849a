' A modal dialog that low-pass filters sampled channels and previews the result before writing it
' back. The channels are the module-level arrays fenxi_data0 to fenxi_data5, sampled every
' fenxi_dt seconds, or the real and imaginary parts of a complex plot. Load clones the caller's
' tagged plots into two preview graphs and fills the channel combo. Button1 checks the cutoff and
' runs DoData, which saves the inputs in origData, filters and rescales the chosen channels into
' tempData, and redraws WaveformGraph2. Button3 restores from origData. Button4 copies plots and
' data back and closes with OK. Throughout, combo index 0 means every channel and index k means
' channel k-1.
Option Compare Text
Imports NationalInstruments
Imports NationalInstruments.Analysis
Imports NationalInstruments.Analysis.Conversion
Imports NationalInstruments.Analysis.Dsp
Imports NationalInstruments.Analysis.Dsp.Filters
Imports NationalInstruments.Analysis.Dsp.Windows
Imports NationalInstruments.Analysis.Math
Imports NationalInstruments.Analysis.Monitors
Imports NationalInstruments.Analysis.SpectralMeasurements
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms
Imports System.Math
Public Class FrmFilter
    ''' <summary>
    ''' The caller's waveform graph. Load reads it when xyType is "graph", so it must be set before
    ''' the form is shown. Button4 replaces its plots with the preview plots.
    ''' </summary>
    Public Cwgraph As NationalInstruments.UI.WindowsForms.WaveformGraph
    Public XYgraph As NationalInstruments.UI.WindowsForms.XYGraph
    ''' <summary>
    ''' Used only in Complexgraph mode. DoData reads the points of its plot 0 and plots the filtered
    ''' points straight back into it.
    ''' </summary>
    Public ComplexGraph As NationalInstruments.UI.WindowsForms.ComplexGraph
    Public Rate As Double
    ''' <summary>
    ''' Selects the mode, "graph" or "Complexgraph". Option Compare Text makes every string
    ''' comparison in this file ignore case, so "Graph" matches too. Any other value leaves only the
    ''' all-channels combo entry, and DoData then stops after saving origData.
    ''' </summary>
    Public xyType As String
    ''' <summary>
    ''' Holds the complex points taken from ComplexGraph, then the recomposed filtered points that
    ''' DoData plots.
    ''' </summary>
    Public Gdata() As NationalInstruments.ComplexDouble
    ''' <summary>
    ''' Read from settings when the form is built. It decides how many WaveformGraph2 plots are
    ''' redrawn: 2 plots for 9 and 10, up to 6 for 2, 11, 12 and 13. A value with no Case, such as
    ''' 7, redraws nothing.
    ''' </summary>
    Public TestProject As Integer = My.Settings.testproject
    ''' <summary>
    ''' Stays False during Load so the TextChanged checks raise no message while the form is being
    ''' filled.
    ''' </summary>
    Private FrmLoaded As Boolean
    ''' <summary>
    ''' Working copies of the six channels. tempDataN belongs to combo index N+1 and to preview plot
    ''' N. They hold what WaveformGraph2 shows and what Button4 copies into fenxi_data.
    ''' </summary>
    Private tempData0() As Double
    Private tempData1() As Double
    Private tempData2() As Double
    Private tempData3() As Double
    Private tempData4() As Double
    Private tempData5() As Double
    Private Sub FrmFilter_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Cleared first because this form object may be loaded again after a previous showing.
        FrmLoaded = False
        ComboBox1.Items.Clear()
        ComboBox1.Items.Add("所有通道")
        Button3.Visible = True
        Dim temp As String
        Select Case xyType
            Case "graph"
                WaveformGraph1.Plots.Clear()
                WaveformGraph2.Plots.Clear()
                ' Only plots with a non-empty Tag become channels. Each one adds exactly one combo
                ' item and one plot to each preview graph, so combo index k always lines up with
                ' preview plot k-1.
                For i As Integer = 0 To Cwgraph.Plots.Count - 1
                    temp = Cwgraph.Plots.Item(i).Tag
                    ' A Tag of Nothing converts to a Nothing string, which VB compares as equal to
                    ' "", so untagged plots are skipped as well.
                    If temp <> "" Then
                        ComboBox1.Items.Add(temp)
                        ' The plot is cloned once for each preview graph. Only WaveformGraph2 is
                        ' redrawn later in this form; WaveformGraph1 is only shown or hidden.
                        WaveformGraph1.Plots.Add(DirectCast(Cwgraph.Plots(i).Clone, WaveformPlot))
                        WaveformGraph2.Plots.Add(DirectCast(Cwgraph.Plots(i).Clone, WaveformPlot))

                    End If
                Next
            ' Index 1 selects the real parts (X), index 2 the imaginary parts (Y), and index 3
            ' both.
            Case "Complexgraph"
                ComboBox1.Items.Add("X轴")
                ComboBox1.Items.Add("Y轴")
                ComboBox1.Items.Add("X、Y轴")
        End Select
        ' Setting the index raises SelectedIndexChanged, so in graph mode every preview plot
        ' starts out visible.
        ComboBox1.SelectedIndex = 0
        FrmLoaded = True
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim index As Integer = ComboBox1.SelectedIndex
        ' Selection only changes visibility, and only in graph mode. Complexgraph mode reads the
        ' index later in DoData.
        If xyType = "graph" Then
            If index > 0 Then
                ' The swatch takes the selected plot's line colour. Every plot is then hidden and
                ' the selected one shown again. For example, index 2 leaves only plot 1 visible in
                ' both graphs.
                PictureBox1.BackColor = WaveformGraph1.Plots(index - 1).LineColor
                For i As Integer = 0 To WaveformGraph1.Plots.Count - 1
                    WaveformGraph2.Plots(i).Visible = False
                    WaveformGraph1.Plots(i).Visible = False
                Next
                WaveformGraph2.Plots(index - 1).Visible = True
                WaveformGraph1.Plots(index - 1).Visible = True


            Else
                ' Black marks the all-channels choice, and every plot is shown again.
                PictureBox1.BackColor = Color.Black
                For i As Integer = 0 To WaveformGraph1.Plots.Count - 1
                    WaveformGraph2.Plots(i).Visible = True
                    WaveformGraph1.Plots(i).Visible = True
                Next
            End If

        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The cutoff must stay below half the sampling rate. For example, fenxi_dt = 0.0001 gives
        ' 10000 Hz, so the limit is 5000: 5000 is rejected and 4999 passes. Text that is not a
        ' number reads as 0 and passes.
        If Val(TextBox2.Text) >= 1 / fenxi_dt / 2 Then
            MsgBox("设定值超过限定值，请减小该值！")
            Exit Sub
        End If
        DoData()

    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Retrievedata()
    End Sub
    Private Sub Retrievedata()
        ' origData is only set by DoData, so before any filtering run there is nothing to restore.
        If origData0 Is Nothing Then
            MsgBox("之前没有经过处理！")
            Exit Sub
        End If

        ' Index 0 restores every channel. Index k restores only channel k-1, and the other
        ' tempData arrays keep their current contents.
        Select Case ComboBox1.SelectedIndex
            Case 0
                tempData0 = origData0
                tempData1 = origData1
                tempData2 = origData2
                tempData3 = origData3
                tempData4 = origData4
                tempData5 = origData5

            Case 1
                tempData0 = origData0

            Case 2
                tempData1 = origData1

            Case 3
                tempData2 = origData2

            Case 4
                tempData3 = origData3

            Case 5
                tempData4 = origData4


            Case 6
                tempData5 = origData5

        End Select


        ' Redraws the same number of plots per TestProject as DoData. The plot indices used must
        ' exist in WaveformGraph2, which was built from the tagged plots at load.
        Select Case TestProject
            Case 1
                WaveformGraph2.Plots(0).PlotY(tempData0)
                WaveformGraph2.Plots(1).PlotY(tempData1)
                WaveformGraph2.Plots(2).PlotY(tempData2)
                WaveformGraph2.Plots(3).PlotY(tempData3)

            Case 2
                WaveformGraph2.Plots(0).PlotY(tempData0)
                WaveformGraph2.Plots(1).PlotY(tempData1)
                WaveformGraph2.Plots(2).PlotY(tempData2)
                WaveformGraph2.Plots(3).PlotY(tempData3)
                WaveformGraph2.Plots(4).PlotY(tempData4)
                WaveformGraph2.Plots(5).PlotY(tempData5)


            Case 3
                WaveformGraph2.Plots(0).PlotY(tempData0)
                WaveformGraph2.Plots(1).PlotY(tempData1)
                WaveformGraph2.Plots(2).PlotY(tempData2)
                WaveformGraph2.Plots(3).PlotY(tempData3)

            Case 4
                WaveformGraph2.Plots(0).PlotY(tempData0)
                WaveformGraph2.Plots(1).PlotY(tempData1)
                WaveformGraph2.Plots(2).PlotY(tempData2)
                WaveformGraph2.Plots(3).PlotY(tempData3)


            Case 5
                WaveformGraph2.Plots(0).PlotY(tempData0)
                WaveformGraph2.Plots(1).PlotY(tempData1)
                WaveformGraph2.Plots(2).PlotY(tempData2)

            Case 6
                '系统闪断电流测试仪
                WaveformGraph2.Plots(0).PlotY(tempData0)
                WaveformGraph2.Plots(1).PlotY(tempData1)
                WaveformGraph2.Plots(2).PlotY(tempData2)
                WaveformGraph2.Plots(3).PlotY(tempData3)

            ' TestProject values 8 and 16 share a five-channel layout.
            Case 8, 16
                WaveformGraph2.Plots(0).PlotY(tempData0)
                WaveformGraph2.Plots(1).PlotY(tempData1)
                WaveformGraph2.Plots(2).PlotY(tempData2)
                WaveformGraph2.Plots(3).PlotY(tempData3)
                WaveformGraph2.Plots(4).PlotY(tempData4)

            Case 9
                WaveformGraph2.Plots(0).PlotY(tempData0)
                WaveformGraph2.Plots(1).PlotY(tempData1)

            Case 10
                WaveformGraph2.Plots(0).PlotY(tempData0)
                WaveformGraph2.Plots(1).PlotY(tempData1)

            Case 11
                'UPC
                WaveformGraph2.Plots(0).PlotY(tempData0)
                WaveformGraph2.Plots(1).PlotY(tempData1)
                WaveformGraph2.Plots(2).PlotY(tempData2)
                WaveformGraph2.Plots(3).PlotY(tempData3)
                WaveformGraph2.Plots(4).PlotY(tempData4)
                WaveformGraph2.Plots(5).PlotY(tempData5)


            Case 12
                '直流电源测试系统（改进）
                WaveformGraph2.Plots(0).PlotY(tempData0)
                WaveformGraph2.Plots(1).PlotY(tempData1)
                WaveformGraph2.Plots(2).PlotY(tempData2)
                WaveformGraph2.Plots(3).PlotY(tempData3)
                WaveformGraph2.Plots(4).PlotY(tempData4)
                WaveformGraph2.Plots(5).PlotY(tempData5)

            Case 13
                WaveformGraph2.Plots(0).PlotY(tempData0)
                WaveformGraph2.Plots(1).PlotY(tempData1)
                WaveformGraph2.Plots(2).PlotY(tempData2)
                WaveformGraph2.Plots(3).PlotY(tempData3)
                WaveformGraph2.Plots(4).PlotY(tempData4)
                WaveformGraph2.Plots(5).PlotY(tempData5)

            Case 14
                WaveformGraph2.Plots(0).PlotY(tempData0)
                WaveformGraph2.Plots(1).PlotY(tempData1)
                WaveformGraph2.Plots(2).PlotY(tempData2)
                WaveformGraph2.Plots(3).PlotY(tempData3)
                WaveformGraph2.Plots(4).PlotY(tempData4)


            Case 15
                WaveformGraph2.Plots(0).PlotY(tempData0)
                WaveformGraph2.Plots(1).PlotY(tempData1)
                WaveformGraph2.Plots(2).PlotY(tempData2)

        End Select

    End Sub
    Private Sub DoData()
        ' Starts empty and is only resized and used in the Complexgraph branch.
        Dim data2 As Double() = New Double() {}
        ' Only channel 0 is checked; it serves as the sign that data has been imported.
        If fenxi_data0 Is Nothing Then
            MsgBox("请先导入数据再处理！")
            Exit Sub
        End If
        '获取弹窗输入的参数
        Dim filterOrder As Integer = Val(TextBox3.Text)
        ' Empty or non-numeric text reads as 0, so the order falls back to 4. A fraction is
        ' rounded when assigned to Integer, so "3.7" gives 4.
        If filterOrder <= 0 Then filterOrder = 4

        ' The sampling rate is 1/fenxi_dt and the cutoff is TextBox2. DoData does not test the
        ' cutoff itself; Button1 does that before calling it.
        Dim filter As NationalInstruments.Analysis.Dsp.Filters.ButterworthLowpassFilter = New NationalInstruments.Analysis.Dsp.Filters.ButterworthLowpassFilter(filterOrder, 1 / fenxi_dt, Val(TextBox2.Text))
        ' Every channel starts as its input, so channels that are not selected pass through
        ' unchanged and are still plotted.
        tempData0 = fenxi_data0
        tempData1 = fenxi_data1
        tempData2 = fenxi_data2
        tempData3 = fenxi_data3
        tempData4 = fenxi_data4
        tempData5 = fenxi_data5
        ' Snapshot taken on every run. Retrievedata therefore returns to the data as it was just
        ' before the latest run, not to the first import.
        origData0 = fenxi_data0
        origData1 = fenxi_data1
        origData2 = fenxi_data2
        origData3 = fenxi_data3
        origData4 = fenxi_data4
        origData5 = fenxi_data5

        Select Case xyType
            Case "graph"
                ' CheckBox2 turns filtering on. With it off, only the optional linear step below
                ' changes the data.
                If CheckBox2.Checked Then
                    Select Case ComboBox1.SelectedIndex
                        ' In the all-channels case, channels that are Nothing are skipped, so
                        ' projects with fewer than six channels still filter.
                        Case 0

                            If Not tempData0 Is Nothing Then
                                tempData0 = filter.FilterData(tempData0)
                                ' Zero-phase option. The filtered data is reversed, filtered again
                                ' and reversed back, so the second pass's phase delay runs
                                ' backwards in time and cancels the first. The amplitude response
                                ' is applied twice.
                                If CheckBox3.Checked Then
                                    Array.Reverse(tempData0)
                                    tempData0 = filter.FilterData(tempData0)
                                    Array.Reverse(tempData0)
                                End If
                            End If

                            If Not tempData1 Is Nothing Then
                                tempData1 = filter.FilterData(tempData1)
                                If CheckBox3.Checked Then
                                    Array.Reverse(tempData1)
                                    tempData1 = filter.FilterData(tempData1)
                                    Array.Reverse(tempData1)
                                End If
                            End If

                            If Not tempData2 Is Nothing Then
                                tempData2 = filter.FilterData(tempData2)
                                If CheckBox3.Checked Then
                                    Array.Reverse(tempData2)
                                    tempData2 = filter.FilterData(tempData2)
                                    Array.Reverse(tempData2)
                                End If
                            End If

                            If Not tempData3 Is Nothing Then
                                tempData3 = filter.FilterData(tempData3)
                                If CheckBox3.Checked Then
                                    Array.Reverse(tempData3)
                                    tempData3 = filter.FilterData(tempData3)
                                    Array.Reverse(tempData3)
                                End If
                            End If

                            If Not tempData4 Is Nothing Then
                                tempData4 = filter.FilterData(tempData4)
                                If CheckBox3.Checked Then
                                    Array.Reverse(tempData4)
                                    tempData4 = filter.FilterData(tempData4)
                                    Array.Reverse(tempData4)
                                End If
                            End If

                            If Not tempData5 Is Nothing Then
                                tempData5 = filter.FilterData(tempData5)
                                If CheckBox3.Checked Then
                                    Array.Reverse(tempData5)
                                    tempData5 = filter.FilterData(tempData5)
                                    Array.Reverse(tempData5)
                                End If
                            End If
                        ' Single-channel cases filter only that channel's array and have no
                        ' Nothing check.
                        Case 1

                            tempData0 = filter.FilterData(tempData0)
                            If CheckBox3.Checked Then
                                Array.Reverse(tempData0)
                                tempData0 = filter.FilterData(tempData0)
                                Array.Reverse(tempData0)
                            End If

                        Case 2

                            tempData1 = filter.FilterData(tempData1)
                            If CheckBox3.Checked Then
                                Array.Reverse(tempData1)
                                tempData1 = filter.FilterData(tempData1)
                                Array.Reverse(tempData1)
                            End If

                        Case 3

                            tempData2 = filter.FilterData(tempData2)
                            If CheckBox3.Checked Then
                                Array.Reverse(tempData2)
                                tempData2 = filter.FilterData(tempData2)
                                Array.Reverse(tempData2)
                            End If
                        Case 4

                            tempData3 = filter.FilterData(tempData3)
                            If CheckBox3.Checked Then
                                Array.Reverse(tempData3)
                                tempData3 = filter.FilterData(tempData3)
                                Array.Reverse(tempData3)
                            End If

                        Case 5

                            tempData4 = filter.FilterData(tempData4)
                            If CheckBox3.Checked Then
                                Array.Reverse(tempData4)
                                tempData4 = filter.FilterData(tempData4)
                                Array.Reverse(tempData4)
                            End If

                        Case 6

                            tempData5 = filter.FilterData(tempData5)
                            If CheckBox3.Checked Then
                                Array.Reverse(tempData5)
                                tempData5 = filter.FilterData(tempData5)
                                Array.Reverse(tempData5)
                            End If

                    End Select



                End If

                ' CheckBox1 applies ArrayOperation.LinearEvaluation1D after any filtering, using
                ' NumericUpDown1 and NumericUpDown2 as its two coefficients. Their Decimal values
                ' convert implicitly to Double.
                If CheckBox1.Checked Then
                    Select Case ComboBox1.SelectedIndex
                        Case 0

                            If Not tempData0 Is Nothing Then
                                tempData0 = ArrayOperation.LinearEvaluation1D(tempData0, NumericUpDown1.Value, NumericUpDown2.Value)
                            End If

                            If Not tempData1 Is Nothing Then
                                tempData1 = ArrayOperation.LinearEvaluation1D(tempData1, NumericUpDown1.Value, NumericUpDown2.Value)
                            End If

                            If Not tempData2 Is Nothing Then
                                tempData2 = ArrayOperation.LinearEvaluation1D(tempData2, NumericUpDown1.Value, NumericUpDown2.Value)
                            End If

                            If Not tempData3 Is Nothing Then
                                tempData3 = ArrayOperation.LinearEvaluation1D(tempData3, NumericUpDown1.Value, NumericUpDown2.Value)
                            End If

                            If Not tempData4 Is Nothing Then
                                tempData4 = ArrayOperation.LinearEvaluation1D(tempData4, NumericUpDown1.Value, NumericUpDown2.Value)
                            End If

                            If Not tempData5 Is Nothing Then
                                tempData5 = ArrayOperation.LinearEvaluation1D(tempData5, NumericUpDown1.Value, NumericUpDown2.Value)
                            End If

                        Case 1

                            tempData0 = ArrayOperation.LinearEvaluation1D(tempData0, NumericUpDown1.Value, NumericUpDown2.Value)

                        Case 2

                            tempData1 = ArrayOperation.LinearEvaluation1D(tempData1, NumericUpDown1.Value, NumericUpDown2.Value)

                        Case 3

                            tempData2 = ArrayOperation.LinearEvaluation1D(tempData2, NumericUpDown1.Value, NumericUpDown2.Value)

                        Case 4
                            tempData3 = ArrayOperation.LinearEvaluation1D(tempData3, NumericUpDown1.Value, NumericUpDown2.Value)

                        Case 5
                            tempData4 = ArrayOperation.LinearEvaluation1D(tempData4, NumericUpDown1.Value, NumericUpDown2.Value)

                        Case 6

                            tempData5 = ArrayOperation.LinearEvaluation1D(tempData5, NumericUpDown1.Value, NumericUpDown2.Value)

                    End Select

                End If

                ' Plots the working arrays, including unfiltered ones, so the preview always shows
                ' every channel's current state.
                Select Case TestProject
                    Case 1
                        WaveformGraph2.Plots(0).PlotY(tempData0)
                        WaveformGraph2.Plots(1).PlotY(tempData1)
                        WaveformGraph2.Plots(2).PlotY(tempData2)
                        WaveformGraph2.Plots(3).PlotY(tempData3)

                    Case 2
                        WaveformGraph2.Plots(0).PlotY(tempData0)
                        WaveformGraph2.Plots(1).PlotY(tempData1)
                        WaveformGraph2.Plots(2).PlotY(tempData2)
                        WaveformGraph2.Plots(3).PlotY(tempData3)
                        WaveformGraph2.Plots(4).PlotY(tempData4)
                        WaveformGraph2.Plots(5).PlotY(tempData5)


                    Case 3
                        WaveformGraph2.Plots(0).PlotY(tempData0)
                        WaveformGraph2.Plots(1).PlotY(tempData1)
                        WaveformGraph2.Plots(2).PlotY(tempData2)
                        WaveformGraph2.Plots(3).PlotY(tempData3)

                    Case 4
                        WaveformGraph2.Plots(0).PlotY(tempData0)
                        WaveformGraph2.Plots(1).PlotY(tempData1)
                        WaveformGraph2.Plots(2).PlotY(tempData2)
                        WaveformGraph2.Plots(3).PlotY(tempData3)


                    Case 5
                        WaveformGraph2.Plots(0).PlotY(tempData0)
                        WaveformGraph2.Plots(1).PlotY(tempData1)
                        WaveformGraph2.Plots(2).PlotY(tempData2)


                    Case 6
                        '系统闪断电流测试仪
                        WaveformGraph2.Plots(0).PlotY(tempData0)
                        WaveformGraph2.Plots(1).PlotY(tempData1)
                        WaveformGraph2.Plots(2).PlotY(tempData2)
                        WaveformGraph2.Plots(3).PlotY(tempData3)

                    Case 8, 16
                        WaveformGraph2.Plots(0).PlotY(tempData0)
                        WaveformGraph2.Plots(1).PlotY(tempData1)
                        WaveformGraph2.Plots(2).PlotY(tempData2)
                        WaveformGraph2.Plots(3).PlotY(tempData3)
                        WaveformGraph2.Plots(4).PlotY(tempData4)


                    Case 9
                        WaveformGraph2.Plots(0).PlotY(tempData0)
                        WaveformGraph2.Plots(1).PlotY(tempData1)

                    Case 10
                        WaveformGraph2.Plots(0).PlotY(tempData0)
                        WaveformGraph2.Plots(1).PlotY(tempData1)

                    Case 11
                        'UPC
                        WaveformGraph2.Plots(0).PlotY(tempData0)
                        WaveformGraph2.Plots(1).PlotY(tempData1)
                        WaveformGraph2.Plots(2).PlotY(tempData2)
                        WaveformGraph2.Plots(3).PlotY(tempData3)
                        WaveformGraph2.Plots(4).PlotY(tempData4)
                        WaveformGraph2.Plots(5).PlotY(tempData5)

                    Case 12
                        '直流电源测试系统（改进）
                        WaveformGraph2.Plots(0).PlotY(tempData0)
                        WaveformGraph2.Plots(1).PlotY(tempData1)
                        WaveformGraph2.Plots(2).PlotY(tempData2)
                        WaveformGraph2.Plots(3).PlotY(tempData3)
                        WaveformGraph2.Plots(4).PlotY(tempData4)
                        WaveformGraph2.Plots(5).PlotY(tempData5)

                    Case 13
                        WaveformGraph2.Plots(0).PlotY(tempData0)
                        WaveformGraph2.Plots(1).PlotY(tempData1)
                        WaveformGraph2.Plots(2).PlotY(tempData2)
                        WaveformGraph2.Plots(3).PlotY(tempData3)
                        WaveformGraph2.Plots(4).PlotY(tempData4)
                        WaveformGraph2.Plots(5).PlotY(tempData5)

                    Case 14
                        WaveformGraph2.Plots(0).PlotY(tempData0)
                        WaveformGraph2.Plots(1).PlotY(tempData1)
                        WaveformGraph2.Plots(2).PlotY(tempData2)
                        WaveformGraph2.Plots(3).PlotY(tempData3)
                        WaveformGraph2.Plots(4).PlotY(tempData4)


                    Case 15
                        WaveformGraph2.Plots(0).PlotY(tempData0)
                        WaveformGraph2.Plots(1).PlotY(tempData1)
                        WaveformGraph2.Plots(2).PlotY(tempData2)


                End Select




            Case "Complexgraph"
                '**********************只支持一个通道或两个通道的处理！！！

                Gdata = ComplexGraph.Plots(0).GetComplexData
                ' The size comes from the upper bound, so a plot of 100 points (upper bound 99)
                ' gives 100 elements. An empty plot gives bound -1 and zero-length arrays.
                Dim Re(Gdata.GetUpperBound(0)) As Double
                ReDim data2(Gdata.GetUpperBound(0))

                ' Re holds the imaginary parts and data2 the real parts of each point.
                For i As Long = 0 To Gdata.GetLength(0) - 1
                    Re(i) = Gdata(i).Imaginary
                    data2(i) = Gdata(i).Real
                Next i
                ' Combo index 1 filters data2 (X), 2 filters Re (Y), and 0 or 3 filters both.
                ' This branch has no zero-phase pass and no linear step.
                Select Case ComboBox1.SelectedIndex
                    Case 0, 3
                        Re = filter.FilterData(Re)
                        data2 = filter.FilterData(data2)
                    Case 1
                        data2 = filter.FilterData(data2)
                    Case 2
                        Re = filter.FilterData(Re)
                End Select
                ' Real parts go first, so data2 becomes the real axis again and Re the imaginary
                ' one.
                Gdata = ComplexDouble.ComposeArray(data2, Re)

                ' The result goes straight into ComplexGraph. Button4 writes nothing further back
                ' in this mode.
                ComplexGraph.PlotComplex(Gdata)
        End Select

    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ' Only checked after Load. Clearing the box also fails IsNumeric. Writing 0 raises the
        ' event again, but "0" is numeric, so it stops there.
        If IsNumeric(TextBox1.Text) = False And FrmLoaded Then
            MsgBox("输入必须为数字")
            TextBox1.Text = 0
        End If
    End Sub
    ''' <summary>
    ''' Runs for edits to either TextBox2 or TextBox3, but the test and the reset apply to
    ''' TextBox2's text.
    ''' </summary>
    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged, TextBox3.TextChanged
        If IsNumeric(TextBox2.Text) = False And FrmLoaded Then
            MsgBox("输入必须为数字")
            TextBox2.Text = 0
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Closes without writing anything back, so fenxi_data and the caller's graph keep their
        ' values. Setting DialogResult first ends the modal loop, which gives the caller back its
        ' window (Mono leaves it disabled when a modal form is only disposed).
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Dispose()

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Select Case xyType
            Case "graph"
                ' The caller's plots are replaced by clones of WaveformGraph2. Plots with an empty
                ' Tag were never cloned at load, so the caller's graph ends up holding only the
                ' tagged plots.
                Cwgraph.Plots.Clear()
                For i As Integer = 0 To WaveformGraph2.Plots.Count - 1
                    Cwgraph.Plots.Add(DirectCast(WaveformGraph2.Plots(i).Clone, WaveformPlot))
                    ' Forced visible because the combo selection may have hidden plots in the
                    ' preview.
                    Cwgraph.Plots(i).Visible = True
                Next
                ' tempData0 stays Nothing until DoData, or Retrievedata at index 0 or 1, has
                ' filled it. Until then no data is written back.
                If Not tempData0 Is Nothing Then
                    Select Case ComboBox1.SelectedIndex
                        ' Same index mapping as DoData: index 0 writes every channel, and index k
                        ' writes only channel k-1.
                        Case 0
                            fenxi_data0 = tempData0
                            fenxi_data1 = tempData1
                            fenxi_data2 = tempData2
                            fenxi_data3 = tempData3
                            fenxi_data4 = tempData4
                            fenxi_data5 = tempData5

                        Case 1
                            fenxi_data0 = tempData0
                        Case 2
                            fenxi_data1 = tempData1
                        Case 3
                            fenxi_data2 = tempData2
                        Case 4
                            fenxi_data3 = tempData3
                        Case 5
                            fenxi_data4 = tempData4

                        Case 6
                            fenxi_data5 = tempData5

                    End Select
                End If
        End Select

        ' OK tells the caller the changes were applied. Setting it before Dispose ends the modal
        ' loop, as in Button2.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Dispose()

    End Sub
End Class
