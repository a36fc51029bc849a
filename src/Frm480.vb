Option Compare Text
''' <summary>
''' QC/T 480 操纵稳定性评价: scores the results the modules' 评分 → 保存 left in
''' pinfen\&lt;yyyy-MM-dd&gt;alltest.ini (or another .ini) with the limits ClsPinFen takes from the
''' vehicle settings. Each key holds a ";"-joined list of results and the Lab gets its mean; a
''' Lab that takes one value for both turning directions gets the mean of left and right. The
''' returnability figures (Lab4) come from result.ini.
''' </summary>
Public Class Frm480
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Frm480_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox1.Text = Application.StartupPath & "\pinfen\" & Format(Now.Date, "yyyy-MM-dd") & "alltest.ini"
        Label2.Text = "车辆类型：" & If(Val(My.Settings.AutoType) = 1, "客车和货车", "轿车") & "    最大总质量：" & My.Settings.AutoWeight & " t    最高车速：" & My.Settings.AutoMaxV & " km/h"
        If My.Settings.AutoName <> "" Then Me.Text = Me.Text + "   当前车辆名称：" + My.Settings.AutoName
        DataGridView1.Rows.Clear()
        DataGridView1.Rows.Add(6)
        Dim names() As String = {"蛇行试验", "转向瞬态响应(转向盘转角阶跃输入)", "转向瞬态响应(转向盘转角脉冲输入)", "转向回正性试验", "转向轻便性试验", "稳态回转试验"}
        For i As Integer = 0 To 5
            DataGridView1.Item(0, i).Value = names(i)
        Next
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        OpenFileDialog1.Filter = "评分文件(*.ini)|*.ini"
        OpenFileDialog1.InitialDirectory = Application.StartupPath & "\pinfen"
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        TextBox1.Text = OpenFileDialog1.FileName
        Score()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Score()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel ' ends ShowDialog first: Mono leaves the menu disabled when a shown dialog is only disposed
        Me.Dispose()
    End Sub

    ''' <summary>Means of the ";"-joined lists under these keys; the keys without a value are named in missing.</summary>
    Private Function Means(ByVal file As String, ByVal section As String, ByVal keys() As String, ByRef missing As String) As Double()
        Dim m(keys.Length - 1) As Double
        missing = ""
        For i As Integer = 0 To keys.Length - 1
            Dim v() As String = Rini.GetKey(section, keys(i), file).Split(";"c).Where(Function(s) s.Trim() <> "").ToArray()
            If v.Length = 0 Then
                missing = missing & " " & keys(i)
            Else
                m(i) = v.Average(Function(s) Val(s))
            End If
        Next
        If missing <> "" Then missing = "缺少[" & section & "]" & missing
        Return m
    End Function

    ''' <summary>
    ''' LDr, LEr, HDr, HEr as writeresult(4) keeps them in result.ini under [转向回正性试验]
    ''' (clockwise 2 to 6 lines after the header, counter-clockwise 8 to 12), each the mean of both
    ''' directions; high tells whether a Gdi line reads 高速实验. Nothing without the file or section.
    ''' </summary>
    Private Function Lab4Values(ByRef high As Boolean) As Double()
        Dim rfile As String = Application.StartupPath & "\result.ini"
        If Not IO.File.Exists(rfile) Then Return Nothing
        Dim lines() As String = IO.File.ReadAllLines(rfile)
        Dim n As Integer = -1
        For i As Integer = 0 To lines.Length - 1
            If lines(i).Trim() = "[转向回正性试验]" Then n = i
        Next
        If n < 0 Then Return Nothing
        Dim keys() As String = {"LDr:", "LEr:", "HDr:", "HEr:"}
        Dim v(3) As Double
        high = False
        For j As Integer = n + 2 To Math.Min(n + 12, lines.Length - 1)
            Dim t As String = lines(j).Trim()
            Dim k As Integer = Array.IndexOf(keys, Strings.Left(t, 4))
            If k >= 0 Then v(k) += Val(Mid(t, 5)) / 2
            If Strings.Left(t, 4) = "Gdi:" AndAlso t.Contains("高速") Then high = True
        Next
        Return v
    End Function

    ''' <summary>Fills row i: the values fed to the Lab, its sub-scores, its score and whether it passes.</summary>
    Private Sub ShowLab(ByVal i As Integer, ByVal values As String, ByVal scores As String, ByVal Nscore As Double, ByVal Pass As Boolean)
        DataGridView1.Item(1, i).Value = values
        DataGridView1.Item(2, i).Value = scores
        DataGridView1.Item(3, i).Value = Nscore.ToString("0.00")
        DataGridView1.Item(4, i).Value = If(Pass, "合格", "不合格")
    End Sub

    Private Sub ShowMissing(ByVal i As Integer, ByVal missing As String)
        For j As Integer = 1 To 3
            DataGridView1.Item(j, i).Value = ""
        Next
        DataGridView1.Item(4, i).Value = missing
    End Sub

    Private Sub Score()
        Dim file As String = TextBox1.Text
        If Not IO.File.Exists(file) Then
            MsgBox("评分文件不存在：" & file)
            Exit Sub
        End If
        Dim pf As New ClsPinFen(CType(Val(My.Settings.AutoType), ClsPinFen.Car_type), Val(My.Settings.AutoWeight), Val(My.Settings.AutoMaxV))
        Dim miss As String = ""
        Dim v() As Double

        v = Means(file, "Lab1-SXSY", {"R", "Q"}, miss)
        If miss = "" Then
            pf.init_Lab1(v(0), v(1))
            ShowLab(0, "r=" & v(0).ToString("0.00") & " θ=" & v(1).ToString("0.00"), "Nr=" & pf.N_lab1.Nr.ToString("0.00") & " Nθ=" & pf.N_lab1.Ns.ToString("0.00"), pf.N_lab1.Nscore, pf.N_lab1.Pass)
        Else
            ShowMissing(0, miss)
        End If

        v = Means(file, "Lab2-ZJJY", {"T_L", "T_R"}, miss)
        If miss = "" Then
            Dim T As Double = (v(0) + v(1)) / 2
            pf.init_lab2(T)
            ShowLab(1, "T=" & T.ToString("0.000"), "", pf.N_lab2.Nscore, pf.N_lab2.Pass)
        Else
            ShowMissing(1, miss)
        End If

        v = Means(file, "Lab3-ZJMC", {"f_L", "d_L", "a_L", "f_R", "d_R", "a_R"}, miss)
        If miss = "" Then
            Dim f As Double = (v(0) + v(3)) / 2, d As Double = (v(1) + v(4)) / 2, a As Double = (v(2) + v(5)) / 2
            pf.init_lab3(f, d, a)
            ShowLab(2, "f=" & f.ToString("0.00") & " D=" & d.ToString("0.00") & " α=" & a.ToString("0.00"), "Nf=" & pf.N_lab3.Nf.ToString("0.00") & " ND=" & pf.N_lab3.Nd.ToString("0.00") & " Nα=" & pf.N_lab3.Na.ToString("0.00"), pf.N_lab3.Nscore, pf.N_lab3.Pass)
        Else
            ShowMissing(2, miss)
        End If

        Dim high As Boolean
        v = Lab4Values(high)
        If v IsNot Nothing Then
            If high Then pf.Init_lab4(v(0), v(1), v(2), v(3)) Else pf.Init_lab4(v(0), v(1))
            ShowLab(3, "Δr=" & v(0).ToString("0.00") & " E=" & v(1).ToString("0.00") & If(high, " Δr高速=" & v(2).ToString("0.00") & " E高速=" & v(3).ToString("0.00"), ""),
                    "NΔr=" & pf.N_lab4.Ndr_Low.ToString("0.00") & " NE=" & pf.N_lab4.Ne_Low.ToString("0.00") & If(high, " NΔr高速=" & pf.N_lab4.Ndr_High.ToString("0.00") & " NE高速=" & pf.N_lab4.Ne_High.ToString("0.00"), ""), pf.N_lab4.Nscore, pf.N_lab4.Pass)
        Else
            ShowMissing(3, "缺少result.ini[转向回正性试验]")
        End If

        v = Means(file, "Lab5-ZXQBX", {"Fs", "Fm"}, miss)
        If miss = "" Then
            pf.Init_Lab5(v(0), v(1))
            ShowLab(4, "Fs=" & v(0).ToString("0.00") & " Fm=" & v(1).ToString("0.00"), "NFs=" & pf.N_lab5.Nfs.ToString("0.00") & " NFm=" & pf.N_lab5.Nfm.ToString("0.00"), pf.N_lab5.Nscore, pf.N_lab5.Pass)
        Else
            ShowMissing(4, miss)
        End If

        v = Means(file, "Lab6-WTHZ", {"an_L", "U_L", "K_L", "an_R", "U_R", "K_R"}, miss)
        If miss = "" Then
            Dim an As Double = (v(0) + v(3)) / 2, U As Double = (v(1) + v(4)) / 2, K As Double = (v(2) + v(5)) / 2
            ' The files hold no other lateral acceleration than an, so it is also the a_max the pass test compares.
            pf.Init_Lab6(an, U, K, an)
            ShowLab(5, "an=" & an.ToString("0.00") & " U=" & U.ToString("0.00") & " K=" & K.ToString("0.00"), "Nan=" & pf.N_lab6.Nan.ToString("0.00") & " NU=" & pf.N_lab6.Nu.ToString("0.00") & " NK=" & pf.N_lab6.Nk.ToString("0.00"), pf.N_lab6.Nscore, pf.N_lab6.Pass)
        Else
            ShowMissing(5, miss)
        End If
    End Sub
End Class
