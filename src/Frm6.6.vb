' Drives the two cursors on WaveformGraph1 from the keyboard and shows a readout of the plotted
' values under the active cursor. Space swaps which cursor the arrow keys move, tracked in the
' shared cursorStatus flag (True means cursor 0), and Left or Right steps that cursor one point.
' The readout in Labelgb99 then shows the active cursor's X, the gap dx to the other cursor, and
' four plot values at that X. Nothing happens unless isOrigDataPlots is True.
Partial Public Class Frm6
    Inherits System.Windows.Forms.Form

    Delegate Sub mydelegate()

    Private Sub WaveformGraph1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles WaveformGraph1.KeyDown

        If isOrigDataPlots = False Then Exit Sub

        Dim strlabel As String = ""

        ' Only Space, Left and Right get past this check; any other key leaves the readout
        ' unchanged.
        If Not e.KeyValue = Keys.Space And Not e.KeyValue = Keys.Left And Not e.KeyValue = Keys.Right Then Exit Sub

        With WaveformGraph1

            If e.KeyValue = Keys.Space And .Cursors.Count > 0 Then

                If .Cursors.Count > 0 Then cursorStatus = Not cursorStatus

            End If

            Dim labelg_x As String = ""
            Dim labelgb_x As Integer = 66
            Dim labelgn_x As Integer = 635
            Dim d1 As Double
            Dim d2 As Integer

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

                Dim iy As Double
                Dim ix As Integer

                If cursorStatus Then
                    ix = CInt(WaveformGraph1.Cursors(0).XPosition)
                Else
                    ix = CInt(WaveformGraph1.Cursors(1).XPosition)
                End If

                ' If a point read fails, the exception is dropped and the label keeps its earlier
                ' text.
                Try
                    WaveformGraph1.Plots(1).GetDataPoint(ix, iy, d1)
                    ' The inactive cursor is the reference for dx: active at 150 and reference at
                    ' 120 gives dx 30.000.
                    If cursorStatus Then d2 = CInt(.Cursors(1).XPosition) Else d2 = CInt(.Cursors(0).XPosition)
                    labelg_x += "X:" + ix.ToString("0.000") + vbCrLf
                    labelg_x += "dx:" + Math.Abs(d2 - ix).ToString("0.000") + vbCrLf
                    ' Each GetDataPoint call returns the shown value in its third argument.
                    ' Plots(1) is labelled vehicle speed, Plots(0) yaw rate, Plots(2) body roll
                    ' angle and Plots(3) lateral acceleration.
                    labelg_x += "车速:" + d1.ToString("0.000") + vbCrLf
                    WaveformGraph1.Plots(0).GetDataPoint(ix, iy, d1)
                    labelg_x += "横摆角速度:" + d1.ToString("0.000") + vbCrLf
                    WaveformGraph1.Plots(2).GetDataPoint(ix, iy, d1)
                    labelg_x += "车身侧倾角:" + d1.ToString("0.000") + vbCrLf
                    WaveformGraph1.Plots(3).GetDataPoint(ix, iy, d1)
                    labelg_x += "侧向加速度:" + d1.ToString("0.000") + vbCrLf

                    Labelgb99.Text = labelg_x
                    Labelgb99.Visible = True

                    ' The label goes on the opposite side of the axis midpoint from the cursor.
                    ' With an X range of 0 to 1000, a cursor at 600 puts the label at left 66, and
                    ' one at 400 puts it at left 635.
                    If ix > .XAxes(0).Range.Minimum + (.XAxes(0).Range.Maximum - .XAxes(0).Range.Minimum) / 2.0 Then
                        Labelgb99.Left = labelgb_x
                    Else
                        Labelgb99.Left = labelgn_x
                    End If
                Catch ex As Exception

                End Try
            End If

        End With
    End Sub


End Class
