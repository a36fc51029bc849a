' Holds shared state for an analysis module and converts recorded data files into a plain-text
' table. Many public arrays hold spectra, coherence and channel data, and three native routines
' are declared from SharedLib.dll. ReadInFile loads its data through Csave.LoadFile. ReadInrFile
' first parses a binary layout with LoadInrData. Both write temp.vbo in the application folder: a
' header block, a "[column names]" line that starts with time, a "[data]" marker, then one
' space-separated row per sample, capped at 240000 rows. Each returns that path, or an empty
' string on failure, and Option Compare Text makes every string comparison here case-insensitive.
Option Compare Text
Option Strict Off
Option Explicit On

Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms
Imports System.IO
Imports NationalInstruments.Analysis
Imports NationalInstruments.Common
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Runtime.InteropServices

Imports System.Math

Partial Module dataAnalysis
    Public Const G0 = 9.8
    Public DtUnit2, TimeCol As Short
    Public Imax As Integer
    Public dfMax, fenxi_dt As Double
    Public fenxi_graph As WaveformGraph
    Public fenxi_complexGraph As ComplexGraph
    ''' <summary>
    ''' New Button(11) gives 12 slots, indexes 0 to 11, and fenxi_led is sized the same way.
    ''' </summary>
    Public fenxi_button() As Button = New Button(11) {}
    Public fenxi_led() As NationalInstruments.UI.WindowsForms.Led = New Led(11) {}
    ''' <summary>
    ''' The bound 50 gives 51 slots, indexes 0 to 50, and every slot starts as Nothing.
    ''' </summary>
    Public fenxi_textbox(50) As TextBox
    Public fenxi_tormerel_graph0 As TORMEREL_Graph_Menu
    Public fenxi_StatusStrip As StatusStrip
    Public fenxi_data1() As Double
    Public fenxi_data2() As Double
    Public fenxi_data3() As Double
    Public fenxi_data4() As Double
    Public fenxi_data5() As Double
    Public fenxi_data6() As Double
    Public fenxi_data7() As Double
    Public fenxi_data8() As Double
    Public fenxi_data0() As Double
    Public fenxi_Mark() As Double

    Public data10(,) As Double
    Public data1(,) As Double
    Public data2(,) As Double
    Public data3(,) As Double
    Public data4(,) As Double
    Public data5(,) As Double
    Public data6(,) As Double
    Public data7(,) As Double
    Public data8(,) As Double
    Public data9(,) As Double

    Private TXTpath As String
    Private Bigst As String
    Private BigstA() As String
    Private FileLine As Long
    Private stA() As String
    Private i As Integer
    Private t As Integer
    Public NameLine2 As Integer = 57
    Public DataLine2 As Integer = 59
    Public DtLine2 As Integer = 41
    Public DtCol2 As Integer = 17
    Public DataLoc(6) As Byte
    Public Chr_FG As Char = vbTab
    Public RndRight(7) As Byte
    Public MyGPSLine0 As Integer = 358
    Public myGPSline1 As Integer = 28
    Public Demo5 As Boolean = False

    '传递函数估计
    Private wtIndex_flag4 As Long
    Private wtIndex2_flag4 As Long
    ''' <summary>
    ''' These start as empty arrays rather than Nothing, so Length reads 0 and UBound reads -1
    ''' before any result is stored.
    ''' </summary>
    Public MagL() As Double = {}
    Public PhL() As Double = {}
    Public MagR() As Double = {}
    Public PhR() As Double = {}
    '幅度谱估计与相干谱估计
    Public mag1() As Double = {}
    Public Mag2() As Double = {}
    Public Mag3() As Double = {}
    Public Mag4() As Double = {}
    Public Mag5() As Double = {}
    Public Mag6() As Double = {}
    Public Ph1() As Double = {}
    Public Ph2() As Double = {}
    Public Ph3() As Double = {}
    Public Ph4() As Double = {}
    Public Ph5() As Double = {}
    Public Ph6() As Double = {}
    ''' <summary>
    ''' The bound 5 gives six elements, indexes 0 to 5.
    ''' </summary>
    Public df(5) As Double
    Public origData0() As Double
    Public origData1() As Double
    Public origData2() As Double
    Public origData3() As Double
    Public origData4() As Double
    Public origData5() As Double


    Public Lab6_Vfrom As Double = 10.0#
    Public Lab6_Afrom As Double = 0.1 '默认参数设为初始值
    '混合加速度
    Public Maghbjsd() As Double = {}
    Public Phhbjsd() As Double = {}
    Public Colhbjsd() As Double = {}
    Public Powerhbjsd() As Double = {}
    Public Delayhbjsd() As Double = {}
    Public Maghbjsd1() As Double = {}
    Public Maghbjsd2() As Double = {}
    Public Maghbjsd3() As Double = {}
    Public Phhbjsd1() As Double = {}
    Public Phhbjsd2() As Double = {}
    Public Phhbjsd3() As Double = {}
    Public Colhbjsd1() As Double = {}
    Public Colhbjsd2() As Double = {}
    Public Colhbjsd3() As Double = {}
    Public Delayhbjsd1() As Double = {}
    Public Delayhbjsd2() As Double = {}
    Public Delayhbjsd3() As Double = {}
    Public Powerhbjsd1() As Double = {}
    Public Powerhbjsd2() As Double = {}
    Public Powerhbjsd3() As Double = {}
    '垂向加速度
    Public Magcxjsd() As Double = {}
    Public Phcxjsd() As Double = {}
    Public Colcxjsd() As Double = {}
    Public Powercxjsd() As Double = {}
    Public Delaycxjsd() As Double = {}
    Public Magcxjsd1() As Double = {}
    Public Magcxjsd2() As Double = {}
    Public Magcxjsd3() As Double = {}
    Public Phcxjsd1() As Double = {}
    Public Phcxjsd2() As Double = {}
    Public Phcxjsd3() As Double = {}
    Public Colcxjsd1() As Double = {}
    Public Colcxjsd2() As Double = {}
    Public Colcxjsd3() As Double = {}
    Public Delaycxjsd1() As Double = {}
    Public Delaycxjsd2() As Double = {}
    Public Delaycxjsd3() As Double = {}
    Public Powercxjsd1() As Double = {}
    Public Powercxjsd2() As Double = {}
    Public Powercxjsd3() As Double = {}
    '纵倾加速度
    Public Magcqj() As Double = {}
    Public Phcqj() As Double = {}
    Public Colcqj() As Double = {}
    Public Powercqj() As Double = {}
    Public Delaycqj() As Double = {}
    Public Magcqj1() As Double = {}
    Public Magcqj2() As Double = {}
    Public Magcqj3() As Double = {}
    Public Phcqj1() As Double = {}
    Public Phcqj2() As Double = {}
    Public Phcqj3() As Double = {}
    Public Colcqj1() As Double = {}
    Public Colcqj2() As Double = {}
    Public Colcqj3() As Double = {}
    Public Delaycqj1() As Double = {}
    Public Delaycqj2() As Double = {}
    Public Delaycqj3() As Double = {}
    Public Powercqj1() As Double = {}
    Public Powercqj2() As Double = {}
    Public Powercqj3() As Double = {}
    '辐射噪声加速度
    Public Magfxplj() As Double = {}
    Public Phfxplj() As Double = {}
    Public Colfxplj() As Double = {}
    Public Powerfxplj() As Double = {}
    Public Delayfxplj() As Double = {}
    Public Magfxplj1() As Double = {}
    Public Magfxplj2() As Double = {}
    Public Magfxplj3() As Double = {}
    Public Phfxplj1() As Double = {}
    Public Phfxplj2() As Double = {}
    Public Phfxplj3() As Double = {}
    Public Colfxplj1() As Double = {}
    Public Colfxplj2() As Double = {}
    Public Colfxplj3() As Double = {}
    Public Delayfxplj1() As Double = {}
    Public Delayfxplj2() As Double = {}
    Public Delayfxplj3() As Double = {}
    Public Powerfxplj1() As Double = {}
    Public Powerfxplj2() As Double = {}
    Public Powerfxplj3() As Double = {}
    Public Lab13_Afrom As Double = 0.1 '共享梁绝对运动速度参数默认设为0.1

    Dim OpenFileDialog As New OpenFileDialog
    Dim lst As String = ""
    ''' <summary>
    ''' Holds a carriage return followed by a line feed.
    ''' </summary>
    Dim myChar() As Char = {Chr(13), Chr(10)}
    ''' <summary>
    ''' Evaluated once, when the module is first used, from the folder the executable started in.
    ''' </summary>
    Public Default_Path As String = Application.StartupPath + "\save"

    ''' <summary>
    ''' The parameters declared ByRef let the native routine write its results and lengths back into
    ''' the caller's variables, while the ByVal ones are only read.
    ''' </summary>
    Declare Sub Coherence Lib "SharedLib.dll" (ByRef InputX As Double, ByRef InputY As Double, ByVal fftsize As Double, ByVal fs As Double, ByRef f As Double, ByRef coxy As Double, ByVal lenx As Integer, ByVal leny As Integer, ByRef lenf As Integer, ByRef lencoxy As Integer)
    Declare Sub Psd Lib "SharedLib.dll" (ByRef InputX As Double, ByVal fftsize As Double, ByVal fs As Double, ByRef f As Double, ByRef pxx As Double, ByVal lenx As Integer, ByRef lenf As Integer, ByRef lencoxy As Integer)
    Declare Sub Tf_estimate Lib "SharedLib.dll" (ByRef InputX As Double, ByRef InputY As Double, ByVal fftsize As Double, ByVal fs As Double, ByRef f As Double, ByRef r As Double, ByRef theta As Double, ByVal lenx As Integer, ByVal leny As Integer, ByRef lenf As Integer, ByRef lenr As Integer, ByRef lenthenta As Integer)
    ''' <summary>
    ''' The bounds (4, 4, 1) give a 5 x 5 x 2 array, 50 elements in all.
    ''' </summary>
    Public my5XS(4, 4, 1) As NiHe

#Region "读文件"
    ''' <summary>
    ''' Converts a file loaded by Csave into temp.vbo. It returns the temp file's path, or "" if
    ''' loading fails or any step throws.
    ''' </summary>
    Private Function ReadInFile(ByVal stPath As String) As String

        '将数据保存到Vbo文件，时间列在最左
        Dim fast_dj As Integer = 240 * 1000
        ' The ten header labels are picked by the index of the matching myChName entry, so each
        ' name string is written after the label at the same position.
        Dim myColLabel() As String = {"实验名称：", "实验时间：", "实验地点：", "实验人员：", "实验设备：", "客户名称：", "客户地址：", "样品名称：", "样品编号：", "试验备注："}
        Dim Nch As Integer
        Dim SampleRate As Double
        Dim mystartTime As Date
        Dim stepI As Long
        Dim j, lenJ As Long
        Dim DAT(-1) As Short
        Dim j0 As Long
        Dim mySave As New Csave
        Dim preRead, ext, st1 As String
        Dim lineSt, colLine, headSt As String
        Dim enc As System.Text.Encoding
        Dim VBOIndex As Long
        Dim datacnt As Integer
        Dim rowData() As Double
        Dim readSx() As Integer
        Dim mydata(,) As Double
        Dim myChName() As String
        Dim myEr As String
        Dim myDt As Double
        Dim myT0 As Date
        Dim Header() As Byte
        Dim DateTime() As Byte
        Dim fileNo, icol As Int64
        VBOIndex = 0
        ext = ".vbo"
        ReDim Header(19)
        ReDim DateTime(7)
        ReDim readSx(-1)
        ReDim myChName(-1)
        enc = System.Text.Encoding.GetEncoding("gb2312")
        myT0 = mystartTime
        mydata = Nothing
        ' LoadFile reports success as "0". It fills mydata as channels by samples, which is why
        ' dimension 0 is looped as channels and dimension 1 as time steps below.
        myEr = mySave.LoadFile(stPath, Nch, SampleRate, mydata, readSx, myChName)

        If myEr <> "0" Then
            ReadInFile = ""
        Else

            datacnt = Nch
            mystartTime = mySave.StartTime
            ' The step comes from mySave.mySampleRate rather than the SampleRate out-parameter.
            ' For example, 2000 Hz gives 0.0005 s per row.
            myDt = 1.0# / mySave.mySampleRate
            Try
                ext = ".vbo"
                lenJ = mydata.GetLength(1)
                fileNo = 0

                preRead = "File created on:" & vbTab & mySave.StartTime & vbNewLine
                preRead = preRead + "Log Rate (Hz) : " + CStr(mySave.mySampleRate) + vbNewLine
                For j = 0 To myChName.GetLength(0) - 1
                    preRead = preRead + myColLabel(j) + vbTab + myChName(j).Trim + vbNewLine
                Next
                preRead = preRead + "[column names]" + vbNewLine
                Dim colName As String
                colLine = "time" + Space(1)
                ' Each column name is channel name, "-", description and units in parentheses,
                ' with all spaces then removed. For example, "Ch 1", "Acc", "g" becomes
                ' "Ch1-Acc(g)", which keeps every name one token in a space-separated line.
                For j = 0 To mySave.Chinfo.GetLength(0) - 1
                    colName = mySave.Chinfo(j).chName.Trim + "-" + mySave.Chinfo(j).Des.Trim + "(" + mySave.Chinfo(j).units.Trim + ")"
                    colName = Replace(colName, Space(1), "")
                    colLine = colLine + colName + Space(1)
                Next
                ' Mid keeps all but the last character, so one character of the final vbNewLine is
                ' cut before a fresh vbNewLine joins the column line.
                preRead = Mid(preRead, 1, Len(preRead) - 1)
                headSt = preRead + vbNewLine + colLine + vbNewLine + "[data]"
                lineSt = headSt
                ' OpenMode.Output creates temp.vbo or truncates it, so each call replaces the
                ' previous output. The file number is 3 + fileNo.
                FileOpen(3 + fileNo, Application.StartupPath & "\temp.vbo", OpenMode.Output, OpenAccess.Write)
                PrintLine(3 + fileNo, headSt)
                stepI = 0
                icol = 0

                While stepI < mydata.GetLength(1)
                    icol += 1
                    ' The time column is the row index times the step. For example, stepI = 3 with
                    ' myDt = 0.001 gives "0.003", converted to text implicitly.
                    st1 = stepI * myDt
                    lineSt = st1
                    For j = 0 To mydata.GetLength(0) - 1
                        ' Each channel value is formatted with that channel's own format string
                        ' from GetFmtST.
                        lineSt = lineSt + Space(1) + mydata(j, stepI).ToString(mySave.GetFmtST(j))
                    Next
                    PrintLine(3 + fileNo, lineSt)
                    ' The check comes after PrintLine, so at most 240000 data rows are written.
                    ' Longer records are cut off silently.
                    If icol >= fast_dj Then Exit While
                    stepI += 1
                End While

                ' Closes file numbers 3 through 3 + fileNo. fileNo stays 0 here, so only #3 is
                ' closed.
                For j = 0 To fileNo
                    FileClose(3 + j)
                Next

                rowData = Nothing
                mydata = Nothing
                ' Drops the references to the large arrays and forces a collection before
                ' returning.
                GC.Collect()
                ReadInFile = Application.StartupPath + "\temp.vbo"
            Catch exep As Exception
                ' Shows the error, then closes file #3 so a later call can reopen temp.vbo, and
                ' signals failure with "".
                MsgBox(exep.Message + CStr(j0), vbOKOnly)
                FileClose(3 + fileNo)
                ReadInFile = ""
            End Try

        End If
    End Function

    ''' <summary>
    ''' Does the same conversion as ReadInFile, but the channels come from LoadInrData's binary
    ''' parse. It returns the temp.vbo path, or "".
    ''' </summary>
    Private Function ReadInrFile(ByVal stPath As String) As String

        '将数据保存到Vbo文件，时间列在最左
        Dim fast_dj As Integer = 240 * 1000
        Dim myColLabel() As String = {"实验名称：", "实验时间：", "实验地点：", "实验人员：", "实验设备：", "客户名称：", "客户地址：", "样品名称：", "样品编号：", "试验备注："}
        Dim Nch As Integer
        Dim SampleRate As Double
        Dim mystartTime As Date
        Dim stepI As Long
        Dim j, lenJ As Long
        Dim DAT(-1) As Short
        Dim j0 As Long
        Dim mych() As Cchannel
        Dim preRead, ext, st1 As String
        Dim lineSt, colLine, headSt As String
        Dim enc As System.Text.Encoding
        Dim VBOIndex As Long
        Dim datacnt As Integer
        Dim rowData() As Double
        Dim readSx() As Integer
        Dim mydata(,) As Double
        Dim myChName() As String
        Dim myEr As String
        Dim myDt As Double
        Dim myT0 As Date
        Dim Header() As Byte
        Dim DateTime() As Byte
        Dim fileNo, icol As Int64
        VBOIndex = 0
        ext = ".vbo"
        ReDim Header(19)
        ReDim DateTime(7)
        ReDim readSx(-1)
        ReDim myChName(-1)
        enc = System.Text.Encoding.GetEncoding("gb2312")
        myT0 = mystartTime
        mydata = Nothing
        ' LoadInrData returns Boolean values as the strings "True" or "False", which CBool below
        ' turns back into a flag.
        myEr = LoadInrData(stPath, Nch, SampleRate, myT0, mych, readSx, myChName)

        If Not CBool(myEr) Then
            ReadInrFile = ""
        Else

            datacnt = Nch
            mystartTime = myT0
            ' LoadInrData sets SampleRate to 1 when the file stores 0, so this division never
            ' divides by zero for a file it accepts.
            myDt = 1.0# / SampleRate
            Try
                ext = ".vbo"
                ' Every channel's Data array is sized to the same totalRows, so channel 0's length
                ' gives the row count for all of them.
                lenJ = mych(0).Data.Length
                fileNo = 0

                preRead = "File created on:" & vbTab & myT0 & vbNewLine
                preRead = preRead + "Log Rate (Hz) : " + CStr(SampleRate) + vbNewLine
                For j = 0 To myChName.GetLength(0) - 1
                    preRead = preRead + myColLabel(j) + vbTab + myChName(j).Trim + vbNewLine
                Next
                preRead = preRead + "[column names]" + vbNewLine
                Dim colName As String
                colLine = "time" + Space(1)
                For j = 0 To mych.Length - 1
                    ' The name is followed by "(units)" only when units are present and
                    ' "-description" only when a description is present, then spaces are removed.
                    ' For example, "Acc 1", "g", "left" becomes "Acc1(g)-left".
                    colName = mych(j).Channel_Name.Trim
                    If mych(j).Units.Trim <> "" Then colName = colName + "(" + mych(j).Units.Trim + ")"
                    If mych(j).Des.Trim <> "" Then colName = colName + "-" + mych(j).Des.Trim
                    colName = Replace(colName, Space(1), "")
                    colLine = colLine + colName + Space(1)
                Next
                preRead = Mid(preRead, 1, Len(preRead) - 1)
                headSt = preRead + vbNewLine + colLine + vbNewLine + "[data]"
                lineSt = headSt
                FileOpen(3 + fileNo, Application.StartupPath & "\temp.vbo", OpenMode.Output, OpenAccess.Write)
                PrintLine(3 + fileNo, headSt)
                stepI = 0
                icol = 0

                While (stepI < lenJ)
                    icol += 1
                    st1 = stepI * myDt

                    lineSt = st1
                    For j = 0 To UBound(mych, 1)
                        ' Every value is written with three decimals, so 1.23456 becomes "1.235",
                        ' whatever its stored type.
                        lineSt = lineSt + Space(1) + Format(mych(j).Data(stepI), "F3")
                    Next
                    PrintLine(3 + fileNo, lineSt)
                    If icol >= fast_dj Then Exit While
                    stepI += 1
                End While

                For j = 0 To fileNo
                    FileClose(3 + j)
                Next

                rowData = Nothing
                mydata = Nothing
                GC.Collect()
                ReadInrFile = Application.StartupPath + "\temp.vbo"
            Catch exep As Exception
                MsgBox(exep.Message + CStr(j0), vbOKOnly)
                FileClose(3 + fileNo)
                ReadInrFile = ""
            End Try

        End If

    End Function


#End Region

#Region "传递函数估计"
    ''' <summary>
    ''' Parses the whole binary file into Cchannel objects: the header magic, channel flags,
    ''' fixed-size channel records, the start time and a rate, then interleaved sample rows. Any
    ''' failure returns False, converted to the string "False".
    ''' </summary>
    Private Function LoadInrData(ByVal FilePath As String, ByRef Nch0 As Integer, ByRef SampleRate0 As Double, _
                                  ByRef StartTime0 As Date, ByRef mych() As Cchannel, ByRef readSx() As Integer, ByRef base_info() As String) As String
        Try
            ' The whole file is read into memory at once, and every offset below indexes this byte
            ' array.
            Dim ByTemp() As Byte = My.Computer.FileSystem.ReadAllBytes(FilePath)
            Dim ByHead(7) As Byte
            ' Because of Option Compare Text, the magic-string check ignores letter case.
            System.Array.Copy(ByTemp, ByHead, 8)
            ' Files whose byte 8 is below 2 are rejected before any channel data is read.
            If ByteStreamtoString(ByHead) <> "TORMEREL" Or ByTemp(8) < 2 Then
                Return (False)
            End If
            Dim ptr As Long = 9
            ' The 512 channel flag bytes start at offset 1010.
            ptr = ptr + 1001
            Dim i As Integer
            Dim Nch As Integer
            ' Only the count of flag bytes equal to 1 is used. Their positions do not select which
            ' records are read, and records are taken in order from offset 1522.
            For i = 0 To 511
                If 1 = ByTemp(ptr + i) Then Nch += 1
            Next
            ptr = ptr + 512
            ' If no flag is 1, Nch is 0 and this gives an empty array.
            ReDim Preserve mych(Nch - 1)
            Dim kGPS As Integer = -1
            Dim kHEIGHT As Integer = -1
            For i = 0 To Nch - 1
                ReDim ByHead(49)
                mych(i) = New Cchannel
                mych(i).FilePath = FilePath
                ' Each channel record is 114 bytes long: name at 0 (50 bytes), description at 54
                ' (50), units at 104 (8) and data type at 113. For example, record 2 starts at
                ' 1522 + 228 = 1750.
                System.Array.Copy(ByTemp, 114 * i + ptr, ByHead, 0, 50)
                Dim myName As String = ByteStreamtoString(ByHead).Trim
                myName = Replace(myName, "/", "P") 'XBee Pro 路径中带/将停止读取，换成其他分隔符
                mych(i).Channel_Name = myName

                ReDim ByHead(49)
                System.Array.Copy(ByTemp, 114 * i + ptr + 54, ByHead, 0, 50)
                mych(i).Des = ByteStreamtoString(ByHead).Trim
                ReDim ByHead(7)
                System.Array.Copy(ByTemp, 114 * i + ptr + 104, ByHead, 0, 8)
                mych(i).Units = ByteStreamtoString(ByHead).Trim
                ' The data type code sets each sample's width when rows are read: 0 is an 8-byte
                ' Double, 1 a single unsigned byte and 2 a 4-byte Single.
                mych(i).datatype = ByTemp(114 * i + ptr + 113)


            Next
            ' The 8-byte start time follows the last channel record, at 1522 + 114 * Nch.
            ptr = ptr + 114 * Nch
            ReDim ByHead(7)
            System.Array.Copy(ByTemp, ptr, ByHead, 0, 8)
            bytes2date(ByHead, StartTime0)
            ptr = ptr + 8
            Dim ByteIncre As Integer = 0

            ' ptr is not advanced inside this loop, so every channel reads the same 8 bytes at
            ' 1522 + 114 * Nch + 8. For example, a stored 1000 gives dt = 0.001.
            For i = 0 To Nch - 1
                ReDim ByHead(7)
                System.Array.Copy(ByTemp, ptr, ByHead, 0, 8)
                Dim DT As Double = BitConverter.ToDouble(ByHead, 0)
                mych(i).dt = 1 / DT
                ' ByteIncre adds up the row width. For example, channels of types 0, 1 and 2 give
                ' 8 + 1 + 4 = 13 bytes per row. Any other code adds nothing and reads nothing
                ' below.
                Select Case mych(i).datatype
                    Case 0
                        ByteIncre = ByteIncre + 8
                    Case 1
                        ByteIncre = ByteIncre + 1
                    Case 2
                        ByteIncre = ByteIncre + 4
                End Select
            Next


            ReDim ByHead(7)
            System.Array.Copy(ByTemp, ptr, ByHead, 0, 8)
            ' The rate is read from the same offset as the dt values above, and BitConverter uses
            ' the machine's byte order.
            SampleRate0 = BitConverter.ToDouble(ByHead, 0)

            ' A stored rate of 0 becomes 1 Hz, and every channel's dt is reset from the infinite
            ' 1/0 value to 1.
            If SampleRate0 = 0 Then
                SampleRate0 = 1
                For i = 0 To Nch - 1
                    mych(i).dt = 1
                Next
            End If

            ptr = ptr + 8
            Dim totalRows As Long
            ' The header is 1522 + 114 * Nch + 16 bytes. For example, 3 Double channels give 1880
            ' header bytes and 24 bytes per row, so a 25880-byte file holds 1000 rows. If
            ' ByteIncre is 0, CLng throws and the Catch returns "False".
            totalRows = CLng((ByTemp.GetLength(0) - (Nch * 114 + 1538)) / ByteIncre)
            ' A file with a valid header but no rows is rejected.
            If totalRows = 0 Then
                Return (False)
            End If
            For i = 0 To Nch - 1
                ReDim mych(i).Data(totalRows - 1)
            Next
            ' Rows are interleaved. Each row holds one sample for every channel, in record order,
            ' so ptr moves forward by ByteIncre per row.
            For idrow = 0 To totalRows - 1


                For i = 0 To Nch - 1
                    Select Case mych(i).datatype
                        Case 0
                            mych(i).Data(idrow) = BitConverter.ToDouble(ByTemp, ptr)
                            ptr = ptr + 8
                        Case 1
                            mych(i).Data(idrow) = ByTemp(ptr)
                            ptr = ptr + 1
                        Case 2
                            mych(i).Data(idrow) = BitConverter.ToSingle(ByTemp, ptr)
                            ptr = ptr + 4
                    End Select
                    ' For a channel named GPS_HEIGHT (any letter case), a zero after the first row
                    ' is replaced by the previous value. A run of zeros therefore carries the last
                    ' nonzero height forward, and a zero in the first row stays as it is.
                    If (idrow > 0 And mych(i).Channel_Name = "GPS_HEIGHT") Then
                        If mych(i).Data(idrow) = 0 Then
                            mych(i).Data(idrow) = mych(i).Data(idrow - 1)
                        End If
                    End If
                Next
            Next
            Return (True)
        Catch ex As Exception
            Return (False)
        End Try

    End Function
#End Region

End Module
