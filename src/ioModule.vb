' Frames, sends, receives and checks hex-encoded packets on a SerialPort that is already open and
' set up. IOwrite turns command, address and payload hex strings into a 55 55 … 99 99 frame with a
' 16-bit additive checksum and writes it. IOread polls the port, finds such a frame in the
' received bytes, splits it back into address, command and payload hex strings, and checks the
' checksum. Both report failures as return codes, with On Error Resume Next trapping port errors.
' myHex supplies fixed-width hex text to both functions, and timeDelay is a DoEvents-driven wait
' that IOread runs before it returns.
Option Compare Text
Option Explicit On

Imports System.Runtime.InteropServices
Imports System.IO.Ports
Module ioModule

    '获取系统进程的当前时间,数值为 32 位的数字值。该值在系统经过 49.7 天后将被截短，
    '并将从 0 开始重新计数。例如，如果系统是在运行 Windows NT 98 天后重新启动的，它将在 49.7 天后再次
    '回到 0 值，但是从系统开机来计算而不是从最后一次重新计数开始计算。
    '测试速度不如Kernel32中的GetTickCount 快
    Declare Function timeGetTime Lib "winmm.dll" () As Long

    '=======================================================================================================================
    '函数名:	IOwrite
    '输入参数: COM-要写的串口;CMD-串口命令;ADR-串口地址;DST-串口数据;
    '输出参数:无
    '功能:	Com是已经打开并已完成初始化的可以使用的串口.发向该串口写命令及参数,该函数直接把16进制输入的数据发送到串口.
    '修改日期:	2013.8.1
    '版本:	1.0
    '备注:无
    '=======================================================================================================================
    Function IOwrite(ByRef Com As SerialPort, ByVal Cmd As String, ByVal Adr As String, ByVal Dst As String, Optional ByRef Demo As Boolean = False) As Integer
        Dim Len_ As Byte
        Dim bcmdh As Byte, bcmdl As Byte
        Dim badrh As Byte, badrl As Byte
        Dim u As Byte, u1 As Long
        Dim TmpStr As String

        Dim TmpInt As Integer
        Dim i, m, n As Long
        Dim data() As Byte
        ' In demo mode the function returns 0 before any conversion, and nothing is sent.
        If Demo Then Exit Function
        '转换命令字节
        '===========================================================================================================================================
        bcmdh = Val("&H" & Mid(Cmd, 1, 2))
        bcmdl = Val("&H" & Mid(Cmd, 4, 2))
        '转换地址字节
        '===========================================================================================================================================
        badrh = Val("&H" & Mid(Adr, 1, 2))
        badrl = Val("&H" & Mid(Adr, 4, 2))
        '去除数据中的分割字符
        '===========================================================================================================================================
        Dst = Replace(Dst, ",", "")
        Dst = Replace(Dst, " ", "")

        Len_ = Len(Dst) / 2

        '数据转成字节形式
        '===========================================================================================================================================
        TmpInt = Len_ + 11
        ReDim data(TmpInt)
        data(1) = &H55 : data(2) = &H55
        data(3) = badrh : data(4) = badrl
        data(5) = bcmdh : data(6) = bcmdl
        data(7) = Len_

        ' With no payload, the last header byte is at index 7. Otherwise the bytes are taken two
        ' digits at a time from index 8, the final pair is stored after the loop, and m ends on
        ' the index of the last payload byte.
        Select Case Dst
            Case ""
                m = 7
            Case Else
                n = 8
                While Len(Dst) > 2
                    data(n) = Val("&H" & Mid(Dst, 1, 2))
                    Dst = Mid(Dst, 3)
                    n = n + 1
                End While
                data(n) = Val("&H" & Dst)
                m = n
        End Select
        ' The checksum adds the address, command, length and payload bytes, and myHex keeps only
        ' the low four hex digits, high byte first. Example: address 00 8A and command 07 21 with
        ' no payload give 0x8A+0x07+0x21 = 0xB2, so the checksum bytes are 00 B2, and 99 99 land
        ' at indices 10 and 11, which matches TmpInt = 11.
        u1 = 0
        For i = 3 To m
            u1 = u1 + data(i)
        Next
        TmpStr = myHex(u1, 4)
        data(m + 1) = "&H" & Mid(TmpStr, 1, 2)
        data(m + 2) = Val("&H" & Mid(TmpStr, 3, 2))
        data(m + 3) = &H99 : data(m + 4) = &H99
        TmpStr = ""
        For i = 1 To TmpInt
            TmpStr = TmpStr & ",&H" & myHex(data(i), 2)
        Next
        TmpStr = Mid(TmpStr, 2)  '去掉开始的一个逗号

        ' An error from Write is trapped and its number is returned; otherwise the function
        ' returns the default 0.
        On Error Resume Next
        Com.Write(data, 1, TmpInt)
        If Err.Number Then
            IOwrite = Err.Number
        End If
    End Function
    '=======================================================================================================================
    '函数名:	IOread
    '输入参数: ByVal Com as serialport-要读的串口
    '输出参数:ByRef Cmd As String-串口命令;ByRef Adr As String-串口地址;ByRef Dst As String-串口数据;
    '功能:	Com是已经打开并已完成初始化的可以使用的串口.从该串口读数据,结果存于Cmd[2],Adr[2],Dst[n];函数的结果返回读到的16进制数组成的字符串.
    '修改日期:	2013.8.1
    '版本:	1.0
    '备注:无
    '=======================================================================================================================
    Function IOread(ByRef Com As SerialPort, ByRef Cmd As String, ByRef Adr As String, ByRef Dst As String, Optional ByVal Demo As Boolean = False) As String
        Dim dat(100) As Byte
        Dim u4(100) As Byte
        Dim i As Integer
        Dim u As Integer
        Dim u1 As Integer
        Dim u2 As Integer
        Dim d33 As Integer, used As Long
        Dim u3 As Integer
        Dim us As Long, tmp As Integer
        Dim TmpStr As String
        On Error Resume Next
        If Demo = False Then
            ' BytesToRead is checked up to 10 times, with a 50 ms pause between checks, so the
            ' wait lasts about half a second before "-100" is returned. Only the bytes already
            ' buffered are read, in one call, and fewer than 10 of them give -110.
            used = 0
            tmp = Com.BytesToRead
            While tmp = 0 And used < 10
                TORMEREL.timeDelay(50)
                used = used + 1
                tmp = Com.BytesToRead
            End While
            If used < 10 Then
                d33 = Com.Read(dat, 0, tmp)
                u3 = d33
                If u3 < 10 Then
                    IOread = -110  '-110为接收数据不全
                    GoTo 101
                End If
            Else
                IOread = "-100"  '-100为接收不到数据
                GoTo 101
            End If
        Else
            ' Demo mode builds a fixed 16-byte frame: address 00 8A, command 07 21, length 5,
            ' payload 04 02 05 00 25, checksum 00 E7. Setting d33 = 15 lets the scan's u+1 reach
            ' the final byte.
            ReDim dat(15)
            dat(0) = &H55 : dat(1) = &H55
            dat(2) = 0 : dat(3) = &H8A : dat(4) = 7 : dat(5) = &H21 : dat(6) = 5 : dat(7) = 4 : dat(8) = 2
            dat(9) = 5 : dat(10) = 0 : dat(11) = &H25 : dat(12) = 0 : dat(13) = &HE7 : dat(14) = &H99 : dat(15) = &H99
            d33 = 15
        End If
        u1 = -1
        u2 = -1
        For u = 0 To d33 - 1
            ' The first 55 55 and the last 99 99 in the buffer decide the frame. u2 points at the
            ' second 99.
            If u1 = -1 And dat(u) = &H55 And dat(u + 1) = &H55 Then u1 = u
            If dat(u) = &H99 And dat(u + 1) = &H99 Then u2 = u + 1
        Next
        ' The shortest frame, with no payload, spans 11 bytes, so u2 - u1 must be at least 10.
        If (u2 - u1) < 10 Or u2 = 0 Or u1 = -1 Then
            IOread = "-400" '-400是数据长度不对
            GoTo 101
        End If
        ' The fields sit at fixed offsets from u1: address at +2 and +3, command at +4 and +5,
        ' payload from +7. The payload holds u2-u1-10 bytes, counted from the frame span and not
        ' from the length byte at +6. In the demo, u1 = 0 and u2 = 15 give the five bytes
        ' "0402050025".
        Adr = myHex(dat(2 + u1), 2) & myHex(dat(3 + u1), 2)
        Cmd = myHex(dat(4 + u1), 2) & myHex(dat(5 + u1), 2)
        Dst = ""
        For u = 0 To u2 - u1 - 11
            Dst = Dst & myHex(dat(u + 7 + u1), 2)
        Next
        ' On success the function returns the whole frame, from the first 55 to the last 99, as
        ' "&H55,&H55,…".
        TmpStr = ""
        For u = u1 To u2
            TmpStr = TmpStr & ",&H" & myHex(dat(u), 2)
        Next
        TmpStr = Mid(TmpStr, 2)  '去掉开始的一个逗号

        ' The sum is recomputed over u1+2 through u2-4 (address, command, length and payload). It
        ' is compared with the two bytes before 99 99, read high byte first; in the demo,
        ' 0x8A+7+0x21+5+4+2+5+0+0x25 = 0xE7.
        us = 0
        For i = 2 + u1 To u2 - 4
            us = us + dat(i)
        Next
        '累加和
        If us = Val("&H" & myHex(dat(u2 - 3), 2) & myHex(dat(u2 - 2), 2)) Then
        Else
            ' On a mismatch the frame text goes to debug output and the result becomes "-300",
            ' though Adr, Cmd and Dst have already been filled.
            Debug.Print(TmpStr)
            TmpStr = "-300" '-300是校验和错误
        End If
        ' Any trapped error overrides the result with "-1".
        If Err.Number Then '存在错误
            IOread = "-1"
        Else
            IOread = TmpStr
        End If
101:
        ' Every exit path passes through this label and pauses 2 ms.
        timeDelay(2)
    End Function


    '=======================================================================================================================
    '函数名:	timeDelay
    '输入参数: m as long--处理完后要等待的毫秒数
    '输出参数:
    '功能:	nn是要求的延时时间，毫秒为单位，让操作系统在CPU空闲时为应用程序服务.
    '修改日期:	2013.8.1
    '版本:	1.0
    '备注:无
    '=======================================================================================================================
    Sub timeDelay(ByVal m As Integer)
        ' Loops while processing window messages until the clock passes the finish time, so zero
        ' or a negative value returns at once; precision is limited by DateTime.Now.
        Dim finishTime As DateTime = DateTime.Now.AddMilliseconds(m)
        While DateTime.Compare(finishTime, DateTime.Now) > 0
            System.Windows.Forms.Application.DoEvents()
        End While
    End Sub

    '=======================================================================================================================
    '函数名:	myhex
    '输入参数: X是要转换的十进制数，N是要求的位数
    '输出参数:
    '功能:	把十进制数转化成十六进制数字符串,可以指定输出长度
    '修改日期:	2013.8.1
    '版本:	1.0
    '备注:无
    '=======================================================================================================================
    Function myHex(ByVal X As Object, ByVal N As Integer) As String
        Dim i As Integer, H As String
        ' Hex gives uppercase digits. A shorter result is left-padded with zeros and a longer one
        ' keeps its rightmost N digits: myHex(5,2) = "05" and myHex(&H1B2,2) = "B2".
        H = Hex(X)
        If N >= Len(H) Then
            For i = 1 To N - Len(H)
                H = "0" + H
            Next
        Else
            H = H.Substring(H.Length - N, N)
        End If
        myHex = H
    End Function

End Module
