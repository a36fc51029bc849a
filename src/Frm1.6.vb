' Handles three form events. The save toolbar button reuses the data-file menu item's handler, and
' the combo box loads a preset pair of numeric values. On the waveform graph, arrow keys step one
' of two cursors and show four plot readings at its position. The key handler relies on the
' form-level flags isOrigDataPlots and cursorStatus.
Imports Smart1000.NET
Imports NationalInstruments.UI
Partial Public Class Frm1
    Inherits System.Windows.Forms.Form

    Public Delegate Sub mydelegate()

    Private Sub 保存SToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles 保存SToolStripButton.Click
        ' Passes the original sender and args through, so saving from the toolbar behaves like the
        ' menu item.
        INTESTs数据文件inToolStripMenuItem_Click(sender, e)
    End Sub
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        Dim tmp As Integer = ComboBox2.SelectedIndex
        ' Each index maps to a fixed pair for NumericEdit1 and NumericEdit2; for example, index 1
        ' gives 30 and 50. An index of -1 or above 3 leaves both values unchanged.
        Select Case tmp
            Case 0
                NumericEdit1.Value = 30
                NumericEdit2.Value = 65
            Case 1
                NumericEdit1.Value = 30
                NumericEdit2.Value = 50
            Case 2
                NumericEdit1.Value = 50
                NumericEdit2.Value = 60
            Case 3
                NumericEdit1.Value = 50
                NumericEdit2.Value = 50
            Case Else
        End Select

    End Sub
    Private Sub WaveformGraph1_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles WaveformGraph1.KeyDown
        ' Works only while the original data plots are shown, and ignores every key except Space,
        ' Left and Right.
        If Not isOrigDataPlots Then Exit Sub
        Dim strXY As String = ""
        If e.KeyValue <> Keys.Space And e.KeyValue <> Keys.Left And e.KeyValue <> Keys.Right Then Exit Sub
        With Me.WaveformGraph1
            If e.KeyValue = Keys.Space And .Cursors.Count > 0 Then

                ' Space toggles which cursor the arrows move: True means cursor 0, False means
                ' cursor 1.
                If .Cursors.Count > 0 Then cursorStatus = Not cursorStatus
            End If
            Dim s As String = ""
            Dim LeftX As Integer = 66
            Dim RightX As Integer = 635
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
                ' curX holds the active cursor's X position and tmp the other cursor's, both
                ' converted with CInt. dx is their gap, so 120 and 95 give 25.000.
                Dim curX As Integer
                Dim tmp As Integer
                If cursorStatus Then
                    curX = CInt(WaveformGraph1.Cursors(0).XPosition)
                    tmp = CInt(WaveformGraph1.Cursors(1).XPosition)
                Else
                    curX = CInt(WaveformGraph1.Cursors(1).XPosition)
                    tmp = CInt(WaveformGraph1.Cursors(0).XPosition)
                End If
                Dim myX, myY As Double
                ' Any exception from these plot reads is swallowed, and the label then keeps its
                ' previous text.
                Try
                    Me.WaveformGraph1.Plots(0).GetDataPoint(curX, myX, myY)
                    s &= "X:" & curX.ToString("0.000") & vbCrLf
                    s &= "dx:" & Math.Abs(tmp - curX).ToString("0.000") & vbCrLf
                    s &= "转角:" & myY.ToString("0.000") & vbCrLf


                    Me.WaveformGraph1.Plots(1).GetDataPoint(curX, myX, myY)
                    s &= "横摆角速度:" & myY.ToString("0.000") & vbCrLf


                    Me.WaveformGraph1.Plots(2).GetDataPoint(curX, myX, myY)
                    s &= "车身侧倾角:" & myY.ToString("0.000") & vbCrLf

                    Me.WaveformGraph1.Plots(3).GetDataPoint(curX, myX, myY)
                    s &= "侧向加速度:" & myY.ToString("0.000") & vbCrLf

                    Labelgb99.Text = s
                    Labelgb99.Visible = True
                    ' Places the label away from the cursor. Past the X-axis midpoint it goes left
                    ' (66), otherwise right (635), so a 0–1000 range with curX 600 puts it left.
                    If curX > Me.WaveformGraph1.XAxes(0).Range.Minimum + (Me.WaveformGraph1.XAxes(0).Range.Maximum - Me.WaveformGraph1.XAxes(0).Range.Minimum) / 2 Then
                        Me.Labelgb99.Left = LeftX
                    Else
                        Me.Labelgb99.Left = RightX
                    End If
                Catch ex As Exception
                End Try

            End If
        End With
    End Sub

End Class
