' Handles mouse, keyboard and close events for a form with two NI waveform graphs. Moving over
' either graph turns the pointer into axis values for the status strip and stores its pixel
' position in the shared result fields. The right-click handler of the first graph uses those
' fields to place its context menu. On the first graph, a left-button drag shows a label with the
' distance between two cursors and the values of four plots at the nearer cursor. On the second
' graph, the arrow keys step the first cursor along X, and closing the form by either route saves
' the four DataLoc entries to settings.
Imports NationalInstruments.UI.WindowsForms
Imports NationalInstruments.UI
Imports System.Math
Imports System.Windows.Forms.DataVisualization.Charting


Imports NationalInstruments.UI.XPlot
Imports System.IO.Directory
Imports NationalInstruments.Analysis.Conversion
Imports NationalInstruments.Analysis.Dsp.Filters
Imports System.ComponentModel.Design

Partial Public Class Frm3
    Inherits System.Windows.Forms.Form


    Private Sub Button1_Click(sender As Object, e As EventArgs)
    End Sub


    ''' <summary>
    ''' Stores the four DataLoc entries in S30–S33 and saves them before Dispose. FormClosed also
    ''' calls this, so closing from the title bar keeps the positions too.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        My.Settings.S30 = TORMEREL.dataAnalysis.DataLoc(0)
        My.Settings.S31 = TORMEREL.dataAnalysis.DataLoc(1)
        My.Settings.S32 = TORMEREL.dataAnalysis.DataLoc(2)
        My.Settings.S33 = TORMEREL.dataAnalysis.DataLoc(3)
        My.Settings.Save()

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel ' ends ShowDialog first: Mono leaves the menu disabled when a shown dialog is only disposed
        Me.Dispose()
    End Sub


    Private Sub WaveformGraph1_CursorChanged(sender As Object, e As System.EventArgs) Handles WaveformGraph1.CursorChanged
        ' WaveformGraph1.Cursor is the mouse pointer shape, not one of the graph's XY cursors; the
        ' readout label is visible only while the pointer is the hand or horizontal-resize shape,
        ' the same test the drag code in PlotAreaMouseMove uses.
        If WaveformGraph1.Cursor.Handle = Cursors.Hand.Handle Or WaveformGraph1.Cursor.Handle = Cursors.SizeWE.Handle Then
            Labelgb99.Visible = True

        Else
            Labelgb99.Visible = False
        End If
    End Sub

    Private Sub WaveformGraph1_PlotAreaMouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles WaveformGraph1.PlotAreaMouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' Uses the pixel position saved by the last PlotAreaMouseMove rather than e's own
            ' coordinates.
            ContextMenuStrip1.Show(WaveformGraph1, result.xmouse, result.ymouse)
        End If
    End Sub

    Private Sub WaveformGraph1_PlotAreaMouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles WaveformGraph1.PlotAreaMouseMove

        Dim x1 As Double
        Dim x, y As Double
        ' PointToVirtual gives the pointer as a fraction of the plot area, and each axis value is
        ' the range minimum plus that fraction of the span; with an X range of 0 to 1000 and a
        ' fraction of 0.25, x is 250.
        x1 = WaveformGraph1.XAxes(0).Range.Minimum
        y = WaveformGraph1.XAxes(0).Range.Maximum
        Dim PF As PointF
        PF = WaveformGraph1.PointToVirtual(e.Location)
        x = x1 + PF.X * (y - x1)

        Dim y2, y3, y11 As Double
        y2 = WaveformGraph1.YAxes(0).Range.Minimum
        y3 = WaveformGraph1.YAxes(0).Range.Maximum
        PF = WaveformGraph1.PointToVirtual(e.Location)
        y11 = y2 + PF.Y * (y3 - y2)


        ToolStripStatusLabel1.Text = "X:" & x.ToString("0") & " Y:" & y11.ToString("0.000")
        ' Pixel position kept for the context menu in PlotAreaMouseDown.
        result.xmouse = e.X
        result.ymouse = e.Y

        Dim xs As String
        xs = ""


        Dim XX, YY As Double
        ' Both values are Left offsets in pixels for the label: XX places it at the left side, YY
        ' further to the right.
        XX = 66   '标签初始位置
        YY = 585  '标签初始位置


        ' Only a left-button drag while the pointer has the hand or resize shape refreshes the
        ' readout; an ordinary move updates just the status strip.
        If System.Windows.Forms.Control.MouseButtons = System.Windows.Forms.MouseButtons.Left And _
            (WaveformGraph1.Cursor.Handle = Cursors.Hand.Handle Or WaveformGraph1.Cursor.Handle = Cursors.SizeWE.Handle) Then
            Dim xPos As Double
            Dim yPos As Double
            Dim dataindex1, dataindex2 As Integer
            Try
                ' Plot 0 is read at the pointer's own index to find the nearer cursor. xPos is then
                ' replaced by the chosen cursor's index, where the speed is read.
                WaveformGraph1.Plots(0).GetDataPoint(CInt(x), xPos, yPos)
                ' Any exception in this block, for example from a missing cursor or plot, is
                ' dropped and leaves the label as it was.
                dataindex1 = CInt(WaveformGraph1.Cursors(0).XPosition)
                dataindex2 = CInt(WaveformGraph1.Cursors(1).XPosition)
                ' Worked case: with cursors at 100 and 400 and the pointer's point at 180, the
                ' distances are 80 and 220, so cursor 0 is chosen, xPos becomes 100 and dx is 300;
                ' on a tie cursor 1 is chosen.
                If Abs(dataindex1 - xPos) < Abs(dataindex2 - xPos) Then
                    xPos = dataindex1
                    ' Only the chosen cursor's Tag is updated; the other keeps its earlier value.
                    WaveformGraph1.Cursors(0).Tag = (dataindex1)
                Else
                    xPos = dataindex2
                    WaveformGraph1.Cursors(1).Tag = dataindex2
                End If

                xs = xs & "X:" & xPos.ToString("0.000") & vbCrLf

                xs = xs & "dx:" & Abs(dataindex2 - dataindex1).ToString("0.000") & vbCrLf
                ' Plots 0 to 3 are read in turn at index CInt(xPos); each call writes that point's
                ' own X back into xPos, which the next call then uses as its index.
                WaveformGraph1.Plots(0).GetDataPoint(CInt(xPos), xPos, yPos)
                xs = xs & "车速:" & yPos.ToString("0.000") & vbCrLf
                WaveformGraph1.Plots(1).GetDataPoint(CInt(xPos), xPos, yPos)
                xs = xs & "转角:" & yPos.ToString("0.000") & vbCrLf
                WaveformGraph1.Plots(2).GetDataPoint(CInt(xPos), xPos, yPos)
                xs = xs & "侧向加速度:" & yPos.ToString("0.000") & vbCrLf
                WaveformGraph1.Plots(3).GetDataPoint(CInt(xPos), xPos, yPos)
                xs = xs & "横摆角速度:" & yPos.ToString("0.000") & vbCrLf
                Labelgb99.Text = xs
                ' A pointer in the right half of the visible X range puts the label at the left
                ' offset, and a pointer in the left half puts it on the right, keeping it opposite
                ' the pointer; with a range of 0 to 1000, x = 600 gives Left 66.
                If x > WaveformGraph1.XAxes(0).Range.Minimum + (WaveformGraph1.XAxes(0).Range.Maximum - WaveformGraph1.XAxes(0).Range.Minimum) / 2 Then
                    Labelgb99.Left = XX
                Else
                    Labelgb99.Left = YY
                End If

            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub WaveformGraph2_CursorChanged(sender As Object, e As System.EventArgs) Handles WaveformGraph2.CursorChanged

        Dim waveformgraph As WaveformGraph    '鼠标移动
        Dim xPosition As Double

        Dim YPosition As Double

        waveformgraph = WaveformGraph2
        ' Runs when the graph's pointer shape changes and reports the first XY cursor's position
        ' to four decimals; with no cursors nothing is written.
        If waveformgraph.Cursors.Count > 0 Then
            xPosition = waveformgraph.Cursors(0).XPosition
            YPosition = waveformgraph.Cursors(0).YPosition
            ToolStripStatusLabel1.Text = "x1:" & xPosition.ToString("0.0000") & ",y1:" & YPosition.ToString("0.0000")

        End If
    End Sub

    Private Sub WaveformGraph2_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles WaveformGraph2.KeyDown

        Dim waveformgraph As WaveformGraph    '键盘移动
        Dim xPosition As Double
        Dim YPosition As Double

        Dim xxy As XYCursor
        ' Only Space, Left and Right get past this test, and Space then changes nothing.
        If e.KeyValue <> Keys.Space And e.KeyValue <> Keys.Left And e.KeyValue <> Keys.Right Then
            Exit Sub
        End If
        If WaveformGraph2.Cursors.Count > 0 Then

            If e.KeyValue = Keys.Left Then
                xxy = WaveformGraph2.Cursors(0)

                ' Steps cursor 0 by 0.1 in X axis units, for example from 2.3 to 2.2, and turns
                ' its label on.
                xxy.XPosition = xxy.XPosition - 0.1



                waveformgraph = WaveformGraph2

                If waveformgraph.Cursors.Count > 0 Then
                    xPosition = waveformgraph.Cursors(0).XPosition
                    YPosition = waveformgraph.Cursors(0).YPosition
                    ToolStripStatusLabel1.Text = "x:" & xPosition.ToString("0.0000") & ",y:" & YPosition.ToString("0.0000")
                    WaveformGraph2.Cursors(0).LabelVisible = True
                End If
            ElseIf e.KeyValue = Keys.Right Then
                xxy = WaveformGraph2.Cursors(0)

                ' Steps by +0.1 but leaves LabelVisible as it is.
                xxy.XPosition = xxy.XPosition + 0.1


                waveformgraph = WaveformGraph2

                If waveformgraph.Cursors.Count > 0 Then
                    xPosition = waveformgraph.Cursors(0).XPosition
                    YPosition = waveformgraph.Cursors(0).YPosition
                    ToolStripStatusLabel1.Text = "x:" & xPosition.ToString("0.0000") & ",y:" & YPosition.ToString("0.0000")
                End If

            End If


        End If
    End Sub


    Private Sub WaveformGraph2_PlotAreaMouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles WaveformGraph2.PlotAreaMouseMove


        Dim x1 As Double
        Dim x, y As Double
        x1 = WaveformGraph2.XAxes(0).Range.Minimum
        y = WaveformGraph2.XAxes(0).Range.Maximum
        Dim PF As PointF
        PF = WaveformGraph2.PointToVirtual(e.Location)
        ' Uses the same fraction-to-axis mapping as WaveformGraph1, but shows X to three decimals
        ' instead of whole numbers.
        x = x1 + PF.X * (y - x1)

        Dim y2, y3, y11 As Double
        y2 = WaveformGraph2.YAxes(0).Range.Minimum
        y3 = WaveformGraph2.YAxes(0).Range.Maximum
        PF = WaveformGraph2.PointToVirtual(e.Location)
        y11 = y2 + PF.Y * (y3 - y2)

        ToolStripStatusLabel1.Text = "X:" & x.ToString("0.000") & " Y:" & y11.ToString("0.000")
        ' Written into the same result fields the first graph uses.
        result.xmouse = e.X
        result.ymouse = e.Y
    End Sub

    Private Sub Frm3_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The event arguments are passed through only to fit the signature; Button11_Click does
        ' not read them.
        Button11_Click(sender, e)
    End Sub

End Class
