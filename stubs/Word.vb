' Stand-in for Microsoft Word's automation object ("Word.Application"), a host program that
' can't be had here. CreateObject("Word.Application") makes this class. A template is a plain
' text file listing its bookmarks, one name per line; Open fails when the file is missing,
' Bookmarks fails for a name the template doesn't hold. SaveAs writes one "name<TAB>value" line
' per bookmark; a pasted picture is saved beside the document as "<document>_<bookmark>.png", a
' second one pasted after it (Collapse) as "<document>_<bookmark>_2.png" and so on, and the
' bookmark's value lists their file names.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

Namespace Word
    <ProgId("Word.Application")>
    Public Class Application
        Public Property Visible As Boolean
        Public ReadOnly Property Documents As New Documents
    End Class

    Public Class Documents
        Public Function Open(ByVal path As String) As Document
            If Not File.Exists(path) Then Throw New FileNotFoundException("Word cannot open the document", path)
            Return New Document(File.ReadAllLines(path))
        End Function
    End Class

    Public Class Document
        Private ReadOnly marks As New Dictionary(Of String, Range)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly names As New List(Of String)

        Friend Sub New(ByVal lines() As String)
            For Each line As String In lines
                Dim name As String = line.Trim()
                If name <> "" AndAlso Not marks.ContainsKey(name) Then names.Add(name) : marks(name) = New Range
            Next
        End Sub

        Public Function Bookmarks(ByVal name As String) As Bookmark
            If Not marks.ContainsKey(name) Then Throw New ArgumentException("The requested member of the collection does not exist: " & name)
            Return New Bookmark(marks(name))
        End Function

        Public Sub SaveAs(ByVal path As String)
            Dim lines As New List(Of String)
            For Each name As String In names
                Dim r As Range = marks(name)
                Dim value As String = r.Text
                For k As Integer = 0 To r.Pictures.Count - 1
                    Dim picture As String = System.IO.Path.GetFileNameWithoutExtension(path) & "_" & name & If(k = 0, "", "_" & (k + 1)) & ".png"
                    r.Pictures(k).Save(System.IO.Path.Combine(System.IO.Path.GetDirectoryName(path), picture), Drawing.Imaging.ImageFormat.Png)
                    value = If(k = 0, picture, value & " " & picture)
                Next
                lines.Add(name & vbTab & value)
            Next
            File.WriteAllLines(path, lines)
        End Sub
    End Class

    Public Class Bookmark
        Public ReadOnly Property Range As Range

        Friend Sub New(ByVal r As Range)
            Range = r
        End Sub
    End Class

    Public Class Range
        Public Property Text As String = ""
        Friend ReadOnly Pictures As New List(Of Drawing.Image)
        Private insertAt As Integer = -1

        ''' <summary>Puts what the clipboard holds here: a picture, else its text. A picture replaces
        ''' the range's pictures unless Collapse has made the range a point before or after them.</summary>
        Public Sub Paste()
            If Clipboard.ContainsImage() Then
                If insertAt < 0 Then Pictures.Clear() : insertAt = 0
                Pictures.Insert(insertAt, If(Clipboard.GetImage(), HeldImage()))
            Else
                Text = Clipboard.GetText()
            End If
            insertAt = -1
        End Sub

        ''' <summary>Makes the range a point at its end (0, wdCollapseEnd) or its start (1).</summary>
        Public Sub Collapse(ByVal direction As Integer)
            insertAt = If(direction = 1, 0, Pictures.Count)
        End Sub

        ' Mono's X11 clipboard reports an image but hands none back; it keeps the one set in-process.
        Private Shared Function HeldImage() As Drawing.Image
            Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.Instance
            Dim x11 As Type = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUIX11")
            Dim data As Object = x11?.GetField("Clipboard", flags)?.GetValue(Nothing)
            Return TryCast(data?.GetType().GetField("image_source", flags)?.GetValue(data), Drawing.Image)
        End Function
    End Class
End Namespace
