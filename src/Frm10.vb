''' <summary>
''' 半载低速滚动转向 (low-speed rolling steering): the screen of Frm9 for test 10, whose runs
''' findata(10, n) and calculate10 analyse (rows 0 and 1 of DataGridView1).
''' </summary>
Public Class Frm10
    Inherits Frm9

    Public Sub New()
        MyBase.New()
        project = 10
        Me.Text = "  汽车操纵稳定性试验系列－半载低速滚动转向"
    End Sub
End Class
