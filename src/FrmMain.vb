' Main launcher window that decides which of eight analysis modules are unlocked and opens them as
' modal dialogs. On load, CheckRight2 reads a rights byte from a hardware key; if that yields 0, a
' license file beside the executable is validated by checkFileRights instead. Each set bit among
' the low eight clears the background image of the matching Panel, and every panel and menu click
' then treats a Nothing background image as its unlock test. The UserName field is shared by both
' paths and shown in Label6. Load also copies settings into dataAnalysis and runs an update check
' through GetNewVer. Option Compare Text makes every string comparison here case-insensitive.
Option Compare Text
Imports tormerel_lic14
Imports Smart.Net.Smart1000.Smart1000App
Public Class FrmMain
    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, _
        ByVal wParam As Integer, ByVal lParam As Integer) As Integer

    Private Declare Sub ReleaseCapture Lib "User32" ()

    ''' <summary>
    ''' Sent after ReleaseCapture in FrmMain_MouseDown, these make a press on the form body act as a
    ''' press on the title bar, so the form can be dragged.
    ''' </summary>
    Private Const WM_NCLBUTTONDOWN As Integer = &HA1
    Private Const HTCAPTION As Integer = 2

    Dim UserName As String

    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sUserName As String = "", rst As String = ""
        Dim iRight As Byte

        ' iRight starts at 0, so the hardware key check runs on every load.
        If iRight = 0 Then
            iRight = CheckRight2(rst)
        End If

        ' The license file is consulted only when the key check unlocked nothing.
        If iRight = 0 Then
            Dim licfile As String
            licfile = Application.StartupPath + "\ins.dll"

            If My.Computer.FileSystem.FileExists(licfile) Then
                ' checkFileRights fills sUserName by reference from the file text. Success sets
                ' all eight bits and marks the form as a trial in Label8.
                If checkFileRights(licfile, sUserName) Then
                    iRight = 255
                    If sUserName = "" Then
                        UserName = "试用版"
                    Else
                        UserName = sUserName
                    End If
                    Me.Label8.Text = "【试用版】"
                End If
            Else
                ' rst holds the key-check message. It is shown only when no license file exists; a
                ' failing file shows its own message from checkFileRights.
                If rst <> "" Then
                    MsgBox(rst)

                End If
            End If
        End If

        Dim p As Panel
        Dim iii As Integer

        ' Bit n-1 of iRight unlocks PanelN. For example, iRight = 5 (binary 101) gives 1 And 5 <>
        ' 0 for Panel1, 2 And 5 = 0 for Panel2, and 4 And 5 <> 0 for Panel3.
        For iii = 1 To 8
            Dim t As Byte = 2 ^ (iii - 1)
            If t And iRight Then
                ' Controls.Item looks the panel up by name among the form's direct children, so
                ' Panel1 to Panel8 must keep those names and sit directly on the form.
                p = Me.Controls.Item("Panel" & iii)
                p.BackgroundImage = Nothing

            End If
        Next

        ' UserName may already have been filled by the key lookup in CheckRight2, even when a
        ' later key step failed.
        If UserName <> "" Then
            Label6.Text = "注册给:" & UserName
        Else
            Label6.Text = "未注册"
            ' The hand cursor marks Label6 as clickable. Its Click handler does something only
            ' while the label shows the unregistered text.
            Label6.Cursor = Cursors.Hand
        End If

        ' The saved layout settings are copied into dataAnalysis before any module form can open.
        dataAnalysis.NameLine2 = My.Settings.SNameLine
        dataAnalysis.DataLine2 = My.Settings.SDataLine
        dataAnalysis.DtLine2 = My.Settings.SDtLine
        dataAnalysis.DtCol2 = My.Settings.SDtCol


        dataAnalysis.Chr_FG = My.Settings.chr_FG

        ' An empty AutoZhouJu setting is treated as not yet configured. The separator is set to a
        ' tab, and the settings dialog opens modally before the main form appears.
        If My.Settings.AutoZhouJu = "" Then
            dataAnalysis.Chr_FG = Chr(9)
            FrmSet.ShowDialog()
        End If

        If My.Settings.AutoName <> "" Then
            Label5.Text += "   当前车辆名称：" & My.Settings.AutoName
        End If

        ' GetNewVer rethrows download and parse errors. Swallowing them here lets the form load
        ' offline. When a newer date is found, the menu handler runs and calls GetNewVer a second
        ' time.
        Try
            Dim dt As DateTime
            Dim isold As Boolean = GetNewVer(dt)
            If isold Then
                检查更新ToolStripMenuItem_Click(sender, e)
            End If

        Catch ex As Exception

        End Try
      

    End Sub

    Private Sub FrmMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        ReleaseCapture()
        SendMessage(Me.Handle.ToInt64(), _
         WM_NCLBUTTONDOWN, _
         HTCAPTION, 0)

    End Sub

    ''' <summary>
    ''' Process.Start with a web address opens it in the default handler. Unlike the DoubleClick
    ''' handler, a failure here is not caught.
    ''' </summary>
    Private Sub Panel7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel70.Click
        Dim aa As String = "www.vendor.example"
        Process.Start(aa)
    End Sub

    ''' <summary>
    ''' A Nothing background image means Load unlocked this panel. The main form stays hidden while
    ''' the module dialog is open and reappears when it closes.
    ''' </summary>
    Private Sub Panel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1.Click
        If Panel1.BackgroundImage Is Nothing Then
            Me.Hide()
            Frm1.ShowDialog()
            Me.Show()
        Else
            MsgBox("该模块功能没有注册，请联系INTEST！")
        End If
        
    End Sub

    ''' <summary>
    ''' The handler names do not match the panels; the Handles clause decides which panel each hover
    ''' handler serves. Every hover handler writes a standard line to Label5 and a parameter list to
    ''' Label4.
    ''' </summary>
    Private Sub Panel1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.MouseHover
        Label5.Text = "符合标准：GB/T 6323-2014汽车操纵稳定性试验方法 蛇行试验"
        Label4.Text = "测量参数：a.转向盘转角; b.横摆角速度; c.车身侧倾角; d．通过有效标桩区时间; e.侧向加速度"
    End Sub

    ''' <summary>
    ''' Hovering the bare form restores the default description, including the vehicle name when one
    ''' is set.
    ''' </summary>
    Private Sub FrmMain_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseHover
        Label5.Text = ("点击上面八个模块名称，可以进入各个数据分析界面")
        If My.Settings.AutoName <> "" Then
            Label5.Text += "   当前车辆名称：" & My.Settings.AutoName
        End If
        Label4.Text = ("针对GB/T6323-2014汽车操纵稳定性试验方法设计的数据处理软件，兼容INTEST、Dewesoft等数采系统存" & _
        "储的数据文件")
    End Sub

    Private Sub Panel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel2.Click
        If Panel2.BackgroundImage Is Nothing Then
            Me.Hide()
            Frm2.ShowDialog()
            Me.Show()
        Else
            MsgBox("该模块功能没有注册，请联系INTEST！")
        End If
      
    End Sub

    Private Sub Panel6_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel2.MouseHover
        Label5.Text = "符合标准：GB/T 6323-2014汽车操纵稳定性试验方法 转向瞬态响应试验(转向盘转角阶跃输入)"
        Label4.Text = "测量参数：a.汽车前进速度; b.转向盘转角;c.横摆角速度;d.车身侧倾角;e.侧向加速度;f.汽车重心侧偏角"
    End Sub

    Private Sub Panel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel3.Click
        If Panel3.BackgroundImage Is Nothing Then
            Me.Hide()
            Frm3.ShowDialog()
            Me.Show()
        Else
            MsgBox("该模块功能没有注册，请联系INTEST！")
        End If
       
    End Sub

    Private Sub Panel2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel3.MouseHover
        Label5.Text = "符合标准：GB/T 6323-2014汽车操纵稳定性试验方法 转向瞬态响应试验(转向盘转角脉冲输入)"
        Label4.Text = "测量参数：a.汽车前进速度; b.转向盘转角; c.汽车侧向加速度; d.汽车横摆角速度"
    End Sub

    Private Sub Panel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel4.Click
        If Panel4.BackgroundImage Is Nothing Then
            Me.Hide()
            Frm4.ShowDialog()
            Me.Show()
        Else
            MsgBox("该模块功能没有注册，请联系INTEST！")
        End If
       
    End Sub

    Private Sub Panel5_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel4.MouseHover
        Label5.Text = "符合标准：GB/T 6323-2014汽车操纵稳定性试验方法 转向回正性能试验"
        Label4.Text = "测量参数：a.汽车前进速度; b.横摆角速度; c.侧向加速度"
    End Sub

    Private Sub Panel5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel5.Click
        If Panel5.BackgroundImage Is Nothing Then
            Me.Hide()
            Frm5.ShowDialog()
            Me.Show()
        Else
            MsgBox("该模块功能没有注册，请联系INTEST！")
        End If
      
    End Sub

    Private Sub Panel4_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel5.MouseHover
        Label5.Text = ("符合标准：GB/T 6323-2014汽车操纵稳定性试验方法 转向轻便性试验")
        Label4.Text = ("测量参数：a.转向盘作用力矩; b.转向盘转角; c.汽车前进速度; d.转向盘直径")
    End Sub

    Private Sub Panel6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel6.Click
        If Panel6.BackgroundImage Is Nothing Then
            Me.Hide()
            Frm6.ShowDialog()
            Me.Show()
        Else
            MsgBox("该模块功能没有注册，请联系INTEST！")
        End If
      
    End Sub

    Private Sub Panel3_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel6.MouseHover
        Label5.Text = "符合标准：GB/T 6323-2014 汽车操纵稳定性试验方法 稳态回转试验"
        Label4.Text = "测量参数：a.汽车横摆角速度; b.汽车前进车速; c.车身侧倾角"
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        FrmSet.ShowDialog()
    End Sub

    ''' <summary>
    ''' The highlight set here is undone in Label2_MouseLeave.
    ''' </summary>
    Private Sub Label2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.MouseHover
        Label2.ForeColor = Color.WhiteSmoke
        Label5.Text = "设置各种环境变量，包含文件格式的设置。"
        Label4.Text = "不同的设置将兼容不同系统生成的数据文件。"
    End Sub

    Private Sub Label2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.MouseLeave
        Label2.ForeColor = Color.Black
    End Sub

    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' The manual is opened from the doc folder beside the executable. Any failure to start it is
    ''' ignored.
    ''' </summary>
    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click
        Dim filename As String
        filename = Application.StartupPath & "\doc\系统操作说明书.pdf"
        Try
            System.Diagnostics.Process.Start(filename)

        Catch ex As Exception
        End Try

    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        Dim st As String = Label6.Text
        ' InStr returns 0 when the unregistered text is absent, so registered users get no dialog.
        If InStr(st, "未注册", CompareMethod.Text) = 0 Then
            Return
        End If

        Dim filename As String
        filename = Application.StartupPath + "\ins.dll"
        OpenFileDialog1.DefaultExt = "*.ilic"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "INTEST许可文件(*.ilic)|*.ilic"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

        Dim RootPath As String = OpenFileDialog1.FileName
        ' The chosen file must validate and no installed license file may exist. Because the
        ' operator is And and not AndAlso, checkFileRights runs, and can show its failure box,
        ' even when the file already exists.
        If checkFileRights(RootPath) And Not My.Computer.FileSystem.FileExists(filename) Then

            MsgBox("注册试用版成功！" + vbNewLine + "请重新启动软件")

            ' The license is copied into place and the program ends, so the next start's Load
            ' finds it.
            FileCopy(RootPath, filename)

            End
        Else
            MsgBox("注册失败！" + vbNewLine + "许可文件非法或已过期！")

        End If

    End Sub

    Private Function checkFileRights(ByVal stPath As String, Optional ByRef UserName As String = "") As Boolean
        Dim lic14 As New Cintest_Lic14
        Dim c As Boolean
        Dim sgn, ss, sf As String
        ss = My.Computer.FileSystem.ReadAllText(stPath)
        Dim iske, iVal, iname As Integer

        ' The separator is five characters: tab, CR, tab, LF, tab. Everything up to it, separator
        ' included, becomes sf, and the 96 characters after it form the signature sgn.
        iske = InStr(ss, vbTab & vbCr & vbTab & vbLf & vbTab, CompareMethod.Text)
        iVal = InStr(ss, "|", CompareMethod.Text)
        iname = InStr(ss, "@", CompareMethod.Text)
        ' The name is the text between the first | and the first @. For example, in "x|Bob@y",
        ' iVal = 2 and iname = 6, so Mid(ss, 3, 3) gives "Bob". If either mark is missing, the
        ' product is 0 and UserName keeps its value.
        If iVal * iname <> 0 Then
            UserName = Mid(ss, iVal + 1, iname - iVal - 1)
        End If

        Try
            sgn = Mid(ss, iske + 5, 96)
            sf = Mid(ss, 1, iske + 4)
        Catch ex As Exception
            MsgBox("False:" + ex.Message)
            Return False
        End Try
        Dim rst As String = ""
        ' parseST returns a parse flag and fills rst and c by reference. The result below depends
        ' on all three.
        Dim bParse As Boolean = lic14.parseST("LICENSE_KEY_PLACEHOLDER", sgn, rst, c)
        ' Only the installed license file is rewritten here, as the header sf followed by an extra
        ' tab and the signature. A file being registered through Label6_Click is never modified.
        If c = False And stPath = Application.StartupPath + "\ins.dll" And rst <> "" Then
            My.Computer.FileSystem.WriteAllText(stPath, sf + vbTab + sgn, False)

        End If

        ' Success needs bParse and c both True and rst equal to CW, compared without case. Any
        ' failure shows the three raw values.
        If (bParse = False Or c = False Or rst <> "CW") Then
            MsgBox(bParse & "," & c & "," & rst)

            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Ctrl+Backspace on Button1 deletes the installed license file. With no file there, the error
    ''' from Kill is ignored.
    ''' </summary>
    Private Sub Button1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Button1.KeyDown
        If e.Control And e.KeyCode = Keys.Back Then
            Dim s1 As String = Application.StartupPath + "\ins.dll"
            Try
                Kill(s1)
            Catch ex As Exception

            End Try
        End If

    End Sub

    ''' <summary>
    ''' End stops the whole application at once, without closing forms normally.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        End
    End Sub

    ''' <summary>
    ''' Each menu item forwards to its panel's click handler, so the same unlock test applies.
    ''' </summary>
    Private Sub 蛇形试验ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 蛇形试验ToolStripMenuItem.Click
        Panel1_Click(sender, e)
    End Sub

    Private Sub 转向瞬态响应阶跃输入ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 转向瞬态响应阶跃输入ToolStripMenuItem.Click
        Panel2_Click(sender, e)
    End Sub

    Private Sub 转向瞬态响应脉冲输入ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 转向瞬态响应脉冲输入ToolStripMenuItem.Click
        Panel3_Click(sender, e)
    End Sub

    Private Sub 转向回正性ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 转向回正性ToolStripMenuItem.Click
        Panel4_Click(sender, e)
    End Sub

    Private Sub 转向轻便性ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 转向轻便性ToolStripMenuItem.Click
        Panel5_Click(sender, e)
    End Sub

    Private Sub 稳态回转ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 稳态回转ToolStripMenuItem.Click
        Panel6_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The updater is started from the startup folder, and End then stops this program. Any
    ''' exception, including one rethrown by GetNewVer, is reported as no network connection.
    ''' </summary>
    Private Sub 检查更新ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 检查更新ToolStripMenuItem.Click
        Try
            Dim curDate As DateTime
            If GetNewVer(curDate) Then
                If MsgBox("发现软件最新版！" + vbNewLine + "更新日期是：" + curDate.ToString("yyyyMMdd") + vbNewLine + "您是否需要现在更新？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                    Dim s As String = Application.StartupPath + "\smartupdate.exe"
                    Process.Start(s)
                    End
                End If
            Else
                MsgBox("您现在安装的已经是最新版本！")
            End If
        Catch ex As Exception
            MsgBox("没有连接到网络！" + vbNewLine + ex.Message)
        End Try
        

    End Sub

    Private Function GetNewVer(ByRef newdate As Date) As Boolean
        Dim s As String
        Dim sp As String = Application.StartupPath + "\update\"
        Dim s1() As String
        Try
            ' MkDir throws when the folder already exists; that error is ignored.
            MkDir(Application.StartupPath + "\update")
        Catch ex As Exception

        End Try
       
        Try

            s = "http://www.vendor.example/kehu/product/update/cwupdate.txt"
            ' The old temp.txt is deleted first, because DownloadFile without an overwrite flag
            ' throws when the target exists.
            If My.Computer.FileSystem.FileExists(sp + "temp.txt") Then
                Kill(sp + "temp.txt")
            End If

            My.Computer.Network.DownloadFile(s, sp + "temp.txt")
            s = My.Computer.FileSystem.ReadAllText(sp + "temp.txt")
            s1 = Split(s, vbNewLine)
            ' A first line of exactly date: means a full reinstall is needed. The download is
            ' offered, and False is returned so no in-place update runs.
            If s1(0) = "date:" Then
                If MsgBox("发现最新版本！" + vbNewLine + "需要下载整个安装包重新安装！" + vbNewLine + "您是否现在下载？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    DownloadRar()
                End If
                Return False
            End If
            ' The first line must read date: followed by eight digits yyyyMMdd. Substrings at
            ' offsets 5, 9 and 11 are rejoined as yyyy-MM-dd. A shorter line makes Substring
            ' throw, and the exception goes to the caller.
            s = s1(0).Substring(5, 4) & "-" & s1(0).Substring(9, 2) & "-" & s1(0).Substring(11, 2)
            Dim d1 As Date = CDate("#" & s & "#")
            ' The local build date is read from the last eight characters of Label3, in the same
            ' yyyyMMdd form.
            s = Label3.Text.Substring(Len(Label3.Text) - 8, 8)
            Dim d2 As Date
            s = s.Substring(0, 4) & "-" & s.Substring(4, 2) & "-" & s.Substring(6, 2)

            d2 = CDate("#" & s & "#")
            ' newdate receives the later of the two dates. The result is True only when the remote
            ' date is strictly later, and any exception is passed on to the caller.
            If d2 >= d1 Then
                newdate = d2
                Return False

            ElseIf d2 < d1 Then
                newdate = d1
                Return True
            End If

        Catch ex As Exception
            ' Throw with no argument rethrows the original exception with its stack intact.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' The installer package address is opened in the default handler; a failure is reported in a
    ''' message box.
    ''' </summary>
    Private Sub DownloadRar()
        Dim s As String
        s = "http://www.vendor.example/kehu/product/files/CW_Setup.rar"
        Try
            Process.Start(s)
        Catch ex As Exception
            MsgBox("下载失败！" + vbNewLine + ex.Message)
        End Try


    End Sub

    Private Sub 下载软件安装程序ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 下载软件安装程序ToolStripMenuItem.Click
        DownloadRar()
    End Sub

    Private Sub Panel7_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel70.DoubleClick
        Dim aa As String = "http://www.vendor.example"
        Try
            Process.Start(aa)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This handler serves Panel7's Click despite its name, and opens Frm8.
    ''' </summary>
    Private Sub Panel8_Paint(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel7.Click
        If Panel7.BackgroundImage Is Nothing Then
            Me.Hide()
            Frm8.ShowDialog()
            Me.Show()
        Else
            MsgBox("该模块功能没有注册，请联系INTEST！")
        End If

    End Sub

    ''' <summary>
    ''' Panel8 is the eighth bit in the Load loop and opens Frm480.
    ''' </summary>
    Private Sub Panel9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel8.Click
        If Panel8.BackgroundImage Is Nothing Then
            Me.Hide()
            Frm480.ShowDialog()
            Me.Show()
        Else
            MsgBox("该模块功能没有注册，请联系INTEST！")
        End If

    End Sub

    Private Sub Panel9_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel8.MouseHover
        Label5.Text = "对操纵稳定性的各项指标进行评价和打分。"
        Label4.Text = "符合标准：QC/T 480-1999 中华人民共和国汽车行业标准 汽车操纵稳定性指标限值与评价方法。"
    End Sub

    Private Sub Panel8_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel7.MouseHover
        Label5.Text = ("符合标准：GB/T 6323.3 汽车操纵稳定性试验方法 转向盘中间位置操纵稳定性试验")
        Label4.Text = "测量参数：a.汽车前进速度; b.转向盘转角; c.转向盘作用力矩; d.汽车侧向加速度; e.汽车横摆角速度"
    End Sub

    ''' <summary>
    ''' Returns the rights byte read from the hardware key, or 0 on any failure. Every failure after
    ''' the device is found closes it before returning.
    ''' </summary>
    Private Function CheckRight2(Optional ByRef rst As String = "") As Byte
        Dim iDllResult As Long
        Dim rights As Integer
        Dim idev_num As Integer
        Dim sidev_num(7) As Long
        Dim ipwd1, ipwd2, ipwd3, ipwd4 As Integer
        Dim ihandle, i As Integer

        rights = &HFFFC1
        ' A nonzero result means no matching key was found. The message goes into rst without a
        ' box, because Load shows it only when no license file exists.
        iDllResult = Smart1000Find(rights, sidev_num, idev_num)
        If iDllResult <> 0 Then
            rst = ("请插入正确的加密锁!")
            Return 0
        End If

        ' The form's UserName field is passed here, and Load later shows it as the registered
        ' name.
        iDllResult = Smart1000GetKeyName(sidev_num(0), UserName)
        ipwd1 = Convert.ToInt32("00000000", 16)
        ipwd2 = Convert.ToInt32("00000000", 16)
        ipwd3 = Convert.ToInt32("00000000", 16)
        ipwd4 = Convert.ToInt32("00000000", 16)
        iDllResult = (Smart1000Open(sidev_num(0), ipwd1, ipwd2, ipwd3, ipwd4, ihandle))
        If iDllResult <> 0 Then
            MsgBox("加密锁打开错误")
            Smart1000Close(sidev_num(0))
            Return 0
        End If
        i = ihandle
        iDllResult = (Smart1000Verify(sidev_num(0), i))
        If iDllResult <> 0 Then
            MsgBox("验证错误")
            Smart1000Close(sidev_num(0))
            Return 0
        End If
        Dim iPos, iLen As Long
        iPos = 0
        iLen = 4
        Dim ibuf(2) As Byte

        ' ibuf(2) declares three bytes, indices 0 to 2. The first two bytes must match a fixed
        ' marker, and the third holds the rights mask.
        iDllResult = Smart1000ReadFileStorage(sidev_num(0), iPos, ibuf)
        If iDllResult <> 0 Or ibuf(0) <> &HFF Or ibuf(1) <> &HC1 Then
            MsgBox("数据读取错误")
            Smart1000Close(sidev_num(0))
            Return 0
        End If

        ' A stored 0 is mapped to 255, which unlocks all eight panels. A stored 6 (binary 110)
        ' unlocks only Panel2 and Panel3.
        If ibuf(2) = 0 Then
            Return 255
        End If


        Return ibuf(2)
    End Function

End Class
