Option Compare Text
Public Class FrmCHsel
    ''' <summary>
    ''' Header line of the imported data file. The caller sets it before the form loads, and Load
    ''' splits it on Chr_FG into one list entry per column.
    ''' </summary>
    Public NameSt As String
    ''' <summary>
    ''' Selects the test layout. Both initShow and getPn switch on it. For every value they list,
    ''' the count passed to CtrlEn equals the count getPn returns, so the boxes shown are exactly
    ''' the boxes OK insists on.
    ''' </summary>
    Public TestProject As Integer
    ''' <summary>
    ''' Read only in case 1 of initShow, where it picks the caption of the fourth row.
    ''' </summary>
    Public myTag As Integer = 0    '=0是微型车 =1是轻型和中型车辆。
    ''' <summary>
    ''' Number of the text box that last took focus. Clicking the list does not change it, so a
    ''' later double-click in the list still knows which box to fill. It starts at 1, so the first
    ''' box is the target before any box has been focused.
    ''' </summary>
    Private Nset As Integer = 1  '哪一个窗口获得了焦点
    ''' <summary>
    ''' Validates the chosen boxes, converts them to column numbers in DataLoc and TimeCol, saves
    ''' the time column, then closes with OK.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        '检查是否填好
        Dim j As Integer = getPn(TestProject)
        ' Only the first getPn(TestProject) boxes are required. For a project value with no case
        ' (for example 7), getPn returns 0, so the loop runs zero times and nothing is checked.
        For i = 1 To j
            Dim a As TextBox = GroupBox1.Controls.Item("Textbox" & i)
            If a.Text = "" Then
                MsgBox("还有参数没有选择，请检查！")
                Exit Sub
            End If
        Next
        ' Each box holds a list entry such as "12:Yaw rate". Val reads the leading digits and
        ' stops at the colon, so DataLoc(0) becomes 12. Boxes that CtrlEn emptied and disabled
        ' give Val("") = 0.
        DataLoc(0) = Val(TextBox1.Text)
        DataLoc(1) = Val(TextBox2.Text)
        DataLoc(2) = Val(TextBox3.Text)
        DataLoc(3) = Val(TextBox4.Text)
        DataLoc(4) = Val(TextBox5.Text)
        DataLoc(5) = Val(TextBox6.Text)
        DataLoc(6) = IIf(TextBox7.Text = "", 255, Val(TextBox7.Text)) '若不填则是标记通道没有数据
        ' A typed "-3" gives Val = -3 and falls to the Else branch, so TimeCol becomes -1. Every
        ' list entry starts at index 0 or above, so any entry picked from the list passes this
        ' test.
        If TextBox8.Text <> "" And Val(TextBox8.Text) >= 0 Then '时间列输入对了
            TimeCol = Val(TextBox8.Text)
        Else
            TimeCol = -1  '表示没有时间列
        End If
        ' Stored as text so that initShow can compare it with "-1" on the next opening and reuse
        ' it as a list index.
        My.Settings.Stime = CStr(TimeCol)
        My.Settings.Save()   '储存时间列通道号
        ' The result is set before Dispose so that the code that showed the dialog reads OK rather
        ' than Cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Dispose()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel leaves DataLoc, TimeCol and the saved settings untouched.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Dispose()
    End Sub

    Private Sub FrmCHsel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When the separator is a space, the pattern matches any whitespace run that ends in two
        ' or more spaces and collapses it to one space. For example, "Speed   Yaw" becomes "Speed
        ' Yaw", so the split below yields no empty names between columns. Single spaces are left
        ' alone.
        If Chr_FG = Space(1) Then
            Dim reg As New System.Text.RegularExpressions.Regex("\s* {1,} ") '查找1个及1个以上的任意不可见字符
            NameSt = reg.Replace(NameSt, Chr_FG)
        End If
        ' With a space separator, "Speed [km/h]" would otherwise split into two entries and shift
        ' every later column index. Joining the bracket keeps the unit with its name. This
        ' replacement runs whatever the separator is.
        NameSt = Replace(NameSt, " [", "[")
        ' Keeps these three words as one entry, so the indices of the columns after it stay
        ' aligned with the data.
        NameSt = Replace(NameSt, "IMU KF Sta", "IMU_KF_Sta") '修正2009年10月之前的采集软件的错误
        Dim ArrSt() As String = Split(NameSt, Chr_FG)
        If ArrSt.GetLength(0) < 1 Then
            MsgBox("导入的文件错误")
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Dispose()
        End If
        ListBox1.Items.Clear()
        ' Each entry is prefixed with its zero-based column index. OK recovers that index with
        ' Val, so the list order must follow the split order.
        For i = 0 To ArrSt.GetLength(0) - 1
            ListBox1.Items.Add(CStr(i) & ":" & ArrSt(i).Trim)
        Next
        ' If initShow throws, for instance on an unusable saved time index, the message is shown
        ' and the form stays open with whatever captions and boxes were already set.
        Try
            initShow()
        Catch ex As Exception
            MsgBox("初始化控件显示失败，估计为设置文件打开出现问题！")
        End Try
    End Sub
    ''' <summary>
    ''' For the current TestProject, writes the row captions, enables that many rows through CtrlEn,
    ''' then restores the column picks saved under the matching settings (S10–S13 for project 1,
    ''' S20–S25 for project 2, and so on).
    ''' </summary>
    Private Sub initShow() '初始化控件显示
        Select Case TestProject
            Case 1  '汽车操纵性
                Label2.Text = "a.转向盘转角(º)"
                Label3.Text = "b.横摆角速度(º/s)"
                Label4.Text = "c.车身侧倾角(º)"
                If myTag = 0 Then Label5.Text = "d.侧向加速度计(m/s^2)" Else Label5.Text = "d.汽车前进车速(km/h)"
                CtrlEn(4)
                ' Saved values are used directly as list positions. If this file has fewer
                ' columns, the assignment throws at that box, the remaining boxes of the project
                ' stay empty, and the exception is swallowed.
                Try
                    TextBox1.Text = ListBox1.Items(My.Settings.S10)
                    TextBox2.Text = ListBox1.Items(My.Settings.S11)
                    TextBox3.Text = ListBox1.Items(My.Settings.S12)
                    TextBox4.Text = ListBox1.Items(My.Settings.S13)
                Catch ex As Exception
                End Try
            Case 2
                Label2.Text = "a.汽车前进速度(km/h)"
                Label3.Text = "b.转向盘转角(º)"
                Label4.Text = "c.横摆角速度(º/s)"
                Label5.Text = "d.车身侧倾角(º)"
                Label6.Text = "e.侧向加速度(m/s^2)"
                Label7.Text = "f.汽车重心侧偏角(º)"
                CtrlEn(6)
                Try
                    TextBox1.Text = ListBox1.Items(My.Settings.S20)
                    TextBox2.Text = ListBox1.Items(My.Settings.S21)
                    TextBox3.Text = ListBox1.Items(My.Settings.S22)
                    TextBox4.Text = ListBox1.Items(My.Settings.S23)
                    TextBox5.Text = ListBox1.Items(My.Settings.S24)
                    TextBox6.Text = ListBox1.Items(My.Settings.S25)
                Catch ex As Exception
                End Try
            Case 3   '微型汽车稳态回转
                Label2.Text = "a.汽车前进速度(km/h)"
                Label3.Text = "b.转向盘转角(º)"
                Label4.Text = "c.汽车侧向加速度(m/s^2)" '首先看侧向加速度计有没有数据
                Label5.Text = "e.汽车横摆角速度(º/s)"
                CtrlEn(4)
                Try
                    TextBox1.Text = ListBox1.Items(My.Settings.S30)
                    TextBox2.Text = ListBox1.Items(My.Settings.S31)
                    TextBox3.Text = ListBox1.Items(My.Settings.S32)
                    TextBox4.Text = ListBox1.Items(My.Settings.S33)
                Catch ex As Exception
                End Try
            Case 4
                Label2.Text = "a.汽车前进速度(km/h)"
                Label3.Text = "b.转向盘转角(º)"
                Label4.Text = "c.侧向加速度(m/s^2)"
                Label5.Text = "d.横摆角速度(º/s)"
                CtrlEn(4)
                Try
                    TextBox1.Text = ListBox1.Items(My.Settings.S40)
                    TextBox2.Text = ListBox1.Items(My.Settings.S41)
                    TextBox3.Text = ListBox1.Items(My.Settings.S42)
                    TextBox4.Text = ListBox1.Items(My.Settings.S43)
                Catch ex As Exception
                End Try
            Case 5
                Label2.Text = "a.转向盘作用力矩(N.m)"
                Label3.Text = "b.转向盘转角(º)"
                Label4.Text = "c.汽车前进速度(km/h)"
                CtrlEn(3)
                Try
                    TextBox1.Text = ListBox1.Items(My.Settings.S50)
                    TextBox2.Text = ListBox1.Items(My.Settings.S51)
                    TextBox3.Text = ListBox1.Items(My.Settings.S52)
                Catch ex As Exception
                End Try
            Case 6
                Label2.Text = "a.汽车横摆角速度(º/s)"
                Label3.Text = "b.汽车前进车速(km/h)"
                Label4.Text = "c.车身侧倾角(º)"
                Label5.Text = "d.侧向加速度(m/s^2)"
                CtrlEn(4)
                Try
                    TextBox1.Text = ListBox1.Items(My.Settings.S60)
                    TextBox2.Text = ListBox1.Items(My.Settings.S61)
                    TextBox3.Text = ListBox1.Items(My.Settings.S62)
                    TextBox4.Text = ListBox1.Items(My.Settings.S63)
                Catch ex As Exception
                End Try
            ' There is no case 7. A project value without a case leaves captions and boxes in
            ' their designer state, and getPn returns 0 for it.
            Case 8
                Label2.Text = "a.汽车前进车速(km/h)"
                Label3.Text = "b.转向盘转角(º)"
                Label4.Text = "c.转向盘力矩(N.m)"
                Label5.Text = "d.侧向加速度(m/s^2)"
                Label6.Text = "e.汽车横摆角速度(º/s)"
                CtrlEn(5)
                Try
                    TextBox1.Text = ListBox1.Items(My.Settings.S80)
                    TextBox2.Text = ListBox1.Items(My.Settings.S81)
                    TextBox3.Text = ListBox1.Items(My.Settings.S82)
                    TextBox4.Text = ListBox1.Items(My.Settings.S83)
                    TextBox5.Text = ListBox1.Items(My.Settings.S84)
                Catch ex As Exception
                End Try
            ' Projects 9 and 10 share one layout and the same saved picks, S90 and S91.
            Case 9, 10
                Label2.Text = "a.转向盘转角(º)"
                Label3.Text = "b.转向盘力矩(N.m)"
                CtrlEn(2)
                Try
                    TextBox1.Text = ListBox1.Items(My.Settings.S90)
                    TextBox2.Text = ListBox1.Items(My.Settings.S91)
                Catch ex As Exception
                End Try
            Case 11
                Label2.Text = "a.汽车前进车速(km/h)"
                Label3.Text = "b.转向盘转角(º)"
                Label4.Text = "c.转向盘力矩(N.m)"
                Label5.Text = "d.侧向加速度(m/s^2)"
                Label6.Text = "e.汽车横摆角速度(º/s)"
                Label7.Text = "f.车身侧倾角(º)"
                CtrlEn(6)
                Try
                    TextBox1.Text = ListBox1.Items(My.Settings.S110)
                    TextBox2.Text = ListBox1.Items(My.Settings.S111)
                    TextBox3.Text = ListBox1.Items(My.Settings.S112)
                    TextBox4.Text = ListBox1.Items(My.Settings.S113)
                    TextBox5.Text = ListBox1.Items(My.Settings.S114)
                    TextBox6.Text = ListBox1.Items(My.Settings.S115)
                Catch ex As Exception
                End Try
            Case 12
                Label2.Text = "a.汽车前进车速(km/h)"
                Label3.Text = "b.转向盘转角(º)"
                Label4.Text = "c.转向盘力矩(N.m)"
                Label5.Text = "d.侧向加速度(m/s^2)"
                Label6.Text = "e.汽车横摆角速度(º/s)"
                Label7.Text = "f.车身侧倾角(º)"
                CtrlEn(6)
                Try
                    TextBox1.Text = ListBox1.Items(My.Settings.S120)
                    TextBox2.Text = ListBox1.Items(My.Settings.S121)
                    TextBox3.Text = ListBox1.Items(My.Settings.S122)
                    TextBox4.Text = ListBox1.Items(My.Settings.S123)
                    TextBox5.Text = ListBox1.Items(My.Settings.S124)
                    TextBox6.Text = ListBox1.Items(My.Settings.S125)
                Catch ex As Exception
                End Try
            Case 13
                Label2.Text = "a.汽车前进车速(km/h)"
                Label3.Text = "b.转向盘转角(º)"
                Label4.Text = "c.转向盘力矩(N.m)"
                Label5.Text = "d.侧向加速度(m/s^2)"
                Label6.Text = "e.汽车横摆角速度(º/s)"
                Label7.Text = "f.车身侧倾角(º)"
                CtrlEn(6)
                Try
                    TextBox1.Text = ListBox1.Items(My.Settings.S130)
                    TextBox2.Text = ListBox1.Items(My.Settings.S131)
                    TextBox3.Text = ListBox1.Items(My.Settings.S132)
                    TextBox4.Text = ListBox1.Items(My.Settings.S133)
                    TextBox5.Text = ListBox1.Items(My.Settings.S134)
                    TextBox6.Text = ListBox1.Items(My.Settings.S135)
                Catch ex As Exception
                End Try
            Case 14
                Label2.Text = "a.汽车前进车速(km/h)"
                Label3.Text = "b.转向盘转角(º)"
                Label4.Text = "c.侧向加速度(m/s^2)"
                Label5.Text = "d.汽车横摆角速度(º/s)"
                Label6.Text = "e.车身侧倾角(º)"
                CtrlEn(5)
                Try
                    TextBox1.Text = ListBox1.Items(My.Settings.S140)
                    TextBox2.Text = ListBox1.Items(My.Settings.S141)
                    TextBox3.Text = ListBox1.Items(My.Settings.S142)
                    TextBox4.Text = ListBox1.Items(My.Settings.S143)
                    TextBox5.Text = ListBox1.Items(My.Settings.S144)
                Catch ex As Exception
                End Try
            Case 15
                Label2.Text = "a.汽车前进车速(km/h)"
                Label3.Text = "b.俯仰角(º)"
                Label4.Text = "c.纵向加速度(m/s^2)"
                CtrlEn(3)
                Try
                    TextBox1.Text = ListBox1.Items(My.Settings.S150)
                    TextBox2.Text = ListBox1.Items(My.Settings.S151)
                    TextBox3.Text = ListBox1.Items(My.Settings.S152)
                Catch ex As Exception
                End Try
            Case 16
                Label2.Text = "a.汽车前进车速(km/h)"
                Label3.Text = "b.转向盘转角(º)"
                Label4.Text = "c.转向盘力矩(N.m)"
                Label5.Text = "d.侧向加速度(m/s^2)"
                Label6.Text = "e.汽车横摆角速度(º/s)" '第7个通道是标记通道
                CtrlEn(5)
                Try
                    TextBox1.Text = ListBox1.Items(My.Settings.S160)
                    TextBox2.Text = ListBox1.Items(My.Settings.S161)
                    TextBox3.Text = ListBox1.Items(My.Settings.S162)
                    TextBox4.Text = ListBox1.Items(My.Settings.S163)
                    TextBox5.Text = ListBox1.Items(My.Settings.S164)
                Catch ex As Exception
                End Try
        End Select
        ' The saved string is converted implicitly to an index. "-1" means no time column was
        ' chosen last time. A failure here is not caught in this method and reaches the handler in
        ' Load.
        If My.Settings.Stime <> "-1" Then
            TextBox8.Text = ListBox1.Items(My.Settings.Stime)
        End If
    End Sub
    ''' <summary>
    ''' Enables the first j rows and clears and disables the rest. Row i pairs Label(i+1) with
    ''' TextBox i. For example, CtrlEn(4) empties rows 5 and 6, so OK later writes 0 into DataLoc(4)
    ''' and DataLoc(5). Enabled rows keep their text.
    ''' </summary>
    Private Sub CtrlEn(ByVal j As Integer)
        For i = 1 To 6
            Dim Ab As Label = GroupBox1.Controls.Item("Label" & i + 1)
            Dim Bb As TextBox = GroupBox1.Controls.Item("Textbox" & i)
            If i > j Then
                Ab.Text = ""
                Bb.Text = ""
                Ab.Enabled = False
                Bb.Enabled = False
            Else
                Ab.Enabled = True
                Bb.Enabled = True
            End If
        Next
    End Sub
    ''' <summary>
    ''' Each GotFocus handler records its box number in Nset, the number used to build the control
    ''' name in the list double-click handler.
    ''' </summary>
    Private Sub TextBox1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        Nset = 1
    End Sub
    Private Sub TextBox2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.GotFocus
        Nset = 2
    End Sub
    Private Sub TextBox3_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.GotFocus
        Nset = 3
    End Sub
    Private Sub TextBox4_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.GotFocus
        Nset = 4
    End Sub
    Private Sub TextBox5_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.GotFocus
        Nset = 5
    End Sub
    Private Sub TextBox6_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.GotFocus
        Nset = 6
    End Sub
    ''' <summary>
    ''' Copies the selected "index:name" entry into the box that last had focus. A double-click with
    ''' no selection does nothing.
    ''' </summary>
    Private Sub ListBox1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseDoubleClick
        Dim I As TextBox = GroupBox1.Controls.Item("Textbox" & Nset)
        If ListBox1.SelectedIndex < 0 Then
            Exit Sub
        Else
            I.Text = ListBox1.Text
        End If
    End Sub
    ''' <summary>
    ''' Number of required channel boxes per project. Each value must match the CtrlEn count in
    ''' initShow, or OK would check disabled empty boxes or skip visible ones. Unlisted values fall
    ''' through to the default of 0.
    ''' </summary>
    Private Function getPn(ByVal i As Integer) As Integer
        Select Case i
            Case 1
                getPn = 4
            Case 2
                getPn = 6
            Case 3
                getPn = 4
            Case 4
                getPn = 4
            Case 5
                getPn = 3
            Case 6
                getPn = 4
            Case 8
                getPn = 5
            Case 9, 10
                getPn = 2
            Case 11, 12, 13
                getPn = 6
            Case 14
                getPn = 5
            Case 15
                getPn = 3
            Case 16
                getPn = 5
        End Select
    End Function
    ''' <summary>
    ''' Emptying box 7 makes OK store 255 in DataLoc(6).
    ''' </summary>
    Private Sub TextBox7_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox7.DoubleClick
        TextBox7.Text = ""   '双击则清除掉
    End Sub
    ''' <summary>
    ''' Lets a list double-click fill box 7 as well, even though OK never requires it.
    ''' </summary>
    Private Sub TextBox7_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox7.GotFocus
        Nset = 7
    End Sub

    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged

    End Sub
    ''' <summary>
    ''' Emptying box 8 makes OK set TimeCol to -1 and save "-1", so the next opening leaves this box
    ''' blank.
    ''' </summary>
    Private Sub TextBox8_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox8.DoubleClick
        TextBox8.Text = ""   '双击则清除掉
    End Sub
    ''' <summary>
    ''' Makes box 8 the target of list double-clicks, which is how the time column is picked.
    ''' </summary>
    Private Sub TextBox8_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox8.GotFocus
        Nset = 8
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub

    Private Sub TextBox7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox7.TextChanged

    End Sub

    Private Sub TextBox8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox8.TextChanged

    End Sub
End Class
