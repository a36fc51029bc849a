Option Compare Text
''' <summary>
''' The settings dialog: the data-file format DataIn reads, the vehicle the modules and reports
''' use, and each sensor's calibration pair (value = raw * A + B). OK saves them all.
''' </summary>
Public Class FrmSet
    ' The suffixes of the A_/B_ setting pairs; each has a TextBoxA_ and a TextBoxB_ in GroupBox3.
    Private ReadOnly Pairs() As String = {"cs", "cxjsd", "zxpzj", "hbjsd", "cscqj", "zxcpj", "zxpLJ", "zxjsd", "fyj"}

    Private Sub FrmSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NameLineNum.Value = My.Settings.SNameLine
        DataLineNum.Value = My.Settings.SDataLine
        DtLineNum.Value = My.Settings.SDtLine
        DtColNum.Value = My.Settings.SDtCol
        ' A separator never saved reads as Chr(0); the program then works with a tab.
        Select Case My.Settings.chr_FG
            Case vbTab, Chr(0)
                FgCombo.SelectedIndex = 0
            Case ","
                FgCombo.SelectedIndex = 1
            Case " "
                FgCombo.SelectedIndex = 2
            Case Else
                FgCombo.SelectedIndex = 3
                FgText.Text = My.Settings.chr_FG
        End Select
        AutoReadCheck.Checked = My.Settings.AutoReadSamplerate
        SamplerateNum.Value = My.Settings.mobileSamplerate

        AutoNameText.Text = My.Settings.AutoName
        ' "0" is a car, "1" a bus or truck.
        AutoTypeCombo.SelectedIndex = IIf(My.Settings.AutoType = "1", 1, 0)
        AutoWeightText.Text = My.Settings.AutoWeight
        AutoMaxVText.Text = My.Settings.AutoMaxV
        AutoFXPText.Text = My.Settings.AutoFXP
        AutoZhouJuText.Text = My.Settings.AutoZhouJu

        For Each p As String In Pairs
            GroupBox3.Controls("TextBoxA_" & p).Text = My.Settings("A_" & p)
            GroupBox3.Controls("TextBoxB_" & p).Text = My.Settings("B_" & p)
        Next
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        My.Settings.SNameLine = NameLineNum.Value
        My.Settings.SDataLine = DataLineNum.Value
        My.Settings.SDtLine = DtLineNum.Value
        My.Settings.SDtCol = DtColNum.Value
        Select Case FgCombo.SelectedIndex
            Case 0
                My.Settings.chr_FG = vbTab
            Case 1
                My.Settings.chr_FG = ","
            Case 2
                My.Settings.chr_FG = " "
            Case Else
                My.Settings.chr_FG = FgText.Text
        End Select
        My.Settings.AutoReadSamplerate = AutoReadCheck.Checked
        My.Settings.mobileSamplerate = SamplerateNum.Value

        My.Settings.AutoName = AutoNameText.Text
        My.Settings.AutoType = CStr(AutoTypeCombo.SelectedIndex)
        My.Settings.AutoWeight = AutoWeightText.Text
        My.Settings.AutoMaxV = AutoMaxVText.Text
        My.Settings.AutoFXP = AutoFXPText.Text
        My.Settings.AutoZhouJu = AutoZhouJuText.Text

        For Each p As String In Pairs
            My.Settings("A_" & p) = GroupBox3.Controls("TextBoxA_" & p).Text
            My.Settings("B_" & p) = GroupBox3.Controls("TextBoxB_" & p).Text
        Next
        My.Settings.Save()

        ' FrmMain and FrmMainISO copy the format into dataAnalysis only in their Load, so the new
        ' one is copied here too, for the next import.
        dataAnalysis.NameLine2 = My.Settings.SNameLine
        dataAnalysis.DataLine2 = My.Settings.SDataLine
        dataAnalysis.DtLine2 = My.Settings.SDtLine
        dataAnalysis.DtCol2 = My.Settings.SDtCol
        dataAnalysis.Chr_FG = My.Settings.chr_FG

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Dispose()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Dispose()
    End Sub
End Class
