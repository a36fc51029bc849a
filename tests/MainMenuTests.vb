Imports System.Reflection
Imports TORMEREL

Public Class MainMenuTests
    <Fact>
    Public Sub StartWithLicenceAndDongleRefusedKeepsEveryModuleLocked()
        Ui.Run(Sub()
                   ' Queued before Show, so a settings dialog opened at start is closed.
                   Ui.Answer(Of FrmSet)(Sub(s) s.Close())
                   Dim menu As New FrmMain()
                   menu.Show()
                   ' Without the right hardware key, the start shows this message and the modules
                   ' stay locked.
                   Assert.Contains("请插入正确的加密锁!", Ui.Messages)
                   For i As Integer = 1 To 8
                       Assert.NotNull(menu.Controls("Panel" & i).BackgroundImage)
                   Next
                   Assert.Equal("未注册", menu.Label6.Text)
                   Ui.Click(menu.Panel1)
                   Assert.Contains("该模块功能没有注册，请联系INTEST！", Ui.Messages)
                   ' Clicking a locked panel must leave Frm1 unopened.
                   Assert.False(Application.OpenForms.OfType(Of Frm1).Any())

                   ' Hover help names the panel's standard and what it measures.
                   GetType(Control).GetMethod("OnMouseHover", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(menu.Panel1, {EventArgs.Empty})
                   Assert.Equal("符合标准：GB/T 6323-2014汽车操纵稳定性试验方法 蛇行试验", menu.Label5.Text)
                   Assert.StartsWith("测量参数：a.转向盘转角", menu.Label4.Text)

                   ' Trial registration: the licence stand-in refuses the picked file.
                   Dim lic As String = Path.Combine(Recording.Folder, "trial.ilic")
                   Directory.CreateDirectory(Recording.Folder)
                   ' The same made-up licence body as the ISO menu test; refusal keeps the panels
                   ' locked.
                   File.WriteAllText(lic, "list|someone@" & vbTab & vbCr & vbTab & vbLf & vbTab & New String("0"c, 96))
                   Ui.AnswerFile(lic)
                   Ui.Click(menu.Label6)
                   Assert.Contains("注册失败！" & vbCrLf & "许可文件非法或已过期！", Ui.Messages)
                   Assert.NotNull(menu.Panel1.BackgroundImage)

                   ' The update check can't reach the vendor's server and says so.
                   Ui.Click(menu.检查更新ToolStripMenuItem)
                   ' Only the start of the message is fixed, so StartsWith is used.
                   Assert.Contains(Ui.Messages, Function(m) m.StartsWith("没有连接到网络！"))
               End Sub)
    End Sub

    <Fact>
    Public Sub PressesOnTheBackgroundLeaveTheMenuAnsweringAndTheRightOneOpensItsMenu()
        Ui.Run(Sub()
                   Ui.Answer(Of FrmSet)(Sub(s) s.Close())
                   Dim menu As New FrmMain()
                   menu.Show()
                   ' Left and right press and release at (310, 250), between the panels, as Mono hands them to the form.
                   For Each msg As Integer In {&H201, &H202, &H204, &H205}
                       ' lParam packs x in the low word and y in the high word, 310 + (250 << 16);
                       ' 0x201/0x202 are left down/up and 0x204/0x205 right down/up, sent through
                       ' the protected WndProc.
                       GetType(Form).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(menu, {Message.Create(menu.Handle, msg, IntPtr.Zero, New IntPtr(310 + (250 << 16)))})
                   Next
                   ' After both pairs the context menu is showing, and its item still reaches the
                   ' module lock check.
                   Assert.True(menu.ContextMenuStrip1.Visible)
                   Ui.Click(menu.蛇形试验ToolStripMenuItem)
                   Assert.Contains("该模块功能没有注册，请联系INTEST！", Ui.Messages)
               End Sub)
    End Sub
End Class
