Imports System.Collections.ObjectModel
Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices
Imports TORMEREL

Public Class MainMenuIsoTests
    ''' <summary>The main form My.Application picks at start for these arguments (Nothing: OnCreateMainForm's FrmMain).</summary>
    Private Function StartForm(ByVal ParamArray args() As String) As Form
        ' A fresh MyApplication picks its main form from the arguments; OnStartup and MainForm are
        ' protected, so both are reached by reflection.
        Dim app As New TORMEREL.My.MyApplication()
        Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
        GetType(WindowsFormsApplicationBase).GetMethod("OnStartup", flags).Invoke(app, {New StartupEventArgs(New ReadOnlyCollection(Of String)(args))})
        Return DirectCast(GetType(WindowsFormsApplicationBase).GetProperty("MainForm", flags).GetValue(app), Form)
    End Function

    <Fact>
    Public Sub IsoStartKeepsEveryModuleLockedAndRefusesTrialRegistration()
        Ui.Run(Sub()
                   ' With no arguments the main form isn't set yet at startup, since the default
                   ' one is created later.
                   Assert.Null(StartForm())
                   Dim sets As Integer = 0
                   ' Counts and closes each FrmSet the program opens, so the test can tell whether
                   ' a click opened the settings dialog.
                   Dim closeSet As Action(Of FrmSet) = Sub(s)
                                                           sets += 1
                                                           s.Close()
                                                       End Sub
                   Ui.Answer(closeSet) ' at start, while the vehicle settings are empty
                   ' The "ISO" argument makes startup choose FrmMainISO.
                   Dim menu As FrmMainISO = Assert.IsType(Of FrmMainISO)(StartForm("ISO"))
                   menu.Show()
                   For i As Integer = 1 To 8
                       Assert.NotNull(menu.Controls("Panel" & i).BackgroundImage)
                   Next
                   Assert.Equal("未注册", menu.Label6.Text)
                   Ui.Click(menu.Panel1)
                   Assert.Contains("该模块功能没有注册，请联系INTEST！", Ui.Messages)
                   ' A locked panel must not open its module's form.
                   Assert.False(Application.OpenForms.OfType(Of Frm9).Any())

                   ' OnMouseHover is protected, so it is raised by reflection to produce the hover
                   ' help.
                   GetType(Control).GetMethod("OnMouseHover", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(menu.Panel1, {EventArgs.Empty})
                   Assert.Equal("符合标准：原地转向试验标准", menu.Label5.Text)
                   Assert.Equal("测量参数：a.方向盘转角; b.方向盘力矩;", menu.Label4.Text)

                   ' Clicking Label2 must open the settings dialog exactly once.
                   Dim before As Integer = sets
                   Ui.Answer(closeSet)
                   Ui.Click(menu.Label2)
                   Assert.Equal(before + 1, sets)

                   Dim lic As String = Path.Combine(Recording.Folder, "trial.ilic")
                   Directory.CreateDirectory(Recording.Folder)
                   ' A licence file with a made-up body; registration must refuse it and leave
                   ' every panel locked.
                   File.WriteAllText(lic, "list|someone@" & vbTab & vbCr & vbTab & vbLf & vbTab & New String("0"c, 96))
                   Ui.AnswerFile(lic)
                   Ui.Click(menu.Label6)
                   Assert.Contains("注册失败！" & vbCrLf & "许可文件非法或已过期！", Ui.Messages)
                   Assert.NotNull(menu.Panel1.BackgroundImage)
               End Sub)
    End Sub
End Class
