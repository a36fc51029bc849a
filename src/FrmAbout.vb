Option Compare Text
''' <summary>
''' The about box: the program's name and version as FrmMain shows them. OK closes it.
''' </summary>
Public Class FrmAbout

End Class
