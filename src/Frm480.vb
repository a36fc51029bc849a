Public Class Frm480
    Inherits System.Windows.Forms.Form


    Public Sub New()
    End Sub
End Class
