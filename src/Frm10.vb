Public Class Frm10
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Led1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led3 As NationalInstruments.UI.WindowsForms.Led

    Public Sub New()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Led1 = New NationalInstruments.UI.WindowsForms.Led
        Me.Led2 = New NationalInstruments.UI.WindowsForms.Led
        Me.Led3 = New NationalInstruments.UI.WindowsForms.Led
    End Sub
End Class
