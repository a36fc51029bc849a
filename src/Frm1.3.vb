' Fits straight lines to tabulated test data and drives the graph menus for XYGraph1. Three menu
' handlers each read up to ten rows of numbered text boxes in TableLayoutPanel1, pairing a shared
' x column with one y column. Each handler keeps only rows where both values are nonzero, fits k
' and b with dataAnalysis.LineKB, draws the line, and stores its value at NumericEdit2.Value in
' one field. The other handlers pass zoom, pan, scale, grid, cursor and clear commands for graph 0
' to tormerel_graph0, run Caldata for each lit LED, and show the clock. Option Strict Off lets
' control lookups and IIf results be used without casts.
Option Compare Text
Option Explicit On
Option Strict Off

Partial Public Class Frm1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each field holds one fitted line evaluated at NumericEdit2.Value. Only the matching menu
    ''' handler below sets it, and it stays 0 until that handler has at least five usable rows.
    ''' </summary>
    Private jzS As Double, jzF As Double, jzay As Double
    ''' <summary>
    ''' Every graph menu handler calls this helper with graph index 0. It must be assigned before
    ''' any of those items is clicked, or the call throws NullReferenceException.
    ''' </summary>
    Dim tormerel_graph0 As TORMEREL_Graph_Menu

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel

    Private Sub 平均转向盘转角与车速关系图ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 平均转向盘转角与车速关系图ToolStripMenuItem.Click
        Dim k As Double, b As Double
        Dim vxl As Double(), dgj As Double()
        Dim nx As Long
        Dim txtbx As TextBox
        Dim i As Integer
        Dim temp1x As Double, temp2y As Double

        ReDim vxl(9), dgj(9)
        nx = 0
        txtbx = New Windows.Forms.TextBox
        For i = 0 To 9
            ' The x values come from TextBox41, 43, … 59 (41 + 2*i). A name lookup that finds no
            ' control returns Nothing, and reading .Text then throws.
            txtbx = TableLayoutPanel1.Controls("TextBox" & 41 + 2 * i)
            temp1x = Val(txtbx.Text)
            ' The y box for row i is TextBox9 when i=0 and TextBox29 when i=1. From i=2 on it is
            ' 29 + 20*i, so i=2 reads TextBox69.
            txtbx = TableLayoutPanel1.Controls.Item("TextBox" & IIf(i > 1, 29 + 20 * i, 9 + 20 * i))

            temp2y = Val(txtbx.Text)
            ' Val returns 0 for blank or non-numeric text, so a row is kept only when both numbers
            ' are nonzero. Kept pairs are packed from index 0, and nx counts them.
            If temp1x * temp2y <> 0 Then
                vxl(nx) = temp1x
                dgj(nx) = temp2y
                nx = nx + 1
            End If
        Next
        ' A fit needs at least five packed pairs; with fewer, the user is told there is too little
        ' data.
        If nx >= 5 Then
            ' Shrinks both arrays to the nx packed pairs so LineKB never sees the unused trailing
            ' zeros.
            ReDim Preserve vxl(nx - 1), dgj(nx - 1)
            dataAnalysis.LineKB(vxl, dgj, k, b)

            XYGraph1.Visible = True
            Me.XYGraph1.YAxes.Item(0).Caption = "平均转向盘转角 Ø,(°)"
            ' Draws the fit as a segment from x=0 to x=80, then limits the axis to 30–80. For
            ' example, k=0.5 and b=2 give a segment from (0,2) to (80,42).
            XYGraph1.PlotXY(0, b)
            XYGraph1.PlotXYAppend(80, 80 * k + b)
            XYGraph1.XAxes(0).Range = New NationalInstruments.UI.Range(30, 80)
            ' With NumericEdit2.Value = 60, k = 0.5 and b = 2, jzS becomes 0.5*60 + 2 = 32.
            jzS = NumericEdit2.Value * k + b

        Else
            MsgBox("导入的数据不够进行关系图分析!")
        End If
    End Sub
    Private Sub 平均ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 平均ToolStripMenuItem.Click
        Dim k As Double, b As Double
        Dim dgj As Double(), sxj As Double()
        Dim nx As Long
        Dim txtbx As TextBox
        Dim i As Integer
        Dim temp1x As Double, temp2y As Double

        ReDim dgj(9), sxj(9)
        nx = 0
        txtbx = New Windows.Forms.TextBox
        For i = 0 To 9
            txtbx = TableLayoutPanel1.Controls("TextBox" & 41 + 2 * i)
            temp1x = Val(txtbx.Text)
            ' Uses the same row layout, but the y boxes are shifted by 10: TextBox19 for i=0,
            ' TextBox39 for i=1, then 39 + 20*i, so i=2 reads TextBox79.
            txtbx = TableLayoutPanel1.Controls.Item("TextBox" & IIf(i > 1, 39 + 20 * i, 19 + 20 * i))

            temp2y = Val(txtbx.Text)
            If temp1x * temp2y <> 0 Then
                dgj(nx) = temp1x
                sxj(nx) = temp2y
                nx = nx + 1
            End If
        Next
        If nx >= 5 Then
            ReDim Preserve dgj(nx - 1), sxj(nx - 1)
            dataAnalysis.LineKB(dgj, sxj, k, b)

            XYGraph1.Visible = True
            Me.XYGraph1.YAxes.Item(0).Caption = "平均车身侧倾角 Ø,(°)"
            XYGraph1.PlotXY(0, b)
            XYGraph1.PlotXYAppend(80, 80 * k + b)
            XYGraph1.XAxes(0).Range = New NationalInstruments.UI.Range(30, 80)
            ' Evaluates the fitted line at NumericEdit2.Value, as for jzS, and stores the result
            ' in jzF.
            jzF = NumericEdit2.Value * k + b
        Else
            MsgBox("导入的数据不够进行关系图分析!")
        End If

    End Sub

    Private Sub 平均侧向加速度与车速关系图ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 平均侧向加速度与车速关系图ToolStripMenuItem.Click
        Dim k As Double, b As Double
        Dim sxj As Double(), jsdx As Double()
        Dim nx As Long
        Dim txtbx As TextBox
        Dim i As Integer
        Dim temp1x As Double, temp2y As Double

        ReDim sxj(9), jsdx(9)
        nx = 0
        txtbx = New Windows.Forms.TextBox
        For i = 0 To 9
            txtbx = TableLayoutPanel1.Controls("TextBox" & 41 + 2 * i)
            temp1x = Val(txtbx.Text)
            ' Here the switch happens at i>=1: TextBox24 for i=0, then 44 + 20*i, so i=1 reads
            ' TextBox64 and i=2 reads TextBox84.
            txtbx = TableLayoutPanel1.Controls.Item("TextBox" & IIf(i >= 1, 44 + 20 * i, 24 + 20 * i))

            temp2y = Val(txtbx.Text)
            If temp1x * temp2y <> 0 Then
                sxj(nx) = temp1x
                jsdx(nx) = temp2y
                nx = nx + 1
            End If
        Next
        If nx >= 5 Then
            ReDim Preserve sxj(nx - 1), jsdx(nx - 1)
            dataAnalysis.LineKB(sxj, jsdx, k, b)

            XYGraph1.Visible = True
            Me.XYGraph1.YAxes.Item(0).Caption = "平均侧向加速度 ay,m/s^2"
            XYGraph1.PlotXY(0, b)
            XYGraph1.PlotXYAppend(80, 80 * k + b)
            XYGraph1.XAxes(0).Range = New NationalInstruments.UI.Range(30, 80)
            jzay = NumericEdit2.Value * k + b
        Else
            MsgBox("导入的数据不够进行关系图分析!")
        End If
    End Sub
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim k As Double, b As Double
        Dim sxj As Double(), jsdx As Double()
        sxj = New Double() {1, 2, 4}
        jsdx = New Double() {-1.7, 1.5, 7.9}
        dataAnalysis.LineKB(sxj, jsdx, b, k)
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer
        Dim led0 As NationalInstruments.UI.WindowsForms.Led
        For i = 0 To 9
            ' Reads Led1 to Led10 from GroupBox1. The implicit conversion to Led throws
            ' InvalidCastException if the named control is another type.
            led0 = Me.GroupBox1.Controls.Item("Led" & i + 1)
            If led0.Value = True Then
                ' Caldata receives the 1-based LED number, so a lit Led3 calls Caldata(3).
                Call Caldata(i + 1)
            End If
        Next
    End Sub
    Private Sub 满幅显示ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 满幅显示ToolStripMenuItem.Click
        ' Passing "XY" autoscales both axes of graph 0; the 自动范围 and 自动 handlers pass only "x" or
        ' "Y".
        tormerel_graph0.AutoScale("XY", 0)
    End Sub
    Private Sub XToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XToolStripMenuItem2.Click
        ' The axis string picks which axis to zoom: "x" here, "y" and "xy" in the handlers below.
        tormerel_graph0.ZoomXY("x", 0)
    End Sub
    Private Sub Y放大ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Y放大ToolStripMenuItem.Click
        tormerel_graph0.ZoomXY("y", 0)
    End Sub
    Private Sub XToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XToolStripMenuItem1.Click
        tormerel_graph0.PanXY("X", 0)
    End Sub
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        tormerel_graph0.AddCursors(2, Drawing.Color.FromArgb(255, 0, 255), 0)
    End Sub
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Under Option Strict Off, Now is converted to text in the current culture. Item 2 is the
        ' third item of StatusStrip1.
        Me.StatusStrip1.Items.Item(2).Text = Now
    End Sub
    Private Sub Y方向平移ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Y方向平移ToolStripMenuItem.Click
        tormerel_graph0.PanXY("y", 0)
    End Sub
    Private Sub XYToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XYToolStripMenuItem.Click
        tormerel_graph0.ZoomXY("xy", 0)
    End Sub
    Private Sub XY平移ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XY平移ToolStripMenuItem.Click
        tormerel_graph0.PanXY("XY", 0)
    End Sub
    Private Sub 网格开关ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 网格开关ToolStripMenuItem.Click
        tormerel_graph0.GridOnOff(0)
    End Sub
    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        ' Removes the plotted data of graph 0; the fields jzS, jzF and jzay keep their values.
        tormerel_graph0.ClearData(0)
    End Sub
    Private Sub 自动范围ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 自动范围ToolStripMenuItem.Click
        tormerel_graph0.AutoScale("x", 0)
    End Sub
    Private Sub 指定范围ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 指定范围ToolStripMenuItem.Click
        ' Sets the x range of graph 0; the handler below does the same for "Y".
        tormerel_graph0.SetRange("x", 0)
    End Sub
    Private Sub 自动ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 自动ToolStripMenuItem.Click
        tormerel_graph0.AutoScale("Y", 0)
    End Sub
    Private Sub 指定范围ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 指定范围ToolStripMenuItem1.Click
        tormerel_graph0.SetRange("Y", 0)
    End Sub
End Class
