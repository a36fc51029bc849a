Public Class FrmSet
    Inherits System.Windows.Forms.Form


    Public Sub New()
    End Sub
End Class
