' Shows result graphs chosen from a menu and lets the user move graph cursors with the keyboard.
' Each result menu item passes a fixed set of arguments to ShowResult. The first two numbers match
' the plot indices whose quantities label the axes: 1 转角, 2 力矩, 3 侧向加速度, 4 横摆角速度, as read back in
' the key handler. The third number follows the numeral in the item name, and the fourth is the
' same across each menu group. The key handler moves one of two cursors, reads every plot at that
' cursor and fills a floating label. The shared cursorStatus flag, flipped by the space key, picks
' which cursor the arrow keys move.
Option Compare Text

Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms

Partial Public Class Frm8
    Inherits Form

    ''' <summary>
    ''' Group with fourth argument 1: plot 1 (转角) against plot 4 (横摆角速度). Only the third argument
    ''' changes between the items of a group.
    ''' </summary>
    Private Sub 第三周ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 第三周ToolStripMenuItem1.Click
        ShowResult(1, 4, 3, 1, "转角(°)", "横摆角速度(°/s)")

    End Sub

    Private Sub 第四周ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 第四周ToolStripMenuItem1.Click
        ShowResult(1, 4, 4, 1, "转角(°)", "横摆角速度(°/s)")

    End Sub

    ''' <summary>
    ''' Group with fourth argument 2: plot 2 (力矩) against plot 4, using the same axis order as the
    ''' labels.
    ''' </summary>
    Private Sub 第一周ToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 第一周ToolStripMenuItem2.Click
        ShowResult(2, 4, 1, 2, "力矩(N.m)", "横摆角速度(°/s)")

    End Sub

    Private Sub 第二周ToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 第二周ToolStripMenuItem2.Click
        ShowResult(2, 4, 2, 2, "力矩(N.m)", "横摆角速度(°/s)")

    End Sub

    Private Sub 第三周ToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 第三周ToolStripMenuItem2.Click
        ShowResult(2, 4, 3, 2, "力矩(N.m)", "横摆角速度(°/s)")

    End Sub

    Private Sub 第四周ToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 第四周ToolStripMenuItem2.Click
        ShowResult(2, 4, 4, 2, "力矩(N.m)", "横摆角速度(°/s)")

    End Sub

    ''' <summary>
    ''' Group with fourth argument 3: plot 1 against plot 3 (侧向加速度).
    ''' </summary>
    Private Sub 第一周ToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 第一周ToolStripMenuItem3.Click
        ShowResult(1, 3, 1, 3, "转角(°)", "侧向加速度速度(m/s^2)")

    End Sub

    Private Sub 第二周ToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 第二周ToolStripMenuItem3.Click
        ShowResult(1, 3, 2, 3, "转角(°)", "侧向加速度速度(m/s^2)")

    End Sub

    Private Sub 第三周ToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 第三周ToolStripMenuItem3.Click
        ShowResult(1, 3, 3, 3, "转角(°)", "侧向加速度速度(m/s^2)")

    End Sub

    Private Sub 第四周ToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 第四周ToolStripMenuItem3.Click
        ShowResult(1, 3, 4, 3, "转角(°)", "侧向加速度速度(m/s^2)")

    End Sub

    ''' <summary>
    ''' Group with fourth argument 4: plot 3 against plot 2, so here the higher index comes first.
    ''' </summary>
    Private Sub 第一周ToolStripMenuItem4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 第一周ToolStripMenuItem4.Click
        ShowResult(3, 2, 1, 4, "侧向加速度速度(m/s^2)", "力矩(N.m)")

    End Sub

    Private Sub 第二周ToolStripMenuItem4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 第二周ToolStripMenuItem4.Click
        ShowResult(3, 2, 2, 4, "侧向加速度速度(m/s^2)", "力矩(N.m)")

    End Sub

    Private Sub 第三周ToolStripMenuItem4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 第三周ToolStripMenuItem4.Click
        ShowResult(3, 2, 3, 4, "侧向加速度速度(m/s^2)", "力矩(N.m)")

    End Sub

    Private Sub 第四周ToolStripMenuItem4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 第四周ToolStripMenuItem4.Click
        ShowResult(3, 2, 4, 4, "侧向加速度速度(m/s^2)", "力矩(N.m)")

    End Sub

    Private Sub WaveformGraph1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles WaveformGraph1.KeyDown
        ' Cursor navigation works only while the original data plots are shown.
        If Not isOrigDataPlots Then
            Return
        End If

        Dim ev As MouseEventArgs
        Dim g As WaveformGraph = WaveformGraph1
        Dim strGraphCursorLabel As String = ""

        ' Key codes 32, 37 and 39 are space, left arrow and right arrow; every other key is
        ' ignored.
        If (e.KeyValue <> 32) And (e.KeyValue <> 37) And (e.KeyValue <> 39) Then
            Exit Sub
        End If

        Dim y As Double

        ' Input:            空格:使用 37<-左键  39right->
        ' Output:
        ' ----------------------------------------------------------------------------------
        '                检查游标是否存在，如果存在则跟随移动！
        ' Search XYZ key pressed for cursor move
        If (e.KeyValue = 32) And (g.Cursors.Count > 0) Then
            If g.Cursors.Count > 0 Then
                ' True selects cursor 0 and False selects cursor 1, so each press of space swaps
                ' which cursor the arrows move.
                cursorStatus = Not cursorStatus

            End If
        End If

        strGraphCursorLabel = ""

        ' These are pixel positions for the label's left edge: one near the left of the graph and
        ' one near the right.
        Const cLeft As Integer = 66
        Const CRight As Integer = 635
        Dim xori As Integer, position As Integer
        Dim xnew As Double
        If g.Cursors.Count > 0 Then
            If e.KeyValue = 37 Then
                If cursorStatus Then
                    ' The selected cursor steps by one data point, not by a pixel.
                    g.Cursors(0).MovePrevious()
                Else
                    g.Cursors(1).MovePrevious()
                End If
            ElseIf e.KeyValue = 39 Then
                If cursorStatus Then
                    g.Cursors(0).MoveNext()
                Else
                    g.Cursors(1).MoveNext()
                End If
            End If

            If cursorStatus Then
                xori = CInt(WaveformGraph1.Cursors(0).XPosition)
            Else
                xori = CInt(WaveformGraph1.Cursors(1).XPosition)
            End If
            ' Position is the other cursor's X. With only one cursor it stays 0, so dx then equals
            ' the cursor's own X.
            If g.Cursors.Count > 1 Then
                position = CInt(g.Cursors(If(cursorStatus, 1, 0)).XPosition)
            End If


            Try
                ' The X found in plot 0, rounded, becomes the index for reading plots 1 to 4. This
                ' keeps all readings aligned to one sample.
                WaveformGraph1.Plots(0).GetDataPoint(xori, xnew, y)
                strGraphCursorLabel &= "X:" & xori.ToString("0.000") & vbCrLf
                ' For example, cursors at 70 and 30 give "dx:40.000". Integer X values are printed
                ' with three zero decimals.
                strGraphCursorLabel &= "dx:" & Math.Abs(position - xori).ToString("0.000") & vbCrLf
                strGraphCursorLabel &= "车速:" & y.ToString("0.000") & vbCrLf

                WaveformGraph1.Plots(1).GetDataPoint(CInt(xnew), xnew, y)
                strGraphCursorLabel &= "转角:" & y.ToString("0.000") & vbCrLf

                WaveformGraph1.Plots(2).GetDataPoint(CInt(xnew), xnew, y)
                strGraphCursorLabel &= "力矩:" & y.ToString("0.000") & vbCrLf

                WaveformGraph1.Plots(3).GetDataPoint(CInt(xnew), xnew, y)
                strGraphCursorLabel &= "侧向加速度:" & y.ToString("0.000") & vbCrLf

                WaveformGraph1.Plots(4).GetDataPoint(CInt(xnew), xnew, y)
                strGraphCursorLabel &= "横摆角速度:" & y.ToString("0.000") & vbCrLf

                ' Show cursor label for cursor move
                Labelgb99.Text = strGraphCursorLabel
                Labelgb99.Visible = True
                ' The label goes to the side away from the cursor. With an axis range of 0 to 100
                ' the midpoint is 50, so a cursor at 70 puts the label at 66 and one at 30 puts it
                ' at 635.
                If (xori > (CType(WaveformGraph1.XAxes(0), NationalInstruments.UI.Scale).Range.Minimum + (CType(WaveformGraph1.XAxes(0), NationalInstruments.UI.Scale).Range.Maximum - CType(WaveformGraph1.XAxes(0), NationalInstruments.UI.Scale).Range.Minimum) / 2)) Then
                    Labelgb99.Left = cLeft
                Else
                    Labelgb99.Left = CRight
                End If

            Catch ex As Exception

            End Try
        End If

    End Sub

    '声明一个工作类的委托
    Public Delegate Sub mydelegate()
End Class
