' Lets the keyboard drive two cursors on WaveformGraph1 and shows the four plots' values at the
' active cursor in Labelgb99. Space toggles the shared cursorStatus field, and Left or Right steps
' the active cursor one point. The label is then rebuilt from plots 0 to 3 and moved away from the
' cursor's half of the graph.
Imports System.Windows.Forms.DataVisualization.Charting
Imports tormerel_lic14.Global_Renamed
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms
Imports NationalInstruments.Analysis.SpectralMeasurements
Partial Public Class Frm3
    Inherits System.Windows.Forms.Form

    Delegate Sub mydelegate()

    Private Sub WaveformGraph1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles WaveformGraph1.KeyDown
        ' Key handling only works while the original data plots are shown.
        If isOrigDataPlots = False Then Exit Sub

        Dim ms As System.Windows.Forms.MouseEventArgs
        Dim g As WaveformGraph
        Dim xx As Integer
        Dim yy As Integer
        Dim Text1 As String
        Text1 = ""

        If e.KeyValue <> Keys.Space And e.KeyValue <> Keys.Left And e.KeyValue <> Keys.Right Then Exit Sub

        g = Me.WaveformGraph1
        If e.KeyValue = Keys.Space And g.Cursors.Count > 0 Then
            If g.Cursors.Count > 0 Then
                ' cursorStatus selects the active cursor and keeps its value between key presses:
                ' True means cursor 0, False means cursor 1.
                cursorStatus = Not cursorStatus
            End If

        End If

        Dim tmpX As Integer
        Dim S As String

        Dim tmpX2 As Integer

        S = ""
        ' These are the two fixed Left positions the label can take.
        xx = 66
        yy = 635
        If g.Cursors.Count > 0 Then
            If e.KeyValue = Keys.Left Then
                If cursorStatus = True Then
                    g.Cursors(0).MovePrevious()
                Else
                    g.Cursors(1).MovePrevious()
                End If
            ElseIf e.KeyValue = Keys.Right Then


                If cursorStatus = True Then
                    g.Cursors(0).MoveNext()
                Else
                    g.Cursors(1).MoveNext()
                End If

            End If


            ' tmpX is the active cursor and tmpX2 the other one, so dx is the gap between the two
            ' cursors.
            If cursorStatus = True Then
                ' Assigning XPosition to an Integer rounds it, and that whole number serves as
                ' both the point index and the displayed X.
                tmpX = WaveformGraph1.Cursors(0).XPosition
                tmpX2 = WaveformGraph1.Cursors(1).XPosition
            Else
                tmpX = WaveformGraph1.Cursors(1).XPosition
                tmpX2 = WaveformGraph1.Cursors(0).XPosition
            End If


            Dim X1 As Double, Y1 As Double

            ' Any failure in this block is ignored, so the label keeps its previous text and
            ' position.
            Try
                WaveformGraph1.Plots(0).GetDataPoint(tmpX, X1, Y1)
                S = S & "X:" & tmpX.ToString("0.000") & vbCrLf

                S = S & "dx:" & Math.Abs(tmpX2 - tmpX).ToString("0.000") & vbCrLf
                S = S & "车速:" & Y1.ToString("0.000") & vbCrLf

                WaveformGraph1.Plots(1).GetDataPoint(tmpX, X1, Y1)
                S = S & "转角:" & Y1.ToString("0.000") & vbCrLf

                WaveformGraph1.Plots(2).GetDataPoint(tmpX, X1, Y1)
                S = S & "侧向加速度:" & Y1.ToString("0.000") & vbCrLf
                WaveformGraph1.Plots(3).GetDataPoint(tmpX, X1, Y1)
                S = S & "横摆角速度:" & Y1.ToString("0.000") & vbCrLf

                Labelgb99.Text = S

                Labelgb99.Visible = True
                ' For an axis from 0 to 100 and tmpX of 70, 70 is greater than 50, so the label
                ' moves left to 66.
                If tmpX > WaveformGraph1.XAxes(0).Range.Minimum + (WaveformGraph1.XAxes(0).Range.Maximum - WaveformGraph1.XAxes(0).Range.Minimum) / 2 Then
                    Labelgb99.Left = xx
                Else
                    Labelgb99.Left = yy
                End If
            Catch ex As Exception

            End Try

        End If

    End Sub
End Class
