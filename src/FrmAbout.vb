Public Class FrmAbout
    Inherits System.Windows.Forms.Form


    Public Sub New()
    End Sub
End Class
