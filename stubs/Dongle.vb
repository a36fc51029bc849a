' Stand-in for the USB dongle library Smart.Net.Smart1000 (its driver and device can't be had).
' It finds no dongle: Smart1000Find returns a non-zero error, and every other call fails too.
Namespace Smart.Net.Smart1000
    Public Class Smart1000App
        Private Const NoDongle As Integer = 1

        Public Shared Function Smart1000Find(ByVal feature As UInteger, ByVal devices() As Long, ByRef count As Integer) As Integer
            count = 0
            Return NoDongle
        End Function

        Public Shared Function Smart1000GetKeyName(ByVal device As Long, ByRef name As String) As Integer
            Return NoDongle
        End Function

        Public Shared Function Smart1000Open(ByVal device As Long, ByVal pwd1 As Integer, ByVal pwd2 As Integer, ByVal pwd3 As UInteger, ByVal pwd4 As UInteger, ByRef handle As Integer) As Integer
            Return NoDongle
        End Function

        Public Shared Function Smart1000Verify(ByVal device As Long, ByVal handle As Integer) As Integer
            Return NoDongle
        End Function

        Public Shared Function Smart1000GetLife(ByVal device As Long) As Long
            Return 0
        End Function

        Public Shared Function Smart1000ReadFileStorage(ByVal device As Long, ByVal position As Long, ByVal buffer() As Byte) As Integer
            Return NoDongle
        End Function

        Public Shared Function Smart1000Close(ByVal device As Long) As Integer
            Return NoDongle
        End Function
    End Class
End Namespace
