Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test body on one UI thread with a message loop, and answers the modal windows the
''' program opens (message boxes, file dialogs, its own dialogs) the way a user would: by the
''' handlers a test queues with Answer, in order; a message box nobody asked about gets its first
''' button. The text of every message box is kept in Messages.
''' </summary>
Public Module Ui
    Private pump As Form
    Private ReadOnly answers As New List(Of Func(Of Form, Action))
    Private ReadOnly seen As New Dictionary(Of Form, DateTime)
    Public ReadOnly Messages As New List(Of String)

    Public Sub Run(ByVal body As Action)
        SyncLock answers
            If pump Is Nothing Then Start()
        End SyncLock
        Dim failure As Exception = Nothing
        pump.Invoke(New MethodInvoker(Sub()
                                          answers.Clear() : Messages.Clear() : seen.Clear()
                                          Try
                                              body()
                                          Catch ex As Exception
                                              failure = ex
                                          End Try
                                          For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                              If f IsNot pump Then f.Dispose()
                                          Next
                                      End Sub))
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Queues a handler for the next modal window it accepts: it returns what to do with that window, or Nothing.</summary>
    Public Sub Answer(ByVal handler As Func(Of Form, Action))
        answers.Add(handler)
    End Sub

    ''' <summary>Answers the next modal form of type T by running act on it.</summary>
    Public Sub Answer(Of T As Form)(ByVal act As Action(Of T))
        Answer(Function(f As Form) If(TypeOf f Is T, Sub() act(DirectCast(f, T)), Nothing))
    End Sub

    ''' <summary>Answers the next file dialog with this path, typed in and confirmed; Nothing cancels it.</summary>
    Public Sub AnswerFile(ByVal path As String)
        Answer(Function(f As Form)
                   Dim owner As Object = Field(f, "owner")
                   If Not TypeOf owner Is FileDialog Then Return Nothing
                   Return Sub()
                              If path Is Nothing Then
                                  DirectCast(Field(owner, "cancelButton"), Button).PerformClick()
                              Else
                                  DirectCast(Field(owner, "fileNameComboBox"), ComboBox).Text = path
                                  DirectCast(Field(owner, "openSaveButton"), Button).PerformClick()
                              End If
                          End Sub
               End Function)
    End Sub

    ''' <summary>Answers the next message box with the button of this text (e.g. "No").</summary>
    Public Sub AnswerMessage(ByVal buttonText As String)
        Answer(Function(f As Form)
                   If Field(f, "msgbox_text") Is Nothing Then Return Nothing
                   Dim b As Button = DirectCast(Field(f, "buttons"), Button()).FirstOrDefault(Function(x) x IsNot Nothing AndAlso x.Text.Replace("&", "") = buttonText)
                   Return If(b Is Nothing, Nothing, Sub() b.PerformClick())
               End Function)
    End Sub

    ''' <summary>Lets the message loop run until done() holds or the time is up.</summary>
    Public Sub WaitFor(ByVal done As Func(Of Boolean), Optional ByVal seconds As Double = 10)
        Dim limit As DateTime = Now.AddSeconds(seconds)
        While Not done() AndAlso Now < limit
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>Clicks a control as the user would; controls without PerformClick get their Click raised.</summary>
    Public Sub Click(ByVal c As Object)
        If TypeOf c Is Button Then
            DirectCast(c, Button).PerformClick()
        ElseIf TypeOf c Is ToolStripItem Then
            DirectCast(c, ToolStripItem).PerformClick()
        Else
            GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, New Object() {EventArgs.Empty})
        End If
    End Sub

    ''' <summary>The client point at fractions (fx, fy) of a graph's plot area, found through PointToVirtual.</summary>
    Public Function At(ByVal g As NationalInstruments.UI.WindowsForms.Graph, ByVal fx As Double, ByVal fy As Double) As Point
        Dim v0 As PointF = g.PointToVirtual(New Point(0, 0)), v1 As PointF = g.PointToVirtual(New Point(100, 100))
        Dim w As Double = 100 / (v1.X - v0.X), h As Double = 100 / (v0.Y - v1.Y)
        Return New Point(CInt(-v0.X * w + fx * w), CInt(v0.Y * h - fy * h))
    End Function

    ''' <summary>
    ''' Raises a mouse event on a control; a press and a release also set the buttons Mono reports
    ''' as held (Control.MouseButtons), as a user's would.
    ''' </summary>
    Public Sub Mouse(ByVal g As Control, ByVal name As String, ByVal b As MouseButtons, ByVal p As Point)
        If name <> "OnMouseMove" Then
            GetType(Control).Assembly.GetType("System.Windows.Forms.XplatUIX11").GetField("MouseState", BindingFlags.Static Or BindingFlags.NonPublic).SetValue(Nothing, If(name = "OnMouseDown", b, MouseButtons.None))
        End If
        GetType(Control).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(g, {New MouseEventArgs(b, If(name = "OnMouseMove", 0, 1), p.X, p.Y, 0)})
    End Sub

    ''' <summary>A left-button drag on a graph between fractions of its plot area.</summary>
    Public Sub Drag(ByVal g As NationalInstruments.UI.WindowsForms.Graph, ByVal fromX As Double, ByVal fromY As Double, ByVal toX As Double, ByVal toY As Double)
        Mouse(g, "OnMouseMove", MouseButtons.None, At(g, fromX, fromY))
        Mouse(g, "OnMouseDown", MouseButtons.Left, At(g, fromX, fromY))
        Mouse(g, "OnMouseMove", MouseButtons.Left, At(g, (fromX + toX) / 2, (fromY + toY) / 2))
        Mouse(g, "OnMouseMove", MouseButtons.Left, At(g, toX, toY))
        Mouse(g, "OnMouseUp", MouseButtons.Left, At(g, toX, toY))
    End Sub

    Public Function Field(ByVal target As Object, ByVal name As String) As Object
        Dim t As Type = target.GetType()
        While t IsNot Nothing
            ' A WithEvents variable is kept in a field named with a leading underscore.
            Dim fi As FieldInfo = If(t.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public),
                                     t.GetField("_" & name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public))
            If fi IsNot Nothing Then Return fi.GetValue(target)
            t = t.BaseType
        End While
        Return Nothing
    End Function

    Private Sub Start()
        Dim ready As New ManualResetEvent(False)
        Dim th As New Thread(Sub()
                                 pump = New Form With {.ShowInTaskbar = False}
                                 Dim h As IntPtr = pump.Handle
                                 Dim watcher As New System.Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
                                 AddHandler watcher.Tick, Sub() Watch()
                                 ready.Set()
                                 Application.Run()
                             End Sub)
        th.SetApartmentState(ApartmentState.STA)
        th.IsBackground = True
        th.Start()
        ready.WaitOne()
    End Sub

    Private Sub Watch()
        ' A window answered and hidden may be shown again (a default instance, or the form Mono
        ' shows every FileDialog in): forget it once hidden.
        For Each k As Form In seen.Keys.Where(Function(x) Not x.Visible).ToList()
            seen.Remove(k)
        Next
        ' Only the topmost modal window can take input.
        Dim f As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x IsNot pump AndAlso x.Modal AndAlso x.Visible AndAlso Not x.IsDisposed)
        If f IsNot Nothing Then
            If Not seen.ContainsKey(f) Then seen(f) = Now : Exit Sub
            If seen(f) = DateTime.MaxValue Then Exit Sub
            Dim text As Object = Field(f, "msgbox_text")
            Dim act As Action = Nothing
            For Each a As Func(Of Form, Action) In answers
                act = a(f)
                If act IsNot Nothing Then answers.Remove(a) : Exit For
            Next
            If act Is Nothing AndAlso text IsNot Nothing Then
                Dim first As Button = DirectCast(Field(f, "buttons"), Button())(0)
                act = Sub() first.PerformClick()
            ElseIf act Is Nothing AndAlso Now > seen(f).AddSeconds(5) Then
                Messages.Add("unanswered " & f.GetType().Name)
                act = Sub() f.Close()
            ElseIf act Is Nothing Then
                Exit Sub
            End If
            If text IsNot Nothing Then Messages.Add(CStr(text))
            seen(f) = DateTime.MaxValue
            ' Posted, so the timer's tick returns before the answer opens any further window. An
            ' answer that fails closes its window, so the test goes on to fail instead of waiting.
            pump.BeginInvoke(New MethodInvoker(Sub()
                                                   Try
                                                       act()
                                                   Catch ex As Exception
                                                       Messages.Add("answer failed: " & ex.Message)
                                                       f.Close()
                                                   End Try
                                               End Sub))
        End If
    End Sub
End Module
