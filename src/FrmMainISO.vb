Option Compare Text
Imports Smart.Net.Smart1000
Imports System.IO
Imports System.Security.AccessControl
''' <summary>
''' Main launcher form for the analysis modules. Load works out a byte-wide permission mask from a
''' hardware key or a license file, and each set bit unlocks one of the Panel1..Panel8 tiles by
''' clearing its BackgroundImage. Every tile click and its matching menu item then checks that image
''' before opening the module dialog. The form also handles license registration, drag-to-move, help
''' text on hover, and update checks.
''' </summary>
Public Class FrmMainISO
    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Private Const WM_NCLBUTTONDOWN As Integer = &HA1 'A1是移动一个窗体必需的代码
    Private Const HTCAPTION As Integer = 2 'HTCAPTION表示鼠标动作能引起窗体标题的动作
    Private UserName As String

    ''' <summary>
    ''' Runs the permission check before settings and the update check. The mask jm starts at 0, so
    ''' CheckRight2 always runs first, and the license file is consulted only if the key check left
    ''' jm at 0.
    ''' </summary>
    Private Sub FrmMainISO_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim buttid, ints_php As Integer
        Dim Rtb As Panel
        Dim keynumstr, strtmp As String, lD As Date, bl As Boolean
        Dim jm As Byte
        Dim bitmask As Byte
        Dim ST_OK As String = ""
        keynumstr = ""
        If jm = 0 Then jm = CheckRight2(keynumstr)  '软件锁
        Dim DName As String
        DName = System.Security.Principal.WindowsIdentity.GetCurrent().Name
        ' A Windows account whose name ends with devuser gets every module, whatever the key check
        ' returned.
        If (DName.EndsWith("devuser")) Then jm = 255
        If jm = 0 Then '如果没有发现加密锁就检测ST文件
            strtmp = Application.StartupPath + "\ins.dll"

            If My.Computer.FileSystem.FileExists(strtmp) = True Then
                ' ST_OK receives the text between the first "|" and the first "@" of the license
                ' file. It becomes the registered name, or the trial label when that text is
                ' empty.
                bl = checkFileRights(strtmp, ST_OK)
                If bl Then
                    jm = 255
                    If ST_OK = "" Then
                        UserName = "试用版"
                    Else
                        UserName = ST_OK
                    End If
                    Label8.Text = "【试用版】"
                End If
            Else '不存在文件 则 识别种子文件
                ' keynumstr is filled by CheckRight2 only when no key was found, so this shows
                ' that message only when neither a key nor a license file is present.
                If keynumstr <> "" Then
                    MsgBox(keynumstr)
                End If
            End If
        End If
        ' Bit n-1 of jm unlocks Panel n. For example, jm = 5 (binary 101) clears the images of
        ' Panel1 and Panel3, and jm = 255 clears all eight. Every click handler treats a Nothing
        ' BackgroundImage as "registered".
        For buttid = 1 To 8
            bitmask = Math.Pow(2, buttid - 1)
            If bitmask And jm Then
                Rtb = Controls.Item("Panel" & buttid)
                Rtb.BackgroundImage = Nothing
            End If
        Next
        '判断注册信息是否存在
        If UserName <> "" Then
            ' A non-empty UserName comes either from the key name read in CheckRight2 or from the
            ' license file.
            Label6.Text = "注册给:" + UserName
        Else
            Label6.Text = "未注册"
            ' The hand cursor marks the label as clickable. Label6_Click acts only while the text
            ' still contains the unregistered marker.
            Label6.Cursor = Cursors.Hand
        End If
        '加载参数
        dataAnalysis.NameLine2 = My.Settings.SNameLine
        dataAnalysis.DataLine2 = My.Settings.SDataLine
        dataAnalysis.DtLine2 = My.Settings.SDtLine
        dataAnalysis.DtCol2 = My.Settings.SDtCol
        dataAnalysis.Chr_FG = My.Settings.chr_FG
        ' An empty AutoZhouJu setting is treated as first run. The column separator is forced to a
        ' tab, and the settings dialog is shown before the form appears.
        If My.Settings.AutoZhouJu = "" Then
            dataAnalysis.Chr_FG = Chr(9)
            FrmSet.ShowDialog()
        End If
        If My.Settings.AutoName <> "" Then
            Label5.Text = Label5.Text + "   当前车辆名称：" + My.Settings.AutoName
        End If
        '检查更新
        Try
            Dim sng As Date
            Dim bl2 As Boolean
            ' GetNewVer rethrows network and parse errors, and the empty Catch keeps a failed
            ' check from stopping start-up. Because the menu handler calls GetNewVer again, the
            ' update file is downloaded twice when an update exists.
            bl2 = GetNewVer(sng)
            If bl2 Then
                检查更新ToolStripMenuItem_Click(sender, e)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Releasing the mouse capture and posting a caption-area button-down lets Windows move the
    ''' form as if its title bar had been dragged. This works from anywhere on the form.
    ''' </summary>
    Private Sub FrmMainISO_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ReleaseCapture()
        SendMessage(Me.Handle.ToInt64(), WM_NCLBUTTONDOWN, HTCAPTION, 0)
    End Sub

    Private Declare Sub ReleaseCapture Lib "User32" Alias _
    "ReleaseCapture" ()

    ''' <summary>
    ''' Wired to Panel70 despite its name, this opens a fixed web address through the shell and has
    ''' no error handling.
    ''' </summary>
    Private Sub Panel7_Click(sender As Object, e As System.EventArgs) Handles Panel70.Click
        Dim strPath As String
        strPath = "www.vendor.example"
        Process.Start(strPath)
    End Sub

    ''' <summary>
    ''' Every module tile follows the same pattern. The form hides while the module dialog is open
    ''' modally, then shows again when the dialog closes. A tile whose image was not cleared in Load
    ''' only shows the unregistered message.
    ''' </summary>
    Private Sub Panel1_Click(sender As Object, e As System.EventArgs) Handles Panel1.Click
        If Panel1.BackgroundImage Is Nothing Then
            Me.Hide()
            Frm9.ShowDialog()
            Me.Show()
        Else
            MsgBox("该模块功能没有注册，请联系INTEST！")
        End If
    End Sub

    Private Sub Panel1_MouseHover(sender As Object, e As System.EventArgs) Handles Panel1.MouseHover
        Label5.Text = "符合标准：原地转向试验标准"
        Label4.Text = ("测量参数：a.方向盘转角;" + " b.方向盘力矩;")
    End Sub

    ''' <summary>
    ''' Restores the default help text and appends the current vehicle name, as Load does.
    ''' </summary>
    Private Sub FrmMain_MouseHover(sender As Object, e As System.EventArgs) Handles Me.MouseHover
        Label5.Text = "点击上面八个模块名称，可以进入各个数据分析界面"
        If My.Settings.AutoName <> "" Then
            Label5.Text = Label5.Text + "   当前车辆名称：" + My.Settings.AutoName
        End If
        Label4.Text = "针对国ISO系列标准设计的数据处理软件，能兼容INTEST、Dewesoft等数据采集系统存储的数据文件"
    End Sub

    Private Sub Panel2_Click(sender As Object, e As System.EventArgs) Handles Panel2.Click
        If Panel2.BackgroundImage Is Nothing Then
            Me.Hide()
            Frm14.ShowDialog()
            Me.Show()
        Else
            MsgBox("该模块功能没有注册，请联系INTEST！")
        End If
    End Sub

    ''' <summary>
    ''' Handler names in this block do not match the panels they serve. The Handles clause decides
    ''' which tile shows which text.
    ''' </summary>
    Private Sub Panel6_MouseHover(sender As Object, e As System.EventArgs) Handles Panel2.MouseHover
        Label5.Text = "符合标准：ISO 7401-2011 车辆横向瞬态响应开环试验(阶跃输入)"
        Label4.Text = "测量参数：a.汽车前进车速; b.转向盘转角;c.侧向加速度;d.横摆角速度;e.车身侧倾角"
    End Sub

    Private Sub Panel3_Click(sender As Object, e As System.EventArgs) Handles Panel3.Click
        If Panel3.BackgroundImage Is Nothing Then
            Me.Hide()
            Frm12.ShowDialog()
            Me.Show()
        Else
            MsgBox("该模块功能没有注册，请联系INTEST！")
        End If
    End Sub

    Private Sub Panel2_MouseHover(sender As Object, e As System.EventArgs) Handles Panel3.MouseHover
        Label5.Text = "符合标准：ISO 7401-2011 车辆横向瞬态响应开环试验(扫频输入)"
        Label4.Text = "测量参数：a.汽车前进速度; b.转向盘转角; c.汽车侧向加速度; d.汽车横摆角速度"
    End Sub

    Private Sub Panel4_Click(sender As Object, e As System.EventArgs) Handles Panel4.Click
        If Panel4.BackgroundImage Is Nothing Then
            Me.Hide()
            Frm10.ShowDialog()
            Me.Show()
        Else
            MsgBox("该模块功能没有注册，请联系INTEST！")
        End If
    End Sub

    Private Sub Panel5_MouseHover(sender As Object, e As System.EventArgs) Handles Panel4.MouseHover
        Label5.Text = "符合标准：半载低速滚动转向试验"
        Label4.Text = ("测量参数：a.方向盘转角;" + " b.方向盘力矩;")
    End Sub

    Private Sub Panel5_Click(sender As Object, e As System.EventArgs) Handles Panel5.Click
        If Panel5.BackgroundImage Is Nothing Then
            Me.Hide()
            Frm15.ShowDialog()
            Me.Show()
        Else
            MsgBox("该模块功能没有注册，请联系INTEST！")
        End If
    End Sub

    Private Sub Panel4_MouseHover(sender As Object, e As System.EventArgs) Handles Panel5.MouseHover
        Label5.Text = "符合标准：斜坡制动试验"
        Label4.Text = ("测量参数：a.转向盘作用力矩;" + " b.俯仰角;" + " c.纵向加速度;")
    End Sub

    Private Sub Panel6_Click(sender As Object, e As System.EventArgs) Handles Panel6.Click
        If Panel6.BackgroundImage Is Nothing Then
            Me.Hide()
            Frm13.ShowDialog()
            Me.Show()
        Else
            MsgBox("该模块功能没有注册，请联系INTEST！")
        End If
    End Sub

    Private Sub Panel3_MouseHover(sender As Object, e As System.EventArgs) Handles Panel6.MouseHover
        Label5.Text = "符合标准：ISO-4138-2004乘用车稳态回转驾驶状态-开环试验方法"
        Label4.Text = ("测量参数：a.汽车前进车速;" + " b.转向盘转角;" + " c.转向盘力矩；" + "d.侧向加速度;" + " e.横摆角速度;" + " f.车身侧倾角")
    End Sub

    Private Sub Label2_Click(sender As System.Object, e As System.EventArgs) Handles Label2.Click
        FrmSet.ShowDialog()
    End Sub

    Private Sub Label2_MouseHover(sender As Object, e As System.EventArgs) Handles Label2.MouseHover
        Label2.ForeColor = Color.WhiteSmoke
        Label5.Text = "设置各种环境变量，包含文件格式的设置。"
        Label4.Text = "不同的设置将兼容不同系统生成的数据文件。"
    End Sub

    Private Sub Label2_MouseLeave(sender As Object, e As System.EventArgs) Handles Label2.MouseLeave
        Label2.ForeColor = Color.Black
    End Sub

    Private Sub Label7_Click(sender As Object, e As System.EventArgs) Handles Label7.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub Label10_Click(sender As Object, e As System.EventArgs) Handles Label10.Click
        Dim cmd As String
        cmd = Application.StartupPath + "\doc\系统操作说明书.pdf"
        Try
            Process.Start(cmd)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Registration applies only while the label still shows the unregistered marker. The chosen
    ''' file must pass checkFileRights, and ins.dll must not already exist. The file is then copied
    ''' over as ins.dll and the process ends, so the next start reads it in Load.
    ''' </summary>
    Private Sub Label6_Click(sender As Object, e As System.EventArgs) Handles Label6.Click
        Dim strPath As String
        Dim rst, UserNamePath As String
        Dim bl As Boolean
        UserNamePath = Label6.Text
        If InStr(UserNamePath, "未注册", CompareMethod.Text) = 0 Then Exit Sub

        strPath = Application.StartupPath + "\ins.dll"

        OpenFileDialog1.DefaultExt = "*.ilic"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "INTEST许可文件(*.ilic)|*.ilic"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        rst = OpenFileDialog1.FileName
        ' Both sides of And are always evaluated, so the chosen file is validated even when
        ' ins.dll already exists.
        bl = checkFileRights(rst) And Not My.Computer.FileSystem.FileExists(strPath)
        If bl Then
            MsgBox("注册试用版成功！" + vbCrLf + "请重新启动软件")
            FileCopy(rst, strPath)
            End
        Else
            MsgBox("注册失败！" + vbCrLf + "许可文件非法或已过期！")
        End If
    End Sub

    ''' <summary>
    ''' Reads a license file that holds a free-text prefix, a five-character separator (tab, CR,
    ''' tab, LF, tab) and a 96-character token. The token is passed to the license library's
    ''' parseST. The file is accepted only when parsing succeeds and the returned password is "CW".
    ''' </summary>
    Private Function checkFileRights(ByVal stPath As String, Optional ByRef UserName As String = "") As Boolean
        Dim objSecurity As tormerel_lic14.Cintest_Lic14
        Dim stPassWord1, STokenID, suretoken, BlackList As String
        Dim bl As Boolean
        Dim nL As Integer
        objSecurity = New tormerel_lic14.Cintest_Lic14
        STokenID = My.Computer.FileSystem.ReadAllText(stPath)
        ' nL is the 1-based start of the separator, or 0 if absent. With nL = 41, BlackList takes
        ' characters 1 to 45, including the separator, and suretoken takes characters 46 to 141.
        nL = InStr(STokenID, Chr(9) + Chr(13) + Chr(9) + Chr(10) + Chr(9), CompareMethod.Text)
        Dim pos1, pos2 As Integer
        pos1 = InStr(STokenID, "|", CompareMethod.Text)
        pos2 = InStr(STokenID, "@", CompareMethod.Text)
        ' The product is non-zero only when both "|" and "@" are found. UserName is then the text
        ' between them, and it is left unchanged otherwise.
        If pos1 * pos2 Then
            UserName = Mid(STokenID, pos1 + 1, pos2 - pos1 - 1)
        End If
        Try
            suretoken = Mid(STokenID, nL + 5, 96)
            BlackList = Mid(STokenID, 1, nL + 4)
        Catch ex As Exception
            MsgBox("False:" + ex.Message)
            Return False
        End Try
        stPassWord1 = ""
        bl = objSecurity.parseST("YOUR_LICENSE_KEY", suretoken, stPassWord1, False)
        ' Only for the installed ins.dll: when parsing fails but a password was still returned,
        ' the file is rewritten as the prefix, an extra tab and the token. Any text after the
        ' token is dropped.
        If Not bl And stPath = Application.StartupPath + "\ins.dll" And stPassWord1 <> "" Then
            My.Computer.FileSystem.WriteAllText(stPath, BlackList + Chr(9) + suretoken, False)
        End If
        If Not bl Or Not bl Or stPassWord1 <> "CW" Then
            MsgBox(bl & "," & bl & "," & stPassWord1)
            Return (False)
        Else
            Return (True)
        End If
    End Function

    ''' <summary>
    ''' Ctrl+Backspace on Button1 deletes ins.dll, and a missing file is ignored. The next start
    ''' then falls back to the hardware key or the unregistered state.
    ''' </summary>
    Private Sub Button1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Button1.KeyDown
        If e.Control And e.KeyCode = Keys.Back Then
            Dim ck As String
            ck = Application.StartupPath + "\ins.dll"
            Try
                Kill(ck)
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' End terminates the process at once, without running the form's closing events.
    ''' </summary>
    Private Sub Label1_Click(sender As System.Object, e As System.EventArgs) Handles Label1.Click
        End
    End Sub

    ''' <summary>
    ''' The menu items delegate to the tile click handlers, so they pass through the same
    ''' registration check.
    ''' </summary>
    Private Sub 蛇形试验ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 蛇形试验ToolStripMenuItem.Click
        Panel1_Click(sender, e)
    End Sub

    Private Sub 转向瞬态响应阶跃输入ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 转向瞬态响应阶跃输入ToolStripMenuItem.Click
        Panel2_Click(sender, e)
    End Sub

    Private Sub 转向瞬态响应脉冲输入ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 转向瞬态响应脉冲输入ToolStripMenuItem.Click
        Panel3_Click(sender, e)
    End Sub

    Private Sub 转向回正性ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 转向回正性ToolStripMenuItem.Click
        Panel4_Click(sender, e)
    End Sub

    Private Sub 转向轻便性ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 转向轻便性ToolStripMenuItem.Click
        Panel5_Click(sender, e)
    End Sub

    Private Sub 稳态回转ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 稳态回转ToolStripMenuItem.Click
        Panel6_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Manual update check. Unlike the silent check in Load, any exception from GetNewVer is
    ''' reported here as a network failure. Accepting the update starts smartupdate.exe from the
    ''' program folder and ends this process so its files can be replaced.
    ''' </summary>
    Private Sub 检查更新ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 检查更新ToolStripMenuItem.Click
        Try
            Dim sng As Date
            Dim bl As Boolean
            bl = GetNewVer(sng)
            If bl Then
                If MsgBox("发现软件最新版！" + Chr(13) + Chr(10) + "更新日期是：" + sng.ToString("yyyyMMdd") + Chr(13) + Chr(10) + "您是否需要现在更新？", MsgBoxStyle.YesNo) = vbYes Then
                    Dim path As String = Application.StartupPath + "\smartupdate.exe"
                    Process.Start(path)
                    End
                End If
            Else
                MsgBox("您现在安装的已经是最新版本！")
            End If
        Catch ex As Exception
            MsgBox("没有连接到网络！" + Chr(13) + Chr(10) + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Compares the date published in the remote update file with the build date at the end of
    ''' Label3's text. It returns True and sets newdate to the remote date only when that date is
    ''' later. Otherwise it sets newdate to the local date and returns False.
    ''' </summary>
    Private Function GetNewVer(ByRef newdate As Date) As Boolean
        Dim pth As String = Application.StartupPath + "\update\"
        Dim str, Datenow, Datefile() As String
        Dim buff As String
        Dim date1, date2 As Date
        Try
            ' MkDir throws when the folder already exists, so the empty Catch makes this step
            ' idempotent.
            MkDir(Application.StartupPath + "\update")
        Catch ex As Exception

        End Try
        Try
            str = "http://www.vendor.example/kehu/product/update/cwisoupdate.txt"
            ' An old temp.txt is deleted first so the download writes a fresh copy.
            If My.Computer.FileSystem.FileExists(pth + "temp.txt") Then Kill(pth + "temp.txt")
            My.Computer.Network.DownloadFile(str, pth + "temp.txt")
            str = My.Computer.FileSystem.ReadAllText(pth + "temp.txt")
            Datefile = Split(str, Chr(13) & Chr(10), -1, CompareMethod.Text)
            ' A first line of exactly "date:" marks a release that needs a full reinstall. The
            ' installer download is offered instead of a date comparison, and False is returned so
            ' no in-place update runs.
            If Datefile(0) = "date:" Then
                If MsgBox("发现最新版本！" + Chr(13) + Chr(10) + "需要下载整个安装包重新安装！" + Chr(13) + Chr(10) + "您是否现在下载？", MsgBoxStyle.YesNo) = vbYes Then
                    DownloadRar()
                End If
                Return (False)
            End If
            ' Characters 6 to 13 of the first line, after the 5-character prefix, are read as
            ' year, month and day and rebuilt as yyyy-MM-dd. A shorter line throws, and the
            ' exception is rethrown to the caller.
            str = Datefile(0).Substring(5, 4) + "-" + Datefile(0).Substring(9, 2) + "-" + Datefile(0).Substring(11, 2)
            Datenow = "#" + str + "#"
            date1 = CDate(Datenow)
            ' The last 8 characters of Label3 must be yyyyMMdd, and they are reassembled the same
            ' way so the two dates can be compared.
            buff = Label3.Text.Substring(Len(Label3.Text) - 8, 8)
            Datefile = {buff.Substring(0, 4), buff.Substring(4, 2), buff.Substring(6, 2)}
            str = Datefile(0) + "-" + Datefile(1) + "-" + Datefile(2)
            Datenow = "#" + str + "#"
            date2 = CDate(Datenow)
            If Date.Compare(date2, date1) >= 0 Then
                newdate = date2
                Return (False)
            ElseIf Date.Compare(date2, date1) < 0 Then
                newdate = date1
                Return (True)
            End If
        Catch ex As Exception
            Throw

        End Try
    End Function
    ''' <summary>
    ''' Opens the installer archive link in the default browser or handler, and reports failures
    ''' instead of throwing.
    ''' </summary>
    Private Sub DownloadRar()
        Dim path As String = "http://www.vendor.example/kehu/product/files/CW_isoSetup.rar"
        Try
            Process.Start(path)
        Catch ex As Exception
            MsgBox("下载失败！" + Chr(13) + Chr(10) + ex.Message)
        End Try
    End Sub
    Private Sub 下载软件安装程序ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 下载软件安装程序ToolStripMenuItem.Click
        DownloadRar()
    End Sub

    ''' <summary>
    ''' The double-click opens the same site as the single click, but inside a Try so shell errors
    ''' are ignored.
    ''' </summary>
    Private Sub Panel7_DoubleClick(sender As Object, e As System.EventArgs) Handles Panel70.DoubleClick
        Dim strPath As String
        strPath = "http://www.vendor.example"
        Try
            Process.Start(strPath)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Wired to Panel7's click despite the Paint name, this follows the same tile pattern as the
    ''' other modules.
    ''' </summary>
    Private Sub Panel8_Paint(sender As Object, e As System.EventArgs) Handles Panel7.Click
        If Panel7.BackgroundImage Is Nothing Then
            Me.Hide()
            Frm16.ShowDialog()
            Me.Show()
        Else
            MsgBox("该模块功能没有注册，请联系INTEST！")
        End If
    End Sub

    Private Sub Panel9_Click(sender As Object, e As System.EventArgs) Handles Panel8.Click
        If Panel8.BackgroundImage Is Nothing Then
            Me.Hide()
            Frm11.ShowDialog()
            Me.Show()
        Else
            MsgBox("该模块功能没有注册，请联系INTEST！")
        End If
    End Sub

    Private Sub Panel9_MouseHover(sender As Object, e As System.EventArgs) Handles Panel8.MouseHover
        Label5.Text = "符合标准：ISO 3888-2 2002 BS 双移线试验方法。"
        Label4.Text = ("测量参数：a.汽车前进车速;" + " b.转向盘转角;" + " c.转向盘力矩；" + "d.侧向加速度;" + " e.横摆角速度;" + " f.车身侧倾角")
    End Sub

    Private Sub Panel8_MouseHover(sender As Object, e As System.EventArgs) Handles Panel7.MouseHover
        Label5.Text = "符合标准：ISO 13674-1 2003 转向盘中间位置操纵稳定性试验"
        Label4.Text = ("测量参数：a.汽车前进速度;" + " b.转向盘转角;" + " c.转向盘作用力矩;" + " d.汽车侧向加速度;" + " e.汽车横摆角速度")
    End Sub

    ''' <summary>
    ''' Queries the hardware key and returns the module bitmask used by Load, with 0 meaning no
    ''' access. Every failure returns 0. Only the not-found case writes a message to rst, while the
    ''' other failures show their own message box.
    ''' </summary>
    Private Function CheckRight2(Optional ByRef rst As String = "") As Byte
        Dim uidh, uidl As Integer
        Dim ks As Integer
        Dim dwHasp(7) As Long
        Dim dwFeature As UInteger
        dwFeature = CUInt("&h000FFF01")
        Dim dwHandle As Integer
        Dim dwDevCnt As Integer
        Dim _live, _Read1 As Long
        Dim _begin As Long
        ks = Smart1000App.Smart1000Find(dwFeature, dwHasp, dwDevCnt)
        If ks Then
            rst = "请插入正确的加密锁!"
            CheckRight2 = 0
            Exit Function
        End If
        ' This call fills the form-level UserName, which Load later shows as the registered name.
        ks = Smart1000App.Smart1000GetKeyName(dwHasp(0), UserName)  '新的函数返回用户信息
        uidh = System.Convert.ToInt32("00000000", 16)
        uidl = System.Convert.ToInt32("00000000", 16)
        ks = Smart1000App.Smart1000Open(dwHasp(0), uidh, uidl, CUInt("&h0"), CUInt("&h0"), dwHandle)
        If ks <> 0 Then
            MsgBox("加密锁打开错误")
            Smart1000App.Smart1000Close(dwHasp(0))
            CheckRight2 = 0
            Exit Function
        End If

        ks = Smart1000App.Smart1000Verify(dwHasp(0), dwHandle)
        If ks <> 0 Then
            MsgBox("验证错误")
            Smart1000App.Smart1000Close(dwHasp(0))
            CheckRight2 = 0
            Exit Function
        End If

        _live = Smart1000App.Smart1000GetLife(dwHasp(0))

        _begin = &H0
        _Read1 = &H4

        Dim _flash(2) As Byte
        ' Reads three bytes from offset 0 of the key's storage. The first two must equal a fixed
        ' header, and the third is the module mask.
        ks = Smart1000App.Smart1000ReadFileStorage(dwHasp(0), _begin, _flash)

        If ks <> 0 Or _flash(0) <> &HFF Or _flash(1) <> &HC1 Then
            MsgBox("数据读取错误")
            Smart1000App.Smart1000Close(dwHasp(0))
            CheckRight2 = 0
            Exit Function
        End If

        ' A mask byte of 0 is treated as full access (255), so a valid key with an unset mask
        ' unlocks all eight tiles.
        If _flash(2) <> 0 Then
            CheckRight2 = _flash(2)
        Else
            CheckRight2 = 255
        End If

    End Function

End Class
