' Holds test results as module-wide variables and writes them back into result.ini in the
' application's startup folder. writeresult reads the whole file as lines and overwrites key lines
' under a section header chosen by index. The chosen values are module variables set elsewhere,
' with RL choosing the clockwise or counterclockwise block. Option Compare Text makes the header
' and key matches case-insensitive.
Option Compare Text
Option Explicit On

Imports System.IO

Module result
    Public fs As Double         'Fs
    Public fm As Double         'Fm
    Public LDr0 As Double       '低速顺时针舵回零误差
    Public LDr1 As Double       '低速逆时针舵回零误差
    Public LEr0 As Double       '低速顺时针舵回零电压
    Public LEr1 As Double       '低速逆时针舵回零电压
    Public HDr0 As Double       '高速顺时针舵回零误差
    Public HDr1 As Double       '高速逆时针舵回零误差
    Public HEr0 As Double       '高速顺时针舵回零电压
    Public HEr1 As Double       '高速逆时针舵回零电压
    Public RL As Integer        '顺时针为0,逆时针为1
    Public gdi As Boolean       '高速实验标志
    Public filterYdata() As Double  '供报表使用的数据采集时间相应值
    Public xmouse As Double     '第一页用到的当前鼠标X坐标
    Public ymouse As Double     '第一页用到的当前鼠标Y坐标
    Sub writeresult(index As Integer)
        Dim rfile As String = Application.StartupPath & "\result.ini"
        Dim result As String, tresult() As String, i As Integer, j As Integer, k As Integer
        Dim trimChars(1) As Char
        trimChars(0) = vbCr
        trimChars(1) = vbLf
        ' The whole file is read and its leading and trailing CR and LF are trimmed, so the split
        ' yields no empty first or last line. Every line is rewritten with CRLF after it, so for
        ' any other index the file is only normalized.
        result = My.Computer.FileSystem.ReadAllText(rfile)
        result = result.Trim(trimChars)
        tresult = Split(result, vbCrLf)
        Select Case index
            ' For index 5, the three lines after "[Lab5-ZXQBX]" are checked for the Fs: and Fm:
            ' keys, so the header must have three following lines or the indexing fails. Str puts
            ' a leading space before a non-negative number, so fs = 12.5 is written as "Fs: 12.5".
            Case 5
                For i = 0 To tresult.GetUpperBound(0)
                    If tresult(i) = "[Lab5-ZXQBX]" Then
                        For j = 1 To 3
                            If Left(tresult(i + j), 3) = "Fs:" Then
                                tresult(i + j) = "Fs:" & Str(fs)
                            End If
                            If Left(tresult(i + j), 3) = "Fm:" Then
                                tresult(i + j) = "Fm:" & Str(fm)
                            End If
                        Next
                    End If
                Next
            Case 4
                For i = 0 To tresult.GetUpperBound(0)
                    If tresult(i) = "[转向回正性试验]" Then
                        ' RL picks the block: clockwise keys lie 2 to 6 lines after the header,
                        ' counterclockwise ones 8 to 12. Low-speed values are written only when
                        ' nonzero, so a zero keeps the earlier value, while high-speed values are
                        ' always overwritten. "0.00" rounds to two decimals, so 1.236 becomes
                        ' "1.24".
                        If RL = 0 Then
                            For j = 2 To 6
                                Select Case Left(tresult(i + j), 4)
                                    Case "LDr:"
                                        If LDr0 <> 0.0# Then tresult(i + j) = "LDr:" & LDr0.ToString("0.00")
                                    Case "LEr:"
                                        If LEr0 <> 0.0# Then tresult(i + j) = "LEr:" & LEr0.ToString("0.00")
                                    Case "HDr:"
                                        tresult(i + j) = "HDr:" & HDr0.ToString("0.00")
                                    Case "HEr:"
                                        tresult(i + j) = "HEr:" & HEr0.ToString("0.00")
                                    ' The Gdi line records which test ran, taken from the gdi
                                    ' flag.
                                    Case "Gdi:"
                                        If gdi Then
                                            tresult(i + j) = "Gdi:高速实验"
                                        Else
                                            tresult(i + j) = "Gdi:低速实验"
                                        End If

                                End Select
                            Next
                        End If
                        If RL = 1 Then
                            For j = 8 To 12
                                Select Case Left(tresult(i + j), 4)
                                    Case "LDr:"
                                        If LDr1 <> 0.0# Then tresult(i + j) = "LDr:" & LDr1.ToString("0.00")
                                    Case "LEr:"
                                        If LEr1 <> 0.0# Then tresult(i + j) = "LEr:" & LEr1.ToString("0.00")
                                    Case "HDr:"
                                        tresult(i + j) = "HDr:" & HDr1.ToString("0.00")
                                    Case "HEr:"
                                        tresult(i + j) = "HEr:" & HEr1.ToString("0.00")
                                    Case "Gdi:"
                                        If gdi Then
                                            tresult(i + j) = "Gdi:高速实验"
                                        Else
                                            tresult(i + j) = "Gdi:低速实验"
                                        End If
                                End Select
                            Next
                        End If
                    End If
                Next
        End Select
        result = ""
        For k = 0 To tresult.GetUpperBound(0)
            result = result & tresult(k)
            result = result & vbCrLf
        Next
        File.WriteAllText(rfile, result)
    End Sub

End Module
