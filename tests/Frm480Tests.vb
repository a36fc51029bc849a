Imports TORMEREL

Public Class Frm480Tests
    ''' <summary>
    ''' A day's results as the modules' 评分 → 保存 leave them. For a car of 1.5 t and 150 km/h the
    ''' limits are r 25/10, θ 180/60, T 0.2/0.06, f 0.7/1.3, D 5/2, α 60/20, Fs 50/15, Fm 80/30,
    ''' an 5/9.8, U 1.0/0.4, K 1.2/0.7 (60 points / 100 points).
    ''' </summary>
    Private Shared Function Results(ByVal withLab3 As Boolean) As String
        Return "Result" & vbCrLf &
            "[Lab1-SXSY]" & vbCrLf & "R=20.00;30.00" & vbCrLf & "Q=60.00" & vbCrLf &
            "[Lab2-ZJJY]" & vbCrLf & "T_L=0.1;0.3" & vbCrLf & "T_R=0.2" & vbCrLf &
            If(withLab3, "[Lab3-ZJMC]" & vbCrLf & "f_L=1.3" & vbCrLf & "d_L=5" & vbCrLf & "a_L=60" & vbCrLf & "f_R=1.3" & vbCrLf & "d_R=5" & vbCrLf & "a_R=20" & vbCrLf, "") &
            "[Lab5-ZXQBX]" & vbCrLf & "Fs=50" & vbCrLf & "Fm=30" & vbCrLf &
            "[Lab6-WTHZ]" & vbCrLf & "an_L=4" & vbCrLf & "U_L=0.4" & vbCrLf & "K_L=0.7" & vbCrLf & "an_R=4" & vbCrLf & "U_R=0.4" & vbCrLf & "K_R=0.7" & vbCrLf
    End Function

    Private Shared Function Open() As Frm480
        Dim s As TORMEREL.My.MySettings = TORMEREL.My.MySettings.Default
        s.AutoType = "0" : s.AutoWeight = "1.5" : s.AutoMaxV = "150"
        Dim f As Frm480 = TORMEREL.My.MyProject.Forms.Frm480
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub ScoresTheDaysResultsWithTheLimitsForTheVehicle()
        Dim day As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "pinfen", Format(Now.Date, "yyyy-MM-dd") & "alltest.ini")
        Directory.CreateDirectory(Path.GetDirectoryName(day))
        File.WriteAllText(day, Results(True))
        Try
            Ui.Run(Sub()
                       Dim f As Frm480 = Open()
                       Ui.Click(f.Button2)
                       Dim g As DataGridView = f.DataGridView1
                       ' Lab1: r = 25 scores 60, θ = 60 scores 100, weighted 2:1.
                       Assert.Equal({"Nr=60.00 Nθ=100.00", "73.33", "合格"}, {g.Item(2, 0).Value, g.Item(3, 0).Value, g.Item(4, 0).Value})
                       ' Lab2: T = 0.2, the 60-point limit.
                       Assert.Equal({"T=0.200", "60.00", "合格"}, {g.Item(1, 1).Value, g.Item(3, 1).Value, g.Item(4, 1).Value})
                       ' Lab3: α is the mean of left 60 and right 20.
                       Assert.Equal({"Nf=100.00 ND=60.00 Nα=80.00", "80.00", "合格"}, {g.Item(2, 2).Value, g.Item(3, 2).Value, g.Item(4, 2).Value})
                       ' Lab5: (60 + L·100)/(1 + L), L = 0.6 + 0.08·1.5.
                       Assert.Equal({"NFs=60.00 NFm=100.00", "76.74", "合格"}, {g.Item(2, 4).Value, g.Item(3, 4).Value, g.Item(4, 4).Value})
                       ' Lab6: an = 4 scores 51.67 and fails the test whatever the mean.
                       Assert.Equal({"Nan=51.67 NU=100.00 NK=100.00", "83.89", "不合格"}, {g.Item(2, 5).Value, g.Item(3, 5).Value, g.Item(4, 5).Value})
                   End Sub)
        Finally
            File.Delete(day)
        End Try
    End Sub

    <Fact>
    Public Sub AnotherFileWithoutASectionSaysWhatIsMissing()
        Directory.CreateDirectory(Recording.Folder)
        Dim other As String = Path.Combine(Recording.Folder, "other.ini")
        File.WriteAllText(other, Results(False))
        Ui.Run(Sub()
                   Dim f As Frm480 = Open()
                   Ui.AnswerFile(other)
                   Ui.Click(f.Button1)
                   Assert.Equal("缺少[Lab3-ZJMC] f_L d_L a_L f_R d_R a_R", f.DataGridView1.Item(4, 2).Value)
                   Assert.Equal("", f.DataGridView1.Item(3, 2).Value)
                   Assert.Equal("60.00", f.DataGridView1.Item(3, 1).Value)
               End Sub)
    End Sub
End Class
