' Turns a cursor-selected span of the analysis graph into a per-project data matrix, then hands
' that matrix to the project's result calculation. findata reads the cursor positions, converts
' them to sample indices, sorts and clamps them, and copies each needed plot's samples into the
' rows of a 2-D array. Some projects have their channels rebased to the first sample. The array is
' stored with SetData and replotted from time zero, and the cursors are reset before calculate
' sends the work on by project number. FindMax_Lab1 is a shared peak finder that works on the same
' row-per-channel layout, and the module state it shares with the rest is fenxi_graph, fenxi_dt,
' DataLoc and the project-4 index fields.
Option Compare Text
Option Strict Off
Option Explicit On
Imports System.Math
Imports NationalInstruments.Analysis.Math
Imports NationalInstruments.UI.WindowsForms
Imports TORMEREL_LIC14
Imports SMART1000_DOTNET

Partial Module dataAnalysis
#Region "批量参数设置"
#End Region


    ''' <summary>
    ''' The parameters are untyped and compared as numbers. Any check that fails shows a message and
    ''' exits before any data or graph state is changed.
    ''' </summary>
    Public Sub findata(ByVal project_index, ByVal test_index) '数据分析
        If fenxi_graph Is Nothing Then Exit Sub
        ' At least 10 samples must be loaded in the first plot, which also ensures ToPointIndex
        ' has two distinct X values to work with.
        If fenxi_graph.Plots(0).GetYData.GetLength(0) < 10 Then
            MsgBox("请先导入足够的数据，并用光标选择有效数据！")
            Exit Sub
        End If

        ' Two cursors bound the selection. Project 4 also reads Cursors.Item(2), so it needs a
        ' third.
        If fenxi_graph.Cursors.Count < 2 Then
            MsgBox("请在示波器上击右键重新选数据！")
            Exit Sub
        End If

        Dim index_range1 As Long, index_range2 As Long, index_range3 As Long
        Dim time_data() As Double
        time_data = fenxi_graph.Plots(0).GetXData
        ' Cursor X positions are converted to point indices into the
        ' plots.
        index_range1 = ToPointIndex(fenxi_graph.Cursors.Item(0).XPosition, time_data)
        index_range2 = ToPointIndex(fenxi_graph.Cursors.Item(1).XPosition, time_data)

        ' For the other projects the third index simply duplicates the end index, so the sort
        ' below still gives the right start and end.
        If project_index = 4 Then '不确定
            index_range3 = ToPointIndex(fenxi_graph.Cursors.Item(2).XPosition, time_data)
        Else
            index_range3 = index_range2
        End If

        ' Sorting means the order in which the cursors were placed does not matter: the smallest
        ' index becomes the start, the largest the end and the middle one the project-4 mark.
        ' Example: cursor indices 500, 120 and 300 give start 120, end 500 and mark 300.
        Dim lst_index_range As New List(Of Long) '对光标位值进行排序
        lst_index_range.Add(index_range1)
        lst_index_range.Add(index_range3)
        lst_index_range.Add(index_range2)
        lst_index_range.Sort()

        index_range1 = lst_index_range(0)
        index_range2 = lst_index_range(2)
        If project_index = 4 Then '不确定
            index_range3 = lst_index_range(1)
        End If

        ' A cursor dragged past the data gives an index outside the array, so the end and the mark
        ' are clamped to the last sample and the start to the first.
        If index_range3 > time_data.GetUpperBound(0) Then
            index_range3 = time_data.GetUpperBound(0)
        End If

        If index_range2 > time_data.GetUpperBound(0) Then
            index_range2 = time_data.GetUpperBound(0)
        End If

        If index_range1 < time_data.GetLowerBound(0) Then
            index_range1 = time_data.GetLowerBound(0)
        End If

        ' The span must reach at least 11 samples. For example, 120 to 129 gives a difference of 9
        ' and is rejected.
        If index_range2 - index_range1 < 10 Then
            MsgBox("选择的有效数据量太小，请重新设置！")
            Exit Sub
        End If

        ' Only the indices are needed from here on, so the X array is shrunk to one element.
        ReDim time_data(0)

        Dim total As Long
        ' total counts both ends: 120..500 gives 381 columns. The mark becomes relative to the
        ' slice, so 300 becomes 180.
        total = index_range2 - index_range1 + 1
        index_range3 = index_range3 - index_range1

#Region "数据采集、基值设置、跨值计算"
        ' Each row is one plot channel and each column one sample. The row count depends on the
        ' project, and any project_index not listed below leaves data as the empty array declared
        ' here.
        Dim data(,) As Double = New Double(,) {}, dt_temp As Double
        Dim Cnt As Long
        Dim data6_cnt As Long
        Select Case project_index
            Case 2 '电磁兼容
                ReDim data(6, total - 1)
                For Cnt = 0 To total - 1
                    fenxi_graph.Plots(0).GetDataPoint(index_range1 + Cnt, dt_temp, data(0, Cnt))
                    fenxi_graph.Plots(1).GetDataPoint(index_range1 + Cnt, dt_temp, data(1, Cnt))
                    fenxi_graph.Plots(2).GetDataPoint(index_range1 + Cnt, dt_temp, data(2, Cnt))
                    fenxi_graph.Plots(3).GetDataPoint(index_range1 + Cnt, dt_temp, data(3, Cnt))
                    fenxi_graph.Plots(4).GetDataPoint(index_range1 + Cnt, dt_temp, data(4, Cnt))
                    fenxi_graph.Plots(5).GetDataPoint(index_range1 + Cnt, dt_temp, data(5, Cnt))
                    ' Rows 1-5 become offsets from the first sample, and row 0 is kept raw. The
                    ' subtraction relies on data(r, 0) still holding the raw first value during
                    ' the loop.
                    If Cnt > 0 Then
                        data(1, Cnt) = data(1, Cnt) - data(1, 0)
                        data(2, Cnt) = data(2, Cnt) - data(2, 0)
                        data(3, Cnt) = data(3, Cnt) - data(3, 0)
                        data(4, Cnt) = data(4, Cnt) - data(4, 0)
                        data(5, Cnt) = data(5, Cnt) - data(5, 0)
                    End If

                    ' The extra channel is read only when DataLoc(6) is neither 0 nor &HFF.
                    ' Otherwise that row stays all zeros.
                    If DataLoc(6) <> 0 And DataLoc(6) <> &HFF Then '与板块DO端口所连接的DI端口
                        fenxi_graph.Plots(6).GetDataPoint(index_range1 + Cnt, dt_temp, data(6, Cnt))
                    End If
                Next
                ' The first sample is zeroed only after the loop, because zeroing it earlier would
                ' make every later subtraction subtract zero.
                data(1, 0) = 0
                data(2, 0) = 0
                data(3, 0) = 0
                data(4, 0) = 0
                data(5, 0) = 0
            ' Projects 1 and 3 read the same channels, but only project 3 rebases rows 1-3 to
            ' their first sample.
            Case 1, 3
                ReDim data(4, total - 1)
                For Cnt = 0 To total - 1
                    fenxi_graph.Plots(0).GetDataPoint(index_range1 + Cnt, dt_temp, data(0, Cnt))
                    fenxi_graph.Plots(1).GetDataPoint(index_range1 + Cnt, dt_temp, data(1, Cnt))
                    fenxi_graph.Plots(2).GetDataPoint(index_range1 + Cnt, dt_temp, data(2, Cnt))
                    fenxi_graph.Plots(3).GetDataPoint(index_range1 + Cnt, dt_temp, data(3, Cnt))
                    If DataLoc(6) <> 0 And DataLoc(6) <> &HFF Then
                        fenxi_graph.Plots(4).GetDataPoint(index_range1 + Cnt, dt_temp, data(4, Cnt))
                    End If

                    If Cnt > 0 And project_index = 3 Then '汽车电子
                        data(1, Cnt) = data(1, Cnt) - data(1, 0)
                        data(2, Cnt) = data(2, Cnt) - data(2, 0)
                        data(3, Cnt) = data(3, Cnt) - data(3, 0)
                    End If
                Next
                If project_index = 3 Then '汽车电子
                    data(1, 0) = 0
                    data(2, 0) = 0
                    data(3, 0) = 0
                End If
            ' Project 6 keeps all values raw, with no rebasing.
            Case 6
                ReDim data(4, total - 1)
                For Cnt = 0 To total - 1
                    fenxi_graph.Plots(0).GetDataPoint(index_range1 + Cnt, dt_temp, data(0, Cnt))
                    fenxi_graph.Plots(1).GetDataPoint(index_range1 + Cnt, dt_temp, data(1, Cnt))
                    fenxi_graph.Plots(2).GetDataPoint(index_range1 + Cnt, dt_temp, data(2, Cnt))
                    fenxi_graph.Plots(3).GetDataPoint(index_range1 + Cnt, dt_temp, data(3, Cnt))
                    If DataLoc(6) <> 0 And DataLoc(6) <> &HFF Then
                        fenxi_graph.Plots(4).GetDataPoint(index_range1 + Cnt, dt_temp, data(4, Cnt))
                    End If

                    If Cnt > 0 Then

                    End If

                Next
            ' Projects 8 and 16 read five channels unconditionally, plus a sixth that depends on
            ' DataLoc(6).
            Case 8, 16
                ReDim data(5, total - 1)
                For Cnt = 0 To total - 1
                    fenxi_graph.Plots(0).GetDataPoint(index_range1 + Cnt, dt_temp, data(0, Cnt))
                    fenxi_graph.Plots(1).GetDataPoint(index_range1 + Cnt, dt_temp, data(1, Cnt))
                    fenxi_graph.Plots(2).GetDataPoint(index_range1 + Cnt, dt_temp, data(2, Cnt))
                    fenxi_graph.Plots(3).GetDataPoint(index_range1 + Cnt, dt_temp, data(3, Cnt))
                    fenxi_graph.Plots(4).GetDataPoint(index_range1 + Cnt, dt_temp, data(4, Cnt))
                    If DataLoc(6) <> 0 And DataLoc(6) <> &HFF Then
                        fenxi_graph.Plots(5).GetDataPoint(index_range1 + Cnt, dt_temp, data(5, Cnt))
                    End If

                    If Cnt > 0 Then

                    End If

                Next
            ' The relative mark and the last column index are stored in module fields for later
            ' use.
            Case 4  '不确定，红外搜索
                wtIndex_flag4 = index_range3
                wtIndex2_flag4 = total - 1

                ' The count runs from the start index to the end of the whole plot, not to the
                ' selection end. With fenxi_dt = 0.001, at least 3000 samples must follow the
                ' start.
                If (fenxi_graph.Plots(0).GetYData.Length - index_range1) < 3 / fenxi_dt Then
                    MsgBox("实验数据不足三秒！")
                    Exit Sub
                End If

                ReDim data(4, total - 1)
                For Cnt = 0 To total - 1
                    fenxi_graph.Plots(0).GetDataPoint(index_range1 + Cnt, dt_temp, data(0, Cnt))
                    fenxi_graph.Plots(1).GetDataPoint(index_range1 + Cnt, dt_temp, data(1, Cnt))
                    fenxi_graph.Plots(2).GetDataPoint(index_range1 + Cnt, dt_temp, data(2, Cnt))
                    fenxi_graph.Plots(3).GetDataPoint(index_range1 + Cnt, dt_temp, data(3, Cnt))
                    If DataLoc(6) <> 0 And DataLoc(6) <> &HFF Then
                        fenxi_graph.Plots(4).GetDataPoint(index_range1 + Cnt, dt_temp, data(4, Cnt))
                    End If
                Next
            ' Projects 5 and 15 read three channels, and 9 and 10 read two. None of these is
            ' rebased.
            Case 5, 15
                ReDim data(2, total - 1)
                For Cnt = 0 To total - 1
                    fenxi_graph.Plots(0).GetDataPoint(index_range1 + Cnt, dt_temp, data(0, Cnt))
                    fenxi_graph.Plots(1).GetDataPoint(index_range1 + Cnt, dt_temp, data(1, Cnt))
                    fenxi_graph.Plots(2).GetDataPoint(index_range1 + Cnt, dt_temp, data(2, Cnt))
                Next
            Case 9, 10
                ReDim data(1, total - 1)
                For Cnt = 0 To total - 1
                    fenxi_graph.Plots(0).GetDataPoint(index_range1 + Cnt, dt_temp, data(0, Cnt))
                    fenxi_graph.Plots(1).GetDataPoint(index_range1 + Cnt, dt_temp, data(1, Cnt))
                Next
            ' Projects 11-13 read six channels and project 14 reads five, all unconditionally.
            Case 11, 12, 13
                ReDim data(5, total - 1)
                For Cnt = 0 To total - 1
                    fenxi_graph.Plots(0).GetDataPoint(index_range1 + Cnt, dt_temp, data(0, Cnt))
                    fenxi_graph.Plots(1).GetDataPoint(index_range1 + Cnt, dt_temp, data(1, Cnt))
                    fenxi_graph.Plots(2).GetDataPoint(index_range1 + Cnt, dt_temp, data(2, Cnt))
                    fenxi_graph.Plots(3).GetDataPoint(index_range1 + Cnt, dt_temp, data(3, Cnt))
                    fenxi_graph.Plots(4).GetDataPoint(index_range1 + Cnt, dt_temp, data(4, Cnt))
                    fenxi_graph.Plots(5).GetDataPoint(index_range1 + Cnt, dt_temp, data(5, Cnt))
                Next
            Case 14
                ReDim data(4, total - 1)
                For Cnt = 0 To total - 1
                    fenxi_graph.Plots(0).GetDataPoint(index_range1 + Cnt, dt_temp, data(0, Cnt))
                    fenxi_graph.Plots(1).GetDataPoint(index_range1 + Cnt, dt_temp, data(1, Cnt))
                    fenxi_graph.Plots(2).GetDataPoint(index_range1 + Cnt, dt_temp, data(2, Cnt))
                    fenxi_graph.Plots(3).GetDataPoint(index_range1 + Cnt, dt_temp, data(3, Cnt))
                    fenxi_graph.Plots(4).GetDataPoint(index_range1 + Cnt, dt_temp, data(4, Cnt))
                Next
        End Select
#End Region

#Region "显示数据"
        ' The test LED is set and the slice is stored before calculate runs.
        fenxi_led(test_index).Value = True
        SetData(test_index, data)

        ' For project 4 the replot waits until after calculate, when the array is cut at the mark.
        If project_index <> 4 Then
            ' Each row is drawn as one plot starting at X = 0 with step fenxi_dt, so the selection
            ' is redisplayed from time zero.
            fenxi_graph.PlotYMultiple(data, NationalInstruments.UI.DataOrientation.DataInRows, 0, fenxi_dt)
        End If

        ' The cursors are moved to the axis ends so the next selection starts from the full span.
        fenxi_graph.Cursors.Item(0).XPosition = fenxi_graph.XAxes(0).Range.Minimum
        fenxi_graph.Cursors.Item(1).XPosition = fenxi_graph.XAxes(0).Range.Maximum
        fenxi_tormerel_graph0.AutoScale("xy", 0)
#End Region

        ' Any exception from calculate or from the project-4 truncation is shown in a message
        ' instead of being passed on.
        Try
            calculate(project_index, test_index) '项目分析结果
            If project_index = 4 Then '不确定
                ' ReDim Preserve may only change the last dimension, so the rows stay at 0..4 and
                ' columns after the mark are dropped. For example, 381 columns with a mark of 180
                ' leave 181 columns.
                ReDim Preserve data(4, index_range3)
                fenxi_graph.PlotYMultiple(data, NationalInstruments.UI.DataOrientation.DataInRows, 0, fenxi_dt)
                SetData(test_index, data)
            End If

        Catch ex As Exception
            MsgBox("计算错误，请检查数据的正确性！" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Assumes evenly spaced X values, taking the step from the first two. For example, xs(0) = 0,
    ''' xs(1) = 0.001 and x = 0.1234 give 123.4, which CLng rounds to 123. The result is not
    ''' range-checked, which is why findata clamps it.
    ''' </summary>
    Private Function ToPointIndex(ByVal x As Double, ByVal xs() As Double) As Long
        Return CLng((x - xs(0)) / (xs(1) - xs(0)))
    End Function

#Region "公用函数"
    ''' <summary>
    ''' For rows 0-3, finds six peaks per row, one per zero-crossing segment of the centred signal.
    ''' It returns them in time order as the absolute raw value in MaxY and the sample index in
    ''' Maxi. It returns False as soon as a row has fewer than six segments, and rows already
    ''' processed stay written.
    ''' </summary>
    Private Function FindMax_Lab1(ByRef data(,) As Double, ByRef MaxY(,) As Double, ByRef Maxi(,) As Double) As Boolean

        Dim all_index_range As New Collection
        Dim indexi() As Double = {}
        Dim data_Temp() As Double
        Dim Cnt As Long
        Dim i As Long, j As Long

        Dim Max_temp As Double, minindex As Integer, xiaoyuquan As Double, mincnt As Integer
        Dim offset_temp As Double, swap_temp As Double
        For Cnt = 0 To 3
            all_index_range.Clear()
            data_Temp = ArrayOperation.CopyRow(data, Cnt)
            ArrayOperation.MaxMin1D(data_Temp, Max_temp, xiaoyuquan)
            ' The offset centres the row on the midpoint of its range. For example, max 5 and min
            ' -1 give an offset of -2, so the values run from -3 to 3 and cross zero at that
            ' midline.
            offset_temp = -1 * (Max_temp + xiaoyuquan) / 2
            data_Temp = ArrayOperation.LinearEvaluation1D(data_Temp, 1, offset_temp)
            swap_temp = data_Temp(0)
            all_index_range.Add(0)
            For i = 1 To data_Temp.GetLength(0) - 1
                ' A sign change or a touch of zero marks a boundary. Two consecutive zeros are
                ' excluded so that a flat run at zero does not add a boundary at every sample.
                If data_Temp(i) * data_Temp(i - 1) <= 0 And Not (data_Temp(i) = 0 And data_Temp(i - 1) = 0) Then
                    all_index_range.Add(i)
                End If
            Next
            ' After the loop i equals the row length, so the last boundary is one past the end.
            ' Together with the leading 0, each pair of boundaries gives a half-open segment
            ' [b(k-1), b(k)).
            all_index_range.Add(i)

            ' Collection is 1-based here. Seven boundaries give six segments, the minimum needed
            ' for the six picks below.
            If all_index_range.Count < 7 Then
                Return False
            End If
            Dim maxdata_Temp(all_index_range.Count - 2) As Double
            Dim indexintTemp(all_index_range.Count - 2) As Integer '返回极大值出现的时标
            For i = 2 To all_index_range.Count
                ReDim indexi(all_index_range(i) - all_index_range(i - 1) - 1)
                Array.Copy(data_Temp, all_index_range(i - 1), indexi, 0, all_index_range(i) - all_index_range(i - 1))
                ' Both the largest and the smallest value of the segment are taken, and the one
                ' with the larger magnitude wins. On a tie the maximum and its index are kept.
                ArrayOperation.MaxMin1D(indexi, Max_temp, minindex, xiaoyuquan, mincnt)
                Max_temp = Abs(Max_temp)
                xiaoyuquan = Math.Abs(xiaoyuquan)
                If xiaoyuquan > Max_temp Then     '同一个波峰间求得的极大值取最大的，时标选前面的
                    Max_temp = xiaoyuquan
                    minindex = mincnt
                End If
                maxdata_Temp(i - 2) = Max_temp
                indexintTemp(i - 2) = minindex + all_index_range(i - 1)
            Next

            ' An exchange sort in descending order of magnitude, with the sample indices moved in
            ' step.
            For i = 0 To maxdata_Temp.GetLength(0) - 2
                For j = i + 1 To maxdata_Temp.GetLength(0) - 1
                    If maxdata_Temp(j) > maxdata_Temp(i) Then     '按极大值从大到小排序
                        swap_temp = maxdata_Temp(j)
                        maxdata_Temp(j) = maxdata_Temp(i)
                        maxdata_Temp(i) = swap_temp
                        swap_temp = indexintTemp(j)
                        indexintTemp(j) = indexintTemp(i)
                        indexintTemp(i) = swap_temp
                    End If
                Next
            Next

            ' Only the six largest are then re-sorted by sample index, so the peaks come out in
            ' time order.
            For i = 0 To 4
                For j = i + 1 To 5
                    If indexintTemp(j) < indexintTemp(i) Then     '再按极值时标排序
                        swap_temp = maxdata_Temp(j)
                        maxdata_Temp(j) = maxdata_Temp(i)
                        maxdata_Temp(i) = swap_temp
                        swap_temp = indexintTemp(j)
                        indexintTemp(j) = indexintTemp(i)
                        indexintTemp(i) = swap_temp
                    End If
                Next
            Next

            '返回幅值
            For i = 0 To 5
                ' The amplitude is read from the original row, not the centred copy, so it
                ' includes the offset removed earlier.
                MaxY(Cnt, i) = Abs(data(Cnt, indexintTemp(i)))
                Maxi(Cnt, i) = indexintTemp(i)
            Next
        Next

        Return True
    End Function
#End Region

    ''' <summary>
    ''' Sends each project number to its own calculation. Project 7 and any unlisted number do
    ''' nothing.
    ''' </summary>
    Private Sub calculate(ByVal project_index As Integer, ByVal test_index As Integer)
        Select Case project_index '项目数据结果的后续分析
            Case 1
                calculate1(test_index)
            Case 2
                calculate2(test_index)
            Case 3
                calculate3(test_index)
            Case 4
                calculate4(test_index)
            Case 5
                calculate5(test_index)
            Case 6
                calculate6(test_index)
            Case 8
                calculate8(test_index)
            Case 9
                calculate9(test_index)
            Case 10
                calculate10(test_index)
            Case 11
                calculate11(test_index)
            Case 12
                calculate12(test_index)
            Case 13
                calculate13(test_index)
            Case 14
                calculate14(test_index)
            Case 15
                calculate15(test_index)
            Case 16
                calculate16(test_index)
        End Select
    End Sub

End Module
