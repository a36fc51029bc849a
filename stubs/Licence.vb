' Stand-in for the licence checker tormerel_lic14.Cintest_Lic14 (a Windows licence library that
' can't be had). It always refuses: parseST returns False, clears the flag and gives no result.
Namespace tormerel_lic14
    Public Class Cintest_Lic14
        Public Function parseST(ByVal key As String, ByVal token As String, ByRef result As String, ByRef flag As Boolean) As Boolean
            result = ""
            flag = False
            Return False
        End Function
    End Class
End Namespace
