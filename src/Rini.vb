Option Compare Text

Imports System.IO
Imports System.Text

''' <summary>
''' INI 文件读写: [section] 下的 key=value 行。GetKey 找不到时返回 ""；SetKey 改写已有的键，
''' 没有的键或节追加到文件末尾。
''' </summary>
Module Rini
    ''' <summary>
    ''' Reads the whole file on each call. Under Option Compare Text the = comparisons of section
    ''' and key ignore case, and a missing file throws instead of returning "".
    ''' </summary>
    Public Function GetKey(ByVal section As String, ByVal key As String, ByVal file As String) As String
        Dim inSection As Boolean = False
        For Each line As String In IO.File.ReadAllLines(file, Encoding.UTF8)
            Dim t As String = line.Trim()
            If t.StartsWith("[") Then
                ' A header line switches inSection on or off, so a key is matched only between its
                ' own header and the next one.
                inSection = (t = "[" & section & "]")
            ElseIf inSection AndAlso t.Contains("=") AndAlso t.Substring(0, t.IndexOf("=")).Trim() = key Then
                ' The value is everything after the first "=", trimmed; "a = b=c" gives "b=c" for
                ' key a. The first match returns, so any later duplicate is never read.
                Return t.Substring(t.IndexOf("=") + 1).Trim()
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' A missing file is treated as empty and is created by the write.
    ''' </summary>
    Public Sub SetKey(ByVal section As String, ByVal key As String, ByVal value As String, ByVal file As String)
        Dim lines As New List(Of String)
        If IO.File.Exists(file) Then lines.AddRange(IO.File.ReadAllLines(file, Encoding.UTF8))
        Dim sectionLine As Integer = -1, lastLine As Integer = -1
        For i As Integer = 0 To lines.Count - 1
            Dim t As String = lines(i).Trim()
            If t.StartsWith("[") Then
                ' The scan stops at the first header after the target section.
                If sectionLine >= 0 Then Exit For
                If t = "[" & section & "]" Then sectionLine = i : lastLine = i
            ElseIf sectionLine >= 0 AndAlso t <> "" Then
                lastLine = i
                ' A matched key line is rewritten as key=value without spaces or indentation, and
                ' the whole file is saved.
                If t.Contains("=") AndAlso t.Substring(0, t.IndexOf("=")).Trim() = key Then
                    lines(i) = key & "=" & value
                    IO.File.WriteAllLines(file, lines, Encoding.UTF8)
                    Exit Sub
                End If
            End If
        Next
        If sectionLine < 0 Then
            lines.Add("[" & section & "]")
            lastLine = lines.Count - 1
        End If
        ' The new key goes after the section's last non-blank line, so trailing blank lines stay
        ' below it; with [A] at 0, k=1 at 1, a blank at 2 and [B] at 3, it is inserted at 2.
        lines.Insert(lastLine + 1, key & "=" & value)
        IO.File.WriteAllLines(file, lines, Encoding.UTF8)
    End Sub
End Module
