Imports TORMEREL

Public Class MainMenuTests
    <Fact>
    Public Sub StartWithLicenceAndDongleRefusedKeepsEveryModuleLocked()
        Ui.Run(Sub()
                   Ui.Answer(Of FrmSet)(Sub(s) s.Close())
                   Dim menu As New FrmMain()
                   menu.Show()
                   Assert.Contains("请插入正确的加密锁!", Ui.Messages)
                   For i As Integer = 1 To 8
                       Assert.NotNull(menu.Controls("Panel" & i).BackgroundImage)
                   Next
                   Assert.Equal("未注册", menu.Label6.Text)
                   Ui.Click(menu.Panel1)
                   Assert.Contains("该模块功能没有注册，请联系INTEST！", Ui.Messages)
                   Assert.False(Application.OpenForms.OfType(Of Frm1).Any())
               End Sub)
    End Sub
End Class
