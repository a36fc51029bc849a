Imports Smart1000.NET
Imports tormerel_lic14
Partial Public Class Frm16
    Inherits System.Windows.Forms.Form

    Public WithEvents Numericdt As NationalInstruments.UI.WindowsForms.NumericEdit
    Public WithEvents Led1 As NationalInstruments.UI.WindowsForms.Led
    Public WithEvents Led2 As NationalInstruments.UI.WindowsForms.Led
    Public WithEvents Led3 As NationalInstruments.UI.WindowsForms.Led

    Private Sub MainMenu_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)

    End Sub

    ''' <summary>
    ''' Hide keeps this form and its data alive; FormClosed does not run here.
    ''' </summary>
    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Frm5.Show()
        Me.Hide()

    End Sub

    Private Sub 所有数据ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 所有数据ToolStripMenuItem.Click
        ' These are handed over before DataIn is called, so the import has the graph,
        ' tormerel_graph0 and status strip to work with.
        dataAnalysis.fenxi_graph = WaveformGraph1
        dataAnalysis.fenxi_tormerel_graph0 = tormerel_graph0
        dataAnalysis.fenxi_StatusStrip = StatusStrip1
        ' Only 1 and 2 stop here; 0 and any other return value fall through and load the imported
        ' data.
        Select Case dataAnalysis.DataIn(16)
            Case 0

            Case 1
                Exit Sub
            Case 2
                MsgBox("文件导入错误！")
                Exit Sub

        End Select
        ' Live plotting stops only after a usable import; on 1 or 2 the timer keeps running.
        plotTimer.Enabled = False
        ' The time step now comes from the imported data, so a zero step in the file shows in
        ' Numericdt.
        Dt = dataAnalysis.fenxi_dt
        Numericdt.Value = Dt
        XYGraph1.Visible = False
        ' DataLoc entries 0 to 4 map in order to S160 to S164; Save writes them at once rather
        ' than waiting for exit.
        My.Settings.S160 = dataAnalysis.DataLoc(0)
        My.Settings.S161 = dataAnalysis.DataLoc(1)
        My.Settings.S162 = dataAnalysis.DataLoc(2)
        My.Settings.S163 = dataAnalysis.DataLoc(3)
        My.Settings.S164 = dataAnalysis.DataLoc(4)

        My.Settings.Save()

        ' Set last, so it is true only after a successful import.
        isOrigDataPlots = True


    End Sub

    Private Sub Numericdt_AfterChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles Numericdt.AfterChangeValue
        ' Only exactly zero is flagged; any other value, negative included, resets to white.
        If Numericdt.Value = 0 Then
            Numericdt.BackColor = Color.Red
        Else
            Numericdt.BackColor = Color.White
        End If
    End Sub

    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The closed form and its FormClosedEventArgs are passed on, not a button and click
    ''' arguments, so Button15_Click_1 must not rely on those.
    ''' </summary>
    Private Sub Frm8_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Button15_Click_1(sender, e)
    End Sub

End Class
