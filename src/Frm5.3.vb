' Drives a data-analysis form built around two graphs: WaveformGraph1 for three imported channels
' and complexGraph for a live complex-valued trace. Most menu handlers check whether complexGraph
' is visible and send the same command to tormerel_graph1 (which wraps complexGraph) or
' tormerel_graph0 (which wraps WaveformGraph1). Form1_Load must run first, because it creates both
' wrappers and restores the data-column settings. Importing data publishes this form's controls
' into the shared fenxi_ fields before checking the import result. A timer appends one generated
' complex sample per tick.
Option Compare Text
Imports System.Math
Imports System.Threading
Imports System.Threading.Thread
Imports System.Windows.Forms
Imports NationalInstruments.ComplexDouble
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms
Imports NationalInstruments.VisualBasic
Imports NationalInstruments.Analysis.Math

Partial Public Class Frm5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the upper torque limit; Form1_Load fills it from the TorqHi setting.
    ''' </summary>
    Private WithEvents NumericEdit2 As NationalInstruments.UI.WindowsForms.NumericEdit
    ''' <summary>
    ''' Holds the lower torque limit; Form1_Load fills it from the TorqLo setting.
    ''' </summary>
    Private WithEvents NumericEdit3 As NationalInstruments.UI.WindowsForms.NumericEdit

    ''' <summary>
    ''' Opens the PDF in the bzdoc folder under the startup path with the shell's default viewer;
    ''' this throws if the file is missing.
    ''' </summary>
    Private Sub ToolStripMenuItem6_Click( ByVal  sender As Object,  ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        Dim filename As String = Application.StartupPath & "\bzdoc\5.pdf"
        Process.Start(filename)
    End Sub

    Private Sub 满幅显示ToolStripMenuItem_Click(ByVal  sender As Object,  ByVal e As System.EventArgs) Handles 满幅显示ToolStripMenuItem.Click
        ' Every graph-menu handler below uses this same test, so a command always goes to the
        ' graph the user can currently see.
        If complexGraph.Visible = False Then
            tormerel_graph0.AutoScale("xy", 0)
        Else
            tormerel_graph1.AutoScale("xy", 0)
        End If
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only when called or attached elsewhere.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click( ByVal  sender As Object,  ByVal e As System.EventArgs)
        If complexGraph.Visible = False Then
            tormerel_graph0.ClearCursors(0)
        Else
            tormerel_graph1.ClearCursors(0)
        End If

    End Sub

    Private Sub XToolStripMenuItem1_Click(ByVal  sender As Object,  ByVal e As System.EventArgs) Handles XToolStripMenuItem1.Click
        If complexGraph.Visible = False Then
            tormerel_graph0.PanXY("x", 0)
        Else
            tormerel_graph1.PanXY("x", 0)
        End If

    End Sub

    Private Sub Y方向平移ToolStripMenuItem_Click(ByVal  sender As Object,  ByVal e As System.EventArgs) Handles Y方向平移ToolStripMenuItem.Click
        If complexGraph.Visible = False Then
            tormerel_graph0.PanXY("y", 0)
        Else
            tormerel_graph1.PanXY("y", 0)
        End If

    End Sub

    Private Sub XY平移ToolStripMenuItem_Click(ByVal  sender As Object,  ByVal e As System.EventArgs) Handles XY平移ToolStripMenuItem.Click
        If complexGraph.Visible = False Then
            tormerel_graph0.PanXY("XY", 0)
        Else
            tormerel_graph1.PanXY("XY", 0)
        End If

    End Sub

    Private Sub XToolStripMenuItem2_Click(ByVal  sender As Object,  ByVal e As System.EventArgs) Handles XToolStripMenuItem2.Click
        If complexGraph.Visible = False Then
            tormerel_graph0.ZoomXY("x", 0)
        Else
            tormerel_graph1.ZoomXY("x", 0)
        End If

    End Sub

    Private Sub Y放大ToolStripMenuItem_Click(ByVal  sender As Object,  ByVal e As System.EventArgs) Handles Y放大ToolStripMenuItem.Click
        If complexGraph.Visible = False Then
            tormerel_graph0.ZoomXY("Y", 0)
        Else
            tormerel_graph1.ZoomXY("Y", 0)
        End If

    End Sub

    Private Sub XYToolStripMenuItem_Click(ByVal  sender As Object,  ByVal e As System.EventArgs) Handles XYToolStripMenuItem.Click
        If complexGraph.Visible = False Then
            tormerel_graph0.ZoomXY("XY", 0)
        Else
            tormerel_graph1.ZoomXY("XY", 0)
        End If

    End Sub

    Private Sub 网格开关ToolStripMenuItem_Click(ByVal  sender As Object,  ByVal e As System.EventArgs) Handles 网格开关ToolStripMenuItem.Click
        If complexGraph.Visible = False Then
            tormerel_graph0.GridOnOff(0)
        Else
            tormerel_graph1.GridOnOff(0)
        End If

    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal  sender As Object,  ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        If complexGraph.Visible = False Then
            tormerel_graph0.ClearData(0)
        Else
            tormerel_graph1.ClearData(0)
        End If

    End Sub

    Private Sub 自动范围ToolStripMenuItem_Click(ByVal  sender As Object,  ByVal e As System.EventArgs) Handles 自动范围ToolStripMenuItem.Click
        If complexGraph.Visible = False Then
            tormerel_graph0.AutoScale("x", 0)
        Else
            tormerel_graph1.AutoScale("x", 0)
        End If

    End Sub

    Private Sub 指定范围ToolStripMenuItem_Click(ByVal  sender As Object,  ByVal e As System.EventArgs) Handles 指定范围ToolStripMenuItem.Click
        If complexGraph.Visible = False Then
            tormerel_graph0.SetRange("x", 0)
        Else
            tormerel_graph1.SetRange("x", 0)
        End If

    End Sub

    Private Sub 自动ToolStripMenuItem_Click(ByVal  sender As Object,  ByVal e As System.EventArgs) Handles 自动ToolStripMenuItem.Click
        If complexGraph.Visible = False Then
            tormerel_graph0.AutoScale("y", 0)
        Else
            tormerel_graph1.AutoScale("y", 0)
        End If

    End Sub

    Private Sub 指定范围ToolStripMenuItem1_Click(ByVal  sender As Object,  ByVal e As System.EventArgs) Handles 指定范围ToolStripMenuItem1.Click
        If complexGraph.Visible = False Then
            tormerel_graph0.SetRange("y", 0)
        Else
            tormerel_graph1.SetRange("y", 0)
        End If

    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal  sender As Object,  ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click

        If complexGraph.Visible = False Then
            tormerel_graph0.AddCursors(2, Color.FromArgb(255, 0, 255), 0)
        Else
            tormerel_graph1.AddCursors(2, Color.FromArgb(255, 0, 255), 0)
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal  sender As Object,  ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Writes the current date and time into the third status-strip item on every tick.
        StatusStrip1.Items.Item(2).Text = Now()
    End Sub
    Private Sub 开始ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub LiulanToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub Renewpath()
    End Sub
    Private Sub SaveHead()

    End Sub
    Private Sub Frm5_FormClosed(ByVal  sender As Object,  ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Reuses the Button2_Click_1 handler, so closing the form goes through the same path as
        ' that button.
        Button2_Click_1(sender, e)
    End Sub

    Private Sub Form1_Load(ByVal  sender As System.Object,  ByVal e As System.EventArgs) Handles MyBase.Load
        tormerel_graph0 = New TORMEREL_Graph_Menu(WaveformGraph1)
        tormerel_graph1 = New TORMEREL_Graph_Menu(complexGraph)
        StatusStrip1.Items.Item(0).Text = "请导入要进行处理的数据！"
        If My.Settings.AutoName <> "" Then
            Me.Text = Me.Text & "   当前车辆名称：" & My.Settings.AutoName
        End If
        Dim rect As Rectangle = Screen.PrimaryScreen.Bounds
        ' Screens wider than 1024 pixels get a centred normal window; narrower screens get a
        ' maximized window.
        If rect.Width > 1024 Then
            Me.WindowState = FormWindowState.Normal
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
        ' Must come after both TORMEREL_Graph_Menu objects are created, because the cursor handler
        ' calls one of them.
        ToolStripMenuItem4_Click(sender, e)
        Renewpath()
        ' Reading the settings may throw; in that case the fixed column positions 10, 11 and 4 are
        ' used instead.
        Try
            DataLoc(0) = My.Settings.S50
            DataLoc(1) = My.Settings.S51
            DataLoc(2) = My.Settings.S52
        Catch ex As Exception
            DataLoc(0) = 10
            DataLoc(1) = 11
            DataLoc(2) = 4
        End Try
        ' These tags name the three plots (torque, angle and speed). The cursor label below reads
        ' the plots in this same order.
        Me.WaveformGraph1.Plots(0).Tag = "方向盘力矩"
        Me.WaveformGraph1.Plots(1).Tag = "方向盘转角"
        Me.WaveformGraph1.Plots(2).Tag = "汽车前进速度"
        ' Val returns 0 for a setting that is not numeric, so a bad AutoFXP value shows as zero
        ' instead of throwing.
        NumericEdit1.Value = Val(My.Settings.AutoFXP)
        NumericEdit2.Value = My.Settings.TorqHi
        NumericEdit3.Value = My.Settings.TorqLo
    End Sub

    Private Sub WaveformGraph1_CursorChanged(ByVal  sender As Object,  ByVal e As System.EventArgs) Handles WaveformGraph1.CursorChanged
        ' The readout label is shown only while the graph's pointer is the hand or the left-right
        ' resize shape.
        If WaveformGraph1.Cursor.Handle = Cursors.Hand.Handle Or WaveformGraph1.Cursor.Handle = Cursors.SizeWE.Handle Then
            Labelgb99.Visible = True
        Else
            Labelgb99.Visible = False
        End If
    End Sub

    Private Sub WaveformGraph1_MouseDown(ByVal  sender As Object,  ByVal e As System.Windows.Forms.MouseEventArgs) Handles WaveformGraph1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Opens the menu at the last point recorded by PlotAreaMouseMove, in pixels relative
            ' to WaveformGraph1, not at e.Location.
            ContextMenuStrip1.Show(WaveformGraph1, xmouse, ymouse)
        End If
    End Sub

    Private Sub WaveformGraph1_PlotAreaMouseMove(ByVal  sender As Object,  ByVal e As System.Windows.Forms.MouseEventArgs) Handles WaveformGraph1.PlotAreaMouseMove
        Dim xRange As Range = WaveformGraph1.XAxes(0).Range
        Dim xMin, xMax As Double
        xMin = xRange.Minimum
        xMax = xRange.Maximum
        ' PointToVirtual gives the position as a fraction of the plot area, so the data value is
        ' the minimum plus that fraction of the span. For example, on an X range of 0 to 1000, a
        ' fraction of 0.25 gives 250.
        Dim locInPlotspace1 As PointF = WaveformGraph1.PointToVirtual(e.Location)
        Dim location1 As Double = xMin + locInPlotspace1.X * (xMax - xMin)

        Dim YRange As Range = WaveformGraph1.YAxes(0).Range
        Dim yMin, yMax As Double
        yMin = YRange.Minimum
        yMax = YRange.Maximum
        Dim LocInPlotspace2 As PointF = WaveformGraph1.PointToVirtual(e.Location)
        Dim Location2 As Double = yMin + LocInPlotspace2.Y * (yMax - yMin)
        xmouse = e.X
        ymouse = e.Y
        ' X is shown as a whole number and Y with two decimals.
        ToolStripStatusLabel1.Text = "X:" & Location1.ToString("0") & " " & "Y:" & Location2.ToString("0.00")
        Dim labelstr As String
        Dim stringleft99 As Integer
        stringleft99 = 66
        Dim stringleft98 As Integer
        stringleft98 = 635
        labelstr = ""
        ' The readout is updated only while the left button is held and the pointer has one of the
        ' two shapes tested in WaveformGraph1_CursorChanged.
        If (MouseButtons = Windows.Forms.MouseButtons.Left) And (WaveformGraph1.Cursor.Handle = Cursors.Hand.Handle Or WaveformGraph1.Cursor.Handle = Cursors.SizeWE.Handle) Then
            Try
                Dim yvalue, jj As Integer
                Dim yindex, xvalue As Double
                WaveformGraph1.Plots(0).GetDataPoint(Location1, xvalue, yindex)
                ' Both cursor positions are stored in Integer variables, so a fractional cursor
                ' position is rounded before the comparison.
                jj = WaveformGraph1.Cursors(0).XPosition   'Cursor1位置
                yvalue = WaveformGraph1.Cursors(1).XPosition   'Cursor2位置
                ' Picks whichever of the two cursors is nearer the data point under the mouse, and
                ' stores its position in that cursor's Tag.
                If Abs(jj - xvalue) < Abs(yvalue - xvalue) Then
                    xvalue = jj
                    WaveformGraph1.Cursors(0).Tag = jj
                Else
                    xvalue = yvalue
                    WaveformGraph1.Cursors(1).Tag = yvalue
                End If
                labelstr &= "X:" & xvalue.ToString("0.000") & vbCrLf
                ' dx is the distance between the two cursors, whichever one was picked.
                labelstr &= "dx:" & Abs(yvalue - jj).ToString("0.000") & vbCrLf
                ' Reads each of the three plots at the chosen cursor position and adds one line
                ' per channel to the label text.
                WaveformGraph1.Plots(0).GetDataPoint(xvalue, xvalue, yindex)
                labelstr &= "力矩:" & yindex.ToString("0.000") & vbCrLf
                WaveformGraph1.Plots(1).GetDataPoint(xvalue, xvalue, yindex)
                labelstr &= "转角:" & yindex.ToString("0.000") & vbCrLf
                WaveformGraph1.Plots(2).GetDataPoint(xvalue, xvalue, yindex)
                labelstr &= "车速:" & yindex.ToString("0.000") & vbCrLf
                Labelgb99.Text = labelstr
                ' The label is placed on the half of the plot away from the pointer. For example,
                ' on a range of 0 to 100, a pointer at 70 is past the midpoint 50, so the label
                ' goes to left 66.
                If Location1 > WaveformGraph1.XAxes(0).Range.Minimum + (WaveformGraph1.XAxes(0).Range.Maximum - WaveformGraph1.XAxes(0).Range.Minimum) / 2 Then
                    Labelgb99.Left = stringleft99
                Else
                    Labelgb99.Left = stringleft98
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub DrawData(ByVal i As Integer)
        Dim tempData(,) As Double = New Double(,) {}
        GetData(i, tempData)
        ' GetLength(1) is the number of samples per row; data with fewer than two samples leaves
        ' the graph unchanged.
        If tempData.GetLength(1) < 2 Then Exit Sub

        WaveformGraph1.ClearData()
        WaveformGraph1.Caption = "第" & i & "次的数据"

        ' PlotYMultiple draws each row of tempData as a separate plot.
        WaveformGraph1.PlotYMultiple(tempData)


    End Sub

    Private Sub 所有数据ToolStripMenuItem_Click(ByVal  sender As Object,  ByVal e As System.EventArgs) Handles 所有数据ToolStripMenuItem.Click
        fenxi_graph = WaveformGraph1
        fenxi_complexGraph = complexGraph
        fenxi_tormerel_graph0 = tormerel_graph0
        fenxi_StatusStrip = StatusStrip1
        fenxi_led(1) = Led4
        fenxi_led(2) = Led5
        fenxi_led(3) = Led6
        fenxi_button(1) = button12
        fenxi_button(2) = Button13
        fenxi_button(3) = Button14
        ' Maps fenxi_textbox(1) through fenxi_textbox(24) to TextBox14 through TextBox37; for
        ' example, i = 1 gives TextBox14.
        For i = 1 To 24
            Dim tempTextBox As TextBox = CType(TableLayoutPanel2.Controls("TextBox" & i + 13), Windows.Forms.TextBox)
            fenxi_textbox(i) = tempTextBox
        Next

        ' A result of 1 stops without a message, and 2 reports an error. A result of 0, or any
        ' other value, goes on to store the settings.
        Select Case DataIn(5)
            Case 0
            Case 1
                Exit Sub
            Case 2
                MsgBox("文件导入错误！")
                Exit Sub
        End Select

        Numericdt.Value = fenxi_dt
        plotTimer.Enabled = False


        ' The column positions are saved only after a successful import, so the next Form1_Load
        ' restores them.
        My.Settings.S50 = DataLoc(0)
        My.Settings.S51 = DataLoc(1)
        My.Settings.S52 = DataLoc(2)
        My.Settings.Save()
        isOrigDataPlots = True
    End Sub

    Private Sub plotTimer_Tick(ByVal  sender As System.Object,  ByVal e As System.EventArgs) Handles plotTimer.Tick

        PlotDataAppend()

    End Sub

    Private Sub PlotDataAppend()

        ' Each tick adds exactly one complex sample to the live trace.
        Dim numberOfSamples As Integer = 1
        Dim startPoint As Integer = lastPoint
        Dim realPart() As Double = GenerateSineWave(numberOfSamples, 1, 10, 1000.0, 0, startPoint)
        ' Resets startPoint because the first GenerateSineWave call advanced it; both parts must
        ' use the same sample index.
        startPoint = lastPoint
        ' The imaginary part runs at twice the frequency of the real part. At 1000 samples per
        ' second, the real part repeats every 100 samples and the imaginary part every 50, giving
        ' a closed figure.
        Dim imaginaryPart() As Double = GenerateSineWave(numberOfSamples, 1, 20, 1000.0, 0, startPoint)
        Dim data() As NationalInstruments.ComplexDouble = GenerateComplexData(realPart, imaginaryPart)

        complexGraph.PlotComplexAppend(data)
        ' lastPoint advances by one, so the next tick continues the waves without a phase jump.
        lastPoint = startPoint


    End Sub

    Private Function GenerateComplexData(ByVal realPart() As Double, ByVal imaginaryPart() As Double) As NationalInstruments.ComplexDouble()
        ' ComposeArray pairs the two arrays element by element into complex values.
        Return NationalInstruments.ComplexDouble.ComposeArray(realPart, imaginaryPart)
    End Function

    Private Function GenerateSineWave(ByVal numberOfSamples As Integer, ByVal amplitude As Double, ByVal frequency As Double, ByVal samplingRate As Double, ByVal phase As Double, ByRef initialPoint As Integer) As Double()
        If numberOfSamples < 0 Then
            Throw New ArgumentOutOfRangeException("xRange")
        End If
        If amplitude < 0 Then
            Throw New ArgumentOutOfRangeException("yRange")
        End If

        ' w is the phase step per sample in radians. For example, a frequency of 10 at a rate of
        ' 1000 gives 2π/100, about 0.0628.
        Dim w As Double = 2 * PI * frequency / samplingRate
        ' When numberOfSamples is 0 this declares data(-1), which is an empty array.
        Dim data(numberOfSamples - 1) As Double
        For i As Integer = 0 To numberOfSamples - 1
            ' With frequency 10, rate 1000 and initialPoint 25, the angle is π/2, so the sample
            ' equals the amplitude.
            data(i) = amplitude * Sin((w * (i + initialPoint)) + phase)
        Next
        ' initialPoint is passed ByRef and moved past the generated samples, so the caller can
        ' continue the waveform.
        initialPoint += numberOfSamples
        Return data
    End Function
    Private Sub ToolStripMenuItem7_Click(ByVal  sender As Object,  ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        complexGraph.ClearData()
        SetComplexGraph(True)
        ' Each click switches the timer on or off. lastPoint is not reset here, so a restarted
        ' trace continues from where it stopped.
        plotTimer.Enabled = Not (plotTimer.Enabled)
    End Sub
    ''' <summary>
    ''' Joins each row of Data1, Data2 and Data3 end to end into one plot. For example, rows of 100,
    ''' 50 and 80 samples give a 230-point plot in which Data2 starts at index 100.
    ''' </summary>
    Private Sub Display3all(ByVal i As Integer)
        WaveformGraph1.ClearData()
        Dim tempArray(), tempArray1() As Double
        ' Row 0 feeds plot 0, row 1 feeds plot 1 and row 2 feeds plot 2, following the order of
        ' the plot tags set in Form1_Load.
        tempArray1 = ArrayOperation.CopyRow(Data1, 0)
        tempArray = tempArray1
        tempArray1 = ArrayOperation.CopyRow(Data2, 0)
        tempArray = ArrayOperation.Concatenate(tempArray, tempArray1)
        tempArray1 = ArrayOperation.CopyRow(Data3, 0)
        tempArray = ArrayOperation.Concatenate(tempArray, tempArray1)
        WaveformGraph1.Plots(0).PlotY(tempArray)

        tempArray1 = ArrayOperation.CopyRow(Data1, 1)
        tempArray = tempArray1
        tempArray1 = ArrayOperation.CopyRow(Data2, 1)
        tempArray = ArrayOperation.Concatenate(tempArray, tempArray1)
        tempArray1 = ArrayOperation.CopyRow(Data3, 1)
        tempArray = ArrayOperation.Concatenate(tempArray, tempArray1)
        WaveformGraph1.Plots(1).PlotY(tempArray)

        tempArray1 = ArrayOperation.CopyRow(Data1, 2)
        tempArray = tempArray1
        tempArray1 = ArrayOperation.CopyRow(Data2, 2)
        tempArray = ArrayOperation.Concatenate(tempArray, tempArray1)
        tempArray1 = ArrayOperation.CopyRow(Data3, 2)
        tempArray = ArrayOperation.Concatenate(tempArray, tempArray1)
        WaveformGraph1.Plots(2).PlotY(tempArray)

    End Sub
End Class
