' Keeps up to eleven graph controls in a late-bound array and applies menu actions to the one
' chosen by Ngraph: clipboard copy, autoscaling, pan and zoom modes, grid toggling, cursor setup
' and typed-in axis ranges. The constructor fills slot 0 and SetGraph fills the others, and a slot
' must be filled before any method uses it. Option Compare Text makes every string test here
' case-insensitive, so "Xy" matches "XY" too.
Option Compare Text
Imports NationalInstruments
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms

Public Class TORMEREL_Graph_Menu
    ''' <summary>
    ''' Eleven slots, indices 0 to 10, typed Object so every graph member is resolved at run time.
    ''' </summary>
    Private WaveFormGraph1(10) As Object


    ''' <summary>
    ''' With White, the copied image gets a white plot area and, for a single plot, a black trace.
    ''' Afterwards the plot area is set to Black whatever it was before, and the trace gets its
    ''' saved colour back.
    ''' </summary>
    Public Sub CopyGraph(Optional ByVal White As Boolean = True, Optional ByVal Ngraph As Integer = 0)
        If White = True Then
            ' This is read back only under the same one-plot test that fills it.
            Dim color As System.Drawing.Color
            WaveFormGraph1(Ngraph).PlotAreaColor = Drawing.Color.White
            If WaveFormGraph1(Ngraph).Plots.Count = 1 Then
                color = WaveFormGraph1(Ngraph).Plots(0).LineColor
                WaveFormGraph1(Ngraph).Plots(0).LineColor = Drawing.Color.Black
            End If
            Clipboard.Clear()
            Clipboard.SetImage(WaveFormGraph1(Ngraph).ToImage())
            WaveFormGraph1(Ngraph).PlotAreaColor = Drawing.Color.Black
            If WaveFormGraph1(Ngraph).Plots.Count = 1 Then
                WaveFormGraph1(Ngraph).Plots(0).LineColor = color
            End If
        Else
            Clipboard.Clear()
            Clipboard.SetImage(WaveFormGraph1(Ngraph).ToImage())
        End If
    End Sub

    Public Sub AutoScale(ByVal x As String, Optional ByVal Ngraph As Integer = 0)
        Dim i As Integer

        ' Each axis is set to AutoScaleExact and then AutoScaleLoose, so it ends in loose
        ' autoscaling. A string other than X, Y or XY changes nothing.
        If x = "X" Or x = "x" Then
            For i = 0 To WaveFormGraph1(Ngraph).XAxes.Count - 1
                WaveFormGraph1(Ngraph).XAxes(i).Mode = NationalInstruments.UI.AxisMode.AutoScaleExact
                WaveFormGraph1(Ngraph).XAxes(i).Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
            Next
        ElseIf x = "Y" Or x = "y" Then
            For i = 0 To WaveFormGraph1(Ngraph).YAxes.Count - 1
                WaveFormGraph1(Ngraph).YAxes(i).Mode = NationalInstruments.UI.AxisMode.AutoScaleExact
                WaveFormGraph1(Ngraph).YAxes(i).Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
            Next
        ElseIf x = "XY" Or x = "xy" Then
            For i = 0 To WaveFormGraph1(Ngraph).XAxes.Count - 1
                WaveFormGraph1(Ngraph).XAxes(i).Mode = NationalInstruments.UI.AxisMode.AutoScaleExact
                WaveFormGraph1(Ngraph).XAxes(i).Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
            Next
            For i = 0 To WaveFormGraph1(Ngraph).YAxes.Count - 1
                WaveFormGraph1(Ngraph).YAxes(i).Mode = NationalInstruments.UI.AxisMode.AutoScaleExact
                WaveFormGraph1(Ngraph).YAxes(i).Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
            Next
        End If
    End Sub



    Public Sub ClearCursors(Optional ByVal Ngraph As Integer = 0)
        WaveFormGraph1(Ngraph).Cursors.Clear()
        ' Sets the interaction mode to the numeric value 0.
        WaveFormGraph1(Ngraph).InteractionMode = 0
    End Sub

    Public Sub AddCursors(ByVal Num As Integer, ByVal LineColor As Color, Optional ByVal Ngraph As Integer = 0)
        Dim i, j As Integer

        ' If clearing fails, for example on an empty slot, the method returns without adding
        ' cursors.
        Try
            WaveFormGraph1(Ngraph).Cursors.Clear()
        Catch ex As Exception
            Exit Sub
        End Try
        Try
            ' Num = 0 leaves the graph with no cursors.
            If Num = 0 Then Exit Sub
            For i = 1 To Num
                WaveFormGraph1(Ngraph).Cursors.Add(New NationalInstruments.UI.XYCursor())
                WaveFormGraph1(Ngraph).Cursors(i - 1).SnapMode = NationalInstruments.UI.CursorSnapMode.Floating
                WaveFormGraph1(Ngraph).InteractionModeDefault = NationalInstruments.UI.GraphDefaultInteractionMode.DragCursor
                WaveFormGraph1(Ngraph).Cursors.Item(i - 1).Color = LineColor
                WaveFormGraph1(Ngraph).Cursors.Item(i - 1).HorizontalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
                ' On axis 0 ranges of 0 to 120, the first cursor sits at (10, 10). Every later
                ' cursor shares (106.67, 110), which is a ninth of the X span from the X maximum
                ' and a twelfth of the Y span from the Y maximum.
                If i = 1 Then
                    WaveFormGraph1(Ngraph).Cursors.Item(i - 1).XPosition = WaveFormGraph1(Ngraph).XAxes(0).Range.Minimum + (WaveFormGraph1(Ngraph).XAxes(0).Range.Maximum - WaveFormGraph1(Ngraph).XAxes(0).Range.Minimum) / 12
                    WaveFormGraph1(Ngraph).Cursors.Item(i - 1).yPosition = WaveFormGraph1(Ngraph).yAxes(0).Range.Minimum + (WaveFormGraph1(Ngraph).yAxes(0).Range.Maximum - WaveFormGraph1(Ngraph).yAxes(0).Range.Minimum) / 12
                Else
                    WaveFormGraph1(Ngraph).Cursors.Item(i - 1).XPosition = WaveFormGraph1(Ngraph).XAxes(0).Range.maximum - (WaveFormGraph1(Ngraph).XAxes(0).Range.Maximum - WaveFormGraph1(Ngraph).XAxes(0).Range.Minimum) / 9
                    WaveFormGraph1(Ngraph).Cursors.Item(i - 1).YPosition = WaveFormGraph1(Ngraph).YAxes(0).Range.maximum - (WaveFormGraph1(Ngraph).yAxes(0).Range.Maximum - WaveFormGraph1(Ngraph).yAxes(0).Range.Minimum) / 12
                End If
                ' The tag stores the starting X position rounded to a whole number.
                WaveFormGraph1(Ngraph).Cursors(i - 1).Tag = CLng(WaveFormGraph1(Ngraph).Cursors(i - 1).XPosition)
                ' The cursor snaps to the first plot with more than one Y point. If there is none,
                ' it stays Floating.
                For j = 0 To WaveFormGraph1(Ngraph).Plots.Count - 1
                    If WaveFormGraph1(Ngraph).Plots(j).GetYData().Length > 1 Then
                        WaveFormGraph1(Ngraph).Cursors(i - 1).Plot = WaveFormGraph1(Ngraph).Plots(j)
                        WaveFormGraph1(Ngraph).Cursors(i - 1).SnapMode = NationalInstruments.UI.CursorSnapMode.NearestPoint
                        Exit For
                    End If
                Next j
            Next i
            ' An exception above skips this line and keeps the cursors added so far.
            WaveFormGraph1(Ngraph).InteractionMode = NationalInstruments.UI.GraphInteractionModes.DragCursor

        Catch ex As Exception

        End Try

    End Sub

    Public Sub PanXY(Optional ByVal xy As String = "XY", Optional ByVal Ngraph As Integer = 0)
        ' A string that matches no case leaves the default interaction mode unchanged.
        Select Case xy
            Case "XY", "xy"
                WaveFormGraph1(Ngraph).InteractionModeDefault = NationalInstruments.UI.GraphDefaultInteractionMode.PanXY
            Case "X", "x"
                WaveFormGraph1(Ngraph).InteractionModeDefault = NationalInstruments.UI.GraphDefaultInteractionMode.PanX
            Case "Y", "y"
                WaveFormGraph1(Ngraph).InteractionModeDefault = NationalInstruments.UI.GraphDefaultInteractionMode.PanY
        End Select
    End Sub

    Public Sub ZoomXY(Optional ByVal xy As String = "XY", Optional ByVal Ngraph As Integer = 0)
        Select Case xy
            Case "XY", "xy"
                WaveFormGraph1(Ngraph).InteractionModeDefault = NationalInstruments.UI.GraphDefaultInteractionMode.ZoomXY
            Case "X", "x"
                WaveFormGraph1(Ngraph).InteractionModeDefault = NationalInstruments.UI.GraphDefaultInteractionMode.ZoomX
            Case "Y", "y"
                WaveFormGraph1(Ngraph).InteractionModeDefault = NationalInstruments.UI.GraphDefaultInteractionMode.ZoomY
        End Select
    End Sub

    Public Sub GridOnOff(Optional ByVal Ngraph As Integer = 0)
        ' Each grid flag on axis 0 is inverted on its own, so major and minor grids that differ
        ' keep differing.
        WaveFormGraph1(Ngraph).XAxes(0).MajorDivisions.GridVisible = Not WaveFormGraph1(Ngraph).XAxes(0).MajorDivisions.GridVisible
        WaveFormGraph1(Ngraph).XAxes(0).MinorDivisions.GridVisible = Not WaveFormGraph1(Ngraph).XAxes(0).MinorDivisions.GridVisible
        WaveFormGraph1(Ngraph).YAxes(0).MajorDivisions.GridVisible = Not WaveFormGraph1(Ngraph).YAxes(0).MajorDivisions.GridVisible
        WaveFormGraph1(Ngraph).YAxes(0).MinorDivisions.GridVisible = Not WaveFormGraph1(Ngraph).YAxes(0).MinorDivisions.GridVisible
    End Sub

    Public Sub ClearData(Optional ByVal Ngraph As Integer = 0)
        WaveFormGraph1(Ngraph).ClearData()
    End Sub

    Public Sub ShowCursorLabel(Optional ByVal Ngraph As Integer = 0)
        Dim i, imax As Integer

        ' With no cursors imax is -1 and the loop body never runs.
        imax = WaveFormGraph1(Ngraph).cursors.count - 1
        For i = 0 To imax
            WaveFormGraph1(Ngraph).Cursors(i).LabelVisible = Not WaveFormGraph1(Ngraph).Cursors(i).LabelVisible
        Next i
    End Sub

    Public Sub SetRange(Optional ByVal XY As String = "X", Optional ByVal Ngraph As Integer = 0)
        Dim min, max, t As Double
        Dim nrange As Range

        ' Val turns text that is not numeric, or a cancelled box, into 0.
        min = Val(InputBox("请输入上限值：", "指定范围", "10"))
        max = Val(InputBox("请输入下限值：", "指定范围", "0"))

        ' After the swap min holds the larger value. Entering 2 then 8 swaps them to min = 8 and
        ' max = 2, which gives Range(2, 8).
        If (min < max) Then
            t = min : min = max : max = t
        End If
        ' Equal entries, including two cancelled boxes that both give 0, leave the axis unchanged.
        If (min = max) Then
            Exit Sub
        End If
        nrange = New Range(max, min)

        ' Any string other than Y applies the range to X axis 0.
        If XY = "y" Or XY = "Y" Then
            WaveFormGraph1(Ngraph).yAxes(0).Range = nrange
        Else
            WaveFormGraph1(Ngraph).XAxes(0).Range = nrange
        End If
    End Sub

    Public Sub SetGraph(ByRef Graph As Object, ByVal N As Integer)
        ' Only N up to 10 is stored. Larger slots are ignored.
        If N > 10 Then Exit Sub
        WaveFormGraph1(N) = Graph
    End Sub

    Public Sub New(ByRef Graph As Object)
        ' A failure while storing the graph is swallowed, so slot 0 may stay empty.
        Try
            WaveFormGraph1(0) = Graph
        Catch ex As Exception
        End Try
    End Sub

End Class
