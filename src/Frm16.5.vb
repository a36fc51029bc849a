' Handles two interactions on a graph form. Space, Left and Right keys on WaveformGraph1 step one
' of two cursors and show a readout of five plot values at the active cursor. Button4_Click_1
' groups a loaded data set into 0.1-wide bands of row-3 values and averages the row-1 values on
' each side of a straight reference line. It fits both band series with dataAnalysis.DOLine_nihe
' and draws the resulting cubic curves on XYGraph1. The key handler uses the form field
' cursorStatus, toggled by space, to choose the cursor, and does nothing unless isOrigDataPlots is
' set.
Option Compare Text
Imports NationalInstruments
Imports NationalInstruments.Analysis.Math

Imports tormerel_lic14
Imports dataAnalysis
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms

Partial Public Class Frm16
    Inherits System.Windows.Forms.Form

    Private Sub WaveformGraph1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles WaveformGraph1.KeyDown
        If Not isOrigDataPlots Then Exit Sub


        Dim Labell As String = ""


        If Not e.KeyValue = Keys.Space And Not e.KeyValue = Keys.Left And Not e.KeyValue = Keys.Right Then
            Return
        End If
        With Me.WaveformGraph1
            ' cursorStatus True makes cursor 0 the active one that the arrows move and the readout
            ' follows; False makes it cursor 1.
            If e.KeyValue = Keys.Space And .Cursors.Count > 0 Then
                If .Cursors.Count > 0 Then
                    cursorStatus = Not cursorStatus
                End If
            End If

            Dim textDx As String = ""
            Dim labelleftlocation As Integer = 66

            Dim labelRightlocation As Integer = 635

            If .Cursors.Count > 0 Then

                If e.KeyValue = Keys.Left Then
                    If cursorStatus Then
                        .Cursors(0).MovePrevious()
                    Else
                        .Cursors(1).MovePrevious()
                    End If
                ElseIf e.KeyValue = Keys.Right Then
                    If cursorStatus Then
                        .Cursors(0).MoveNext()
                    Else
                        .Cursors(1).MoveNext()
                    End If
                End If


                ' Cursor positions are converted to Integer, so the X and dx lines always show
                ' whole numbers with three zero decimals, e.g. cursors at 12 and 20 give
                ' "X:12.000" and "dx:8.000".
                Dim iX As Integer
                Dim iDx As Integer

                If cursorStatus Then
                    iX = WaveformGraph1.Cursors(0).XPosition
                    iDx = WaveformGraph1.Cursors(1).XPosition
                Else
                    iX = WaveformGraph1.Cursors(1).XPosition
                    iDx = WaveformGraph1.Cursors(0).XPosition
                End If


                Try
                    Dim vX As Double
                    Dim vY As Double

                    ' Plot 0 is read at the active cursor's integer position. Each later plot, 1
                    ' to 4, is then passed the vX returned by the read before it as its position
                    ' argument. The labels are speed, steering angle, torque, lateral acceleration
                    ' and yaw rate.
                    WaveformGraph1.Plots(0).GetDataPoint(iX, vX, vY)


                    textDx += ("X:" + iX.ToString("0.000") + vbCr + vbLf)
                    textDx += "dx:" + Math.Abs(iDx - iX).ToString("0.000") + vbCr + vbLf
                    textDx += "车速:" + vY.ToString("0.000") + vbCr + vbLf

                    WaveformGraph1.Plots(1).GetDataPoint(vX, vX, vY)

                    textDx += "转角:" + vY.ToString("0.000") + vbCr + vbLf

                    WaveformGraph1.Plots(2).GetDataPoint(vX, vX, vY)
                    textDx += "力矩:" + vY.ToString("0.000") + vbCr + vbLf

                    WaveformGraph1.Plots(3).GetDataPoint(vX, vX, vY)
                    textDx += "侧向加速度:" + vY.ToString("0.000") + vbCr + vbLf

                    WaveformGraph1.Plots(4).GetDataPoint(vX, vX, vY)
                    textDx += "横摆角速度:" + vY.ToString("0.000") + vbCr + vbLf


                    Me.Labelgb99.Text = textDx
                    Me.Labelgb99.Visible = True

                    ' If the active cursor is in the right half of the visible x range, the label
                    ' goes to the left position, otherwise to the right, so it does not cover the
                    ' cursor. Example: a range of 0 to 100 with the cursor at 60 (more than 50)
                    ' puts the label at left 66.
                    If iX > .XAxes(0).Range.Minimum + (.XAxes(0).Range.Maximum - .XAxes(0).Range.Minimum) / 2 Then
                        Me.Labelgb99.Left = labelleftlocation
                    Else
                        Me.Labelgb99.Left = labelRightlocation
                    End If
                Catch ex As Exception
                End Try

            End If

        End With
    End Sub


    ''' <summary>
    ''' Loads data set 1 and plots row 1 against row 3. It then builds a straight reference line,
    ''' averages the points above and below it in each band, fits both averages and redraws plots 1
    ''' and 2 as sampled cubic curves.
    ''' </summary>
    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i, j As Integer

        Dim agnehe As dataAnalysis.NiHe
        Dim agnihe_sum As dataAnalysis.NiHe

        Dim iCount As Integer = 1

        Dim list_while As List(Of Double) = New List(Of Double)
        Dim list_linear As List(Of Double) = New List(Of Double)

        XYGraph1.Visible = True

        tormerel_graph0 = New TORMEREL_Graph_Menu(XYGraph1)

        XYGraph1.ClearData()


        iCount = 1
        Dim data(,) As Double = {}

        Call dataAnalysis.GetData(iCount, data)

        Dim x() As Double = ArrayOperation.CopyRow(data, 1)
        Dim y() As Double = ArrayOperation.CopyRow(data, 3)
        XYGraph1.Plots.Item(0).PlotXY(x, y)

        ' Despite their names, y_max and y_min are extremes of row 1 (x), and x_max and x_min are
        ' the row-3 values at those same points.
        Dim y_max As Double = ArrayOperation.GetMax(x)
        Dim y_max_index As Integer = ArrayOperation.GetIndexOfMax(x)
        Dim y_min As Double = ArrayOperation.GetMin(x)
        Dim y_min_index As Integer = ArrayOperation.GetIndexOfMin(x)
        Dim x_max As Double = y(y_max_index)
        Dim x_min As Double = y(y_min_index)

        Dim interval As Double = 0.1
        Dim x_min_global As Double = 1
        Dim x_max_global As Double = -1

        ' (1 - (-1)) / 0.1 gives 20 bands covering row-3 values from -1 up to 1; points outside
        ' that range fall in no band.
        Dim interval_size As Long = (x_min_global - x_max_global) / interval

        Dim list_linear_x As List(Of Double) = New List(Of Double)
        Dim list_linear_x_ceil(interval_size - 1) As Double
        Dim list_linear_y(interval_size - 1) As Double
        Dim list_while_y_sum(interval_size - 1) As Double
        Dim list_while_y_avg(interval_size - 1) As Double
        Dim tmp_y_avg As Double

        Dim count As Integer
        Dim idx1, idx2 As Double
        Dim count_up, count_down As Integer

        Dim d_y_sum, d_x_sum As Double

        Dim tmp_x, tmp_y As Double

        For i = 0 To interval_size - 1
            list_linear_x_ceil(i) = i * interval + x_max_global
            ' Band lower edges are -1, -0.9, ..., 0.9. list_linear_y is the row-1 value on the
            ' line through the min-x and max-x points at each edge: points (0, -1) and (4, 1) give
            ' 2 at edge 0.
            list_linear_y(i) = (y_max - y_min) * (list_linear_x_ceil(i) - x_min) / (x_max - x_min) + y_min
        Next
        XYGraph1.Plots.Item(3).PlotXY(list_linear_y, list_linear_x_ceil)
        Try
            For i = 0 To interval_size - 1

                idx1 = i * interval + x_max_global
                idx2 = idx1 + interval
                list_linear_x.Clear()
                Dim data_while() As Double = {}
                count = 0
                For j = 0 To x.GetUpperBound(0)
                    ' A band holds points with idx1 <= row3 < idx2; the upper edge belongs to the
                    ' next band.
                    If y(j) >= idx1 And y(j) < idx2 Then
                        list_linear_x.Add(x(j))
                        count += 1
                    End If
                Next
                If count = 0 Then
                    ' An empty bin repeats the previous bin's values. If bin 0 is empty, index -1
                    ' raises an error, which the Catch shows before skipping both fits and plots.
                    list_while_y_sum(i) = list_while_y_sum(i - 1)
                    list_while_y_avg(i) = list_while_y_avg(i - 1)
                Else
                    data_while = list_linear_x.ToArray

                    count_up = 0
                    count_down = 0
                    d_y_sum = 0
                    d_x_sum = 0
                    If Not data_while Is Nothing Then
                        tmp_y_avg = NationalInstruments.Analysis.Math.Statistics.Mean(data_while)

                        For j = 0 To UBound(data_while)
                            ' Points above the reference value feed list_while_y_sum and the rest
                            ' feed list_while_y_avg; each entry ends as the mean of its side
                            ' within the band.
                            If data_while(j) > list_linear_y(i) Then
                                d_y_sum += data_while(j)
                                count_up += 1
                            Else
                                d_x_sum += data_while(j)
                                count_down += 1

                            End If
                        Next

                        ' A side with no points repeats the previous band's value for that side.
                        If Not count_up = 0 Then
                            list_while_y_sum(i) = d_y_sum / count_up
                        Else
                            list_while_y_sum(i) = list_while_y_sum(i - 1)

                        End If

                        If Not count_down = 0 Then

                            list_while_y_avg(i) = d_x_sum / count_down

                        Else
                            list_while_y_avg(i) = list_while_y_avg(i - 1)

                        End If

                    End If
                End If

            Next i

            ' Both band series are fitted against the band lower edges. Plots 1 and 2 show the raw
            ' band means only until they are replaced after the Try.
            agnehe = dataAnalysis.DOLine_nihe(list_while_y_avg, list_linear_x_ceil)
            agnihe_sum = dataAnalysis.DOLine_nihe(list_while_y_sum, list_linear_x_ceil)
            XYGraph1.Plots.Item(1).PlotXY(list_while_y_avg, list_linear_x_ceil)
            XYGraph1.Plots.Item(2).PlotXY(list_while_y_sum, list_linear_x_ceil)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "绘图失败")
            Exit Sub
        End Try

        y_max = ArrayOperation.GetMax(x)
        y_min = ArrayOperation.GetMin(x)
        ' Curves are sampled every 0.1 from the smallest row-1 value. For row 1 from 0 to 4 this
        ' gives 40 samples, 0 to 3.9, so the top value itself is not drawn.
        interval_size = (y_max - y_min) / 0.1
        list_while.Clear()
        list_linear.Clear()

        For i = 0 To interval_size - 1
            tmp_x = i * 0.1 + y_min
            ' a0 to a3 are used as cubic coefficients. Plot 1 now receives the above-line fit and
            ' plot 2 the below-line fit, the reverse of the band means drawn in the Try.
            tmp_y = agnihe_sum.a0 + agnihe_sum.a1 * tmp_x + agnihe_sum.a2 * Math.Pow(tmp_x, 2) + agnihe_sum.a3 * Math.Pow(tmp_x, 3)
            list_while.Add(tmp_x)
            list_linear.Add(tmp_y)

        Next


        XYGraph1.Plots.Item(1).PlotXY(list_while.ToArray, list_linear.ToArray)

        list_while.Clear()
        list_linear.Clear()
        For i = 0 To interval_size - 1
            tmp_x = i * 0.1 + y_min
            tmp_y = agnehe.a0 + agnehe.a1 * tmp_x + agnehe.a2 * Math.Pow(tmp_x, 2) + agnehe.a3 * Math.Pow(tmp_x, 3)
            list_while.Add(tmp_x)
            list_linear.Add(tmp_y)

        Next

        XYGraph1.Plots.Item(2).PlotXY(list_while.ToArray, list_linear.ToArray)


    End Sub

    Public Delegate Sub mydelegate()
End Class
