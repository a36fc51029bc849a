' Lets the user step through a plotted waveform from the keyboard. Space switches which of two
' graph cursors is active, and the Left and Right arrows move that cursor by one point. After each
' handled key, a floating label shows the active cursor's position, its distance to the other
' cursor and the values of six plots at that position. The cursorStatus field chooses the active
' cursor and keeps its value between key presses.
Imports System.Math
Imports System.Linq
Imports NationalInstruments
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms
Imports System.Net.Sockets
Imports System.Drawing.Drawing2D


Partial Public Class Frm2
    Inherits System.Windows.Forms.Form

    Public Delegate Sub mydelegate()


    Private Sub WaveformGraph1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles WaveformGraph1.KeyDown

        ' The cursor readout runs only while isOrigDataPlots is True.
        If isOrigDataPlots = False Then Exit Sub

        Dim str As String = ""

        ' Key codes 32, 37 and 39 are Space, Left arrow and Right arrow, and every other key is
        ' ignored.
        If e.KeyValue <> 32 And e.KeyValue <> 37 And e.KeyValue <> 39 Then
            Exit Sub
        End If

        With WaveformGraph1
            If e.KeyValue = 32 And .Cursors.Count > 0 Then
                ' When True, cursor 0 is the active cursor. When False, cursor 1 is active.
                If .Cursors.Count > 0 Then cursorStatus = Not cursorStatus
            End If

            Dim _Status As String = ""
            ' These are two fixed left offsets, in pixels, where the readout label can be placed.
            Dim x As Integer = 66
            Dim rightEdge As Integer = 635

            If .Cursors.Count > 0 Then
                If e.KeyValue = 37 Then
                    If cursorStatus Then
                        .Cursors.Item(0).MovePrevious()

                    Else
                        .Cursors.Item(1).MovePrevious()
                    End If

                ElseIf e.KeyValue = 39 Then

                    If cursorStatus Then
                        .Cursors.Item(0).MoveNext()
                    Else
                        .Cursors.Item(1).MoveNext()
                    End If
                End If

                Dim pos As Integer
                Dim tmp As Integer
                ' pos is the active cursor and tmp is the other one, so their difference gives dx.
                ' For example, cursors at 120 and 85 show dx 35.000. Both positions are truncated
                ' to whole numbers, and pos is then passed as the point argument for each plot.
                If cursorStatus Then
                    pos = CInt(WaveformGraph1.Cursors.Item(0).XPosition)
                    tmp = CInt(WaveformGraph1.Cursors.Item(1).XPosition)
                Else
                    pos = CInt(WaveformGraph1.Cursors.Item(1).XPosition)
                    tmp = CInt(WaveformGraph1.Cursors.Item(0).XPosition)
                End If


                Dim _xData As Double
                Dim _yData As Double
                Try
                    ' Plots 0 through 5 are read in order. If any read throws, the Catch swallows
                    ' it and the label keeps its previous text for that key press.
                    WaveformGraph1.Plots.Item(0).GetDataPoint(pos, _xData, _yData)
                    str = str & "X:" & pos.ToString("0.000") & vbCrLf
                    str = str & "dx:" & Math.Abs(tmp - pos).ToString("0.000") & vbCrLf

                    str = str & "车速:" & _yData.ToString("0.000") & vbCrLf

                    WaveformGraph1.Plots.Item(1).GetDataPoint(pos, _xData, _yData)
                    str = str & "转角:" & _yData.ToString("0.000") & vbCrLf

                    WaveformGraph1.Plots.Item(2).GetDataPoint(pos, _xData, _yData)
                    str = str & "横摆角速度:" & _yData.ToString("0.000") & vbCrLf

                    WaveformGraph1.Plots.Item(3).GetDataPoint(pos, _xData, _yData)
                    str = str & "车身侧倾角:" & _yData.ToString("0.000") & vbCrLf

                    WaveformGraph1.Plots.Item(4).GetDataPoint(pos, _xData, _yData)
                    str = str & "侧向加速度:" & _yData.ToString("0.000") & vbCrLf

                    WaveformGraph1.Plots.Item(5).GetDataPoint(pos, _xData, _yData)
                    str = str & "重心侧倾角:" & _yData.ToString("0.000") & vbCrLf

                    Labelgb99.Text = str
                    Labelgb99.Visible = True

                    ' Puts the label on the side away from the cursor. A cursor past the axis
                    ' midpoint, such as 60 on a 0 to 100 range, moves the label to the left
                    ' offset; otherwise it goes to the right offset.
                    If pos > WaveformGraph1.XAxes.Item(0).Range.Minimum + (WaveformGraph1.XAxes.Item(0).Range.Maximum - WaveformGraph1.XAxes.Item(0).Range.Minimum) / 2.0 Then
                        Labelgb99.Left = x
                    Else
                        Labelgb99.Left = rightEdge
                    End If
                Catch ex As Exception

                End Try
            End If
        End With
    End Sub
End Class
