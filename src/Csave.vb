' Writes and reads a binary recording file with a fixed header followed by samples. The header
' holds an 8-character flag, a data-type byte, a description count, twenty 50-byte descriptions, a
' 512-byte channel mask, one record per channel, the start time and the sample rate. Init fills
' the header fields from channel objects and SaveHead writes them to save.in in the startup
' folder. Samples are then appended in blocks by SaveData, or one at a time through OpenFile,
' Save1Point and CloseFile. LoadFile reverses this, and all file access uses file number 99, so
' only one of these paths may have the file open at a time.
Option Compare Text
Imports NationalInstruments.Analysis.Math

Public Class Csave
    Private selNch As Integer
    Private Flag As String = "TORMEREL"
    Private DataType As Byte
    Private NoDes As Byte
    ''' <summary>
    ''' Twenty fixed-width description slots; only the first NoDes come from the caller and the rest
    ''' are blank.
    ''' </summary>
    Private Des(19) As String
    Structure CHinfo_type
        Dim chName As String '名称
        Dim Des As String '描述
        Dim units As String '单位
        Dim color As Integer '颜色
        Dim bit As Byte '小数点位数
        Dim showRow As Integer '显示行号
        Dim showCol As Integer '显示列号
        Dim GraphNum As Integer ' 曲线数目
    End Structure
    Public StartTime As DateTime
    ''' <summary>
    ''' One byte per possible channel index 0..511, where 1 marks a saved channel; it is written and
    ''' read as exactly 512 bytes.
    ''' </summary>
    Private SelCH(511) As Byte
    Public Chinfo() As CHinfo_type
    Public mySampleRate As Double
    ''' <summary>
    ''' Builds a numeric format pattern with Chinfo(i).bit decimal places, e.g. bit = 3 gives
    ''' "0.000" and bit = 0 gives "0.".
    ''' </summary>
    Function GetFmtST(ByVal i As Integer) As String
        '得到某一通道的bit格式
        Dim st As String = ""
        st = "0."
        For a As Integer = 0 To Chinfo(i).bit - 1
            st = st & "0"
        Next
        GetFmtST = st
    End Function

    ''' <summary>
    ''' Sx lists indices into chA, each of which must be within 0..511. base_info needs at least 10
    ''' entries.
    ''' </summary>
    Sub Init(ByVal SampleRate0 As Double, ByRef chA() As ClassCH, ByRef Sx() As Integer, ByRef base_info() As String, ByVal DataType0 As Integer)

        Dim Nch0 As Integer = Sx.GetLength(0)
        Flag = "TORMEREL"
        selNch = Nch0
        mySampleRate = SampleRate0
        DataType = DataType0
        NoDes = 10
        DataType0 = DataType0
        ReDim Chinfo(Nch0 - 1)
        '赋值base_info阐述
        For i As Integer = 0 To 19
            ' Pads or cuts each description to exactly 50 characters to match the 50-byte slots
            ' SaveHead writes.
            If i < NoDes Then Des(i) = (base_info(i) + Space(50)).Substring(0, 50)
            If i >= NoDes Then Des(i) = Space(50)
        Next

        '将所有通道设置都清零
        For a As Integer = 0 To 511
            SelCH(a) = 0
        Next

        '设定保存通道 SelCH
        For a As Integer = 0 To Nch0 - 1
            ' LoadFile rebuilds channels in ascending index order, so Chinfo entries line up with
            ' the loaded channels only when Sx is ascending.
            SelCH(Sx(a)) = 1
            Chinfo(a).color = chA(Sx(a)).lineColor
            ' Fixed widths 8/20/8 match the byte fields in SaveHead, e.g. "Temp" becomes "Temp"
            ' plus four spaces.
            Chinfo(a).chName = (chA(Sx(a)).Name + Space(8)).Substring(0, 8)
            Chinfo(a).Des = (chA(Sx(a)).Des + Space(20)).Substring(0, 20)
            Chinfo(a).units = (chA(Sx(a)).Units + Space(8)).Substring(0, 8)
            Chinfo(a).bit = chA(Sx(a)).Ndot
            Chinfo(a).GraphNum = 1 '不用保存，默认设置为1
        Next

    End Sub


    ''' <summary>
    ''' Appends one block of samples after whatever the file already holds. Count is bumped once per
    ''' call as a block counter.
    ''' </summary>
    Sub SaveData(ByRef Save(,) As Double, Optional ByRef Count As Long = 0)
        '保存数据
        Dim onecolumn() As Double
        Dim m As Integer = Save.GetLength(1)
        Dim i, j As Long
        j = Save.GetLength(1)
        FileOpen(99, Application.StartupPath & "\save.in", OpenMode.Binary, OpenAccess.Write)
        ' Seek positions are 1-based, so length + 1 is the first byte past the end.
        Seek(99, FileLen(Application.StartupPath & "\save.in") + 1)
        ' Each column, meaning each index of Save's second dimension, is written as consecutive
        ' values.
        For i = 0 To j - 1
            If DataType = 0 Then
                ' DataType 0 stores 4-byte Single values, as Save1Point does and LoadFile reads.
                onecolumn = ArrayOperation.CopyColumn(Save, i)
                FilePut(99, Array.ConvertAll(onecolumn, Function(v As Double) CSng(v)))
            Else
                onecolumn = ArrayOperation.CopyColumn(Save, i)
                FilePut(99, onecolumn)
            End If
        Next
        FileClose(99)
        Count = Count + 1
    End Sub
    Function OpenFile() As Boolean
        Try
            ' Fails and returns False if file number 99 is already open, for example during
            ' SaveData.
            FileOpen(99, Application.StartupPath & "\save.in", OpenMode.Binary)
            ' Save1Point appends after the header and any earlier data, as SaveData does.
            Seek(99, LOF(99) + 1)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Function CloseFile() As Boolean
        Try
            FileClose(99)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' OpenFile must succeed before this and CloseFile must follow. With DataType 0 the value is
    ''' narrowed to Single.
    ''' </summary>
    Sub Save1Point(ByVal x As Double)
        '保存数据
        Dim DD As Single
        If DataType = 0 Then
            DD = x
            FilePut(99, DD)
        Else
            FilePut(99, x)
        End If
    End Sub
    ''' <summary>
    ''' Reads the next value at the current file position, using the width given by DataType.
    ''' </summary>
    Private Function Get1Point() As Double
        Dim DD As Single
        Dim my1 As Double
        If DataType = 0 Then
            FileGet(99, DD)
            Return DD
        Else
            FileGet(99, my1)
            Return my1
        End If
    End Function


    '读取文件
    Function LoadFile(ByVal stPath As String, ByRef Nch0 As Integer, ByRef SampleRate0 As Double, ByRef readdata(,) As Double, ByRef readSx() As Integer, ByRef base_info() As String) As String
        ' On failure the result is an error message; on success it is "0".
        Try
            FileOpen(99, stPath, OpenMode.Binary, OpenAccess.Read)

            '读取标题Flag
            Flag = Space(8)
            ' A binary-mode string read takes as many bytes as the string's current length, which
            ' is why Flag is first set to eight spaces.
            FileGet(99, Flag)
            If Trim(Flag) <> "TORMEREL" Then
                LoadFile = "文件格式错误！"
                GoTo ERR
            End If

            '读取数据类型
            FileGet(99, DataType)
            '读取描述项数目
            FileGet(99, NoDes)
            For i As Long = 0 To 19
                Dim st(49) As Byte
                FileGet(99, st)
                Des(i) = dataAnalysis.ByteStreamtoString(st)
            Next
            '读取选择通道
            FileGet(99, SelCH)


            '读取通道信息，基本信息
            Nch0 = 0
            ' Example: mask bytes set at 3 and 7 give readSx = {3, 7} and Nch0 = 2.
            For j As Long = 0 To 511
                If SelCH(j) = 1 Then
                    ReDim Preserve readSx(Nch0)
                    readSx(Nch0) = j
                    Nch0 = Nch0 + 1
                End If
            Next
            ReDim Chinfo(Nch0 - 1)
            For i As Long = 0 To Nch0 - 1
                Dim st(7) As Byte
                FileGet(99, st)
                Chinfo(i).chName = dataAnalysis.ByteStreamtoString(st)
                ' The record is 8 name + 4 color + 20 description + 8 units + 1 bit bytes, which
                ' is 41 bytes per channel.
                FileGet(99, Chinfo(i).color)
                Dim st2(19) As Byte
                FileGet(99, st2)
                Chinfo(i).Des = dataAnalysis.ByteStreamtoString(st2)
                '单位
                Dim st3(7) As Byte
                FileGet(99, st3)
                Chinfo(i).units = dataAnalysis.ByteStreamtoString(st3)
                '位数
                FileGet(99, Chinfo(i).bit)
                '曲线数目，默认为1
                Chinfo(i).GraphNum = 1
            Next

            FileGet(99, StartTime)
            FileGet(99, SampleRate0)
            mySampleRate = SampleRate0

            '==============
            If Nch0 < 1 Then
                LoadFile = "没有存储数据通道！"
                GoTo ERR
            End If
            ReDim base_info(NoDes - 1)
            For j As Long = 0 To NoDes - 1
                base_info(j) = Des(j)
            Next
            Dim Nsample As Long
            Nsample = LOF(99)

            ' 1538 = 8 flag + 1 + 1 + 20×50 descriptions + 512 mask + 8 time + 8 rate. Example: 2
            ' channels with Single data and a length of 1620 + 800 bytes give 800/4/2 = 100
            ' samples.
            Nsample = (Nsample - (Nch0 * 41 + 1538)) ' 1538为前面几项占用的空间，Nch0*41为每个通道的信息
            If DataType = 0 Then
                Nsample = Nsample / 4 / Nch0 '精度为single型
            ElseIf DataType = 1 Then
                Nsample = Nsample / 8 / Nch0 '精度为double 型
            End If
            ' The limit is 1,200,000 samples per channel.
            If Nsample > 1200000 Then '限制文件大小不能超过12兆
                LoadFile = "文件太大，请先分割后再导入！"
                GoTo ERR
            End If


            ReDim readdata(Nch0 - 1, Nsample - 1)
            If DataType = 0 Then
                Dim singles(Nch0 - 1, Nsample - 1) As Single
                FileGet(99, singles)
                ' Array.Copy widens each Single to Double in storage order.
                Array.Copy(singles, readdata, singles.Length)
            Else
                FileGet(99, readdata)
            End If
            FileClose(99)

            ' The integer 0 is converted to the string "0".
            LoadFile = 0

        Catch ex As Exception
            LoadFile = "格式错误或文件中没有数据"
            GoTo ERR
        End Try
        Exit Function
ERR:
        ' Reached on every failure path so that file number 99 is released.
        FileClose(99)
    End Function

    Function SaveHead() As String
        '保存文件——头
        '错误时返回错误信息，成功时返回0

        Try
            Dim path As String = Application.StartupPath & "\save.in"

            If My.Computer.FileSystem.FileExists(path) Then
                ' Starting a new header discards any earlier recording.
                My.Computer.FileSystem.DeleteFile(path)
            End If

            StartTime = Now

            FileOpen(99, Application.StartupPath & "\save.in", OpenMode.Binary)

            '保存标题Flag
            FilePut(99, Flag)
            '保存数据类型
            FilePut(99, DataType)
            '保存描述项数目
            FilePut(99, NoDes)

            Dim st(49) As Byte
            For i As Integer = 0 To 19
                st = dataAnalysis.StringtoByteStream(Des(i), 50)
                FilePut(99, st)
            Next

            '保存选择通道
            FilePut(99, SelCH)
            '保存通道信息，基本信息
            For j As Integer = 0 To selNch - 1
                ' selNch comes from Init, so Init must run before SaveHead.
                Dim st1(7) As Byte
                st1 = dataAnalysis.StringtoByteStream(Chinfo(j).chName, 8)
                FilePut(99, st1)
                FilePut(99, Chinfo(j).color)
                Dim st2(19) As Byte
                st2 = dataAnalysis.StringtoByteStream(Chinfo(j).Des, 20)
                FilePut(99, st2)
                '单位
                Dim st3(7) As Byte
                st3 = dataAnalysis.StringtoByteStream(Chinfo(j).units, 8)
                FilePut(99, st3)
                '位数
                FilePut(99, Chinfo(j).bit)
            Next

            ' These two fields close the header, so data starts 1538 + 41×channels bytes into the
            ' file, as LoadFile assumes.
            FilePut(99, StartTime)
            FilePut(99, mySampleRate)


            FileClose(99)


            SaveHead = 0

            Exit Function
        Catch ex As Exception
            SaveHead = ex.Message
        End Try

    End Function
End Class
