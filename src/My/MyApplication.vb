Namespace My
Partial Class MyApplication
    ''' <summary>
    ''' Started with the argument ISO, the program opens the ISO edition's menu FrmMainISO;
    ''' otherwise OnCreateMainForm opens FrmMain.
    ''' </summary>
    Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
        If e.CommandLine.Contains("ISO") Then MainForm = FrmMainISO
    End Sub
End Class
End Namespace
