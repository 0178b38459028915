Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test on one UI thread, answers the program's modal dialogs from a queue (recording
''' each one in Seen), and raises control events through their protected On... methods.
''' </summary>
Public Module Harness
    ''' <summary>
    ''' Work for the UI thread; OnUI queues each test body here and waits for it.
    ''' </summary>
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private uiThread As Thread
    Private WithEvents answerTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' Dialogs whose answer is posted but has not run yet, so later ticks skip them instead of
    ''' answering twice.
    ''' </summary>
    Private ReadOnly handling As New List(Of Form)
    ''' <summary>A button caption, text to type before OK, or an Action(Of Form).</summary>
    Public ReadOnly Answers As New Queue(Of Object)
    ''' <summary>
    ''' Each dialog met, in order: its caption, plus ": " and its msgbox_text field when it has one.
    ''' </summary>
    Public ReadOnly Seen As New List(Of String)

    Friend Function App() As My.MyProject.MyForms
        Return My.MyProject.Forms
    End Function

    ''' <summary>
    ''' Runs body on the one UI thread, which is created on first use, and waits up to two minutes;
    ''' an exception from body is rethrown here with its stack trace.
    ''' </summary>
    Public Sub OnUI(body As Action)
        If uiThread Is Nothing Then
            uiThread = New Thread(Sub()
                                      answerTimer = New System.Windows.Forms.Timer With {.Interval = 100}
                                      answerTimer.Start()
                                      ' Blocks while the queue is empty; nothing completes the
                                      ' queue, so this loop serves every test until the process
                                      ' ends.
                                      For Each a In work.GetConsumingEnumerable()
                                          a()
                                      Next
                                  End Sub)
            uiThread.IsBackground = True
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.Start()
        End If
        Dim err As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         err = ex
                     End Try
                     done.Set()
                 End Sub)
        If Not done.Wait(120000) Then Throw New TimeoutException("Test did not finish; dialogs seen: " & String.Join(" | ", Seen))
        If err IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    ''' <summary>
    ''' Ticks only while the thread pumps messages, as a modal dialog's loop or WaitFor does; each
    ''' tick answers at most one dialog, the last fitting form in OpenForms.
    ''' </summary>
    Private Sub answerTimer_Tick(sender As Object, e As EventArgs) Handles answerTimer.Tick
        Dim modal As Form = Nothing
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal AndAlso f.Visible AndAlso Not handling.Contains(f) Then modal = f
        Next
        If modal Is Nothing Then Exit Sub
        handling.Add(modal)
        Dim text As String = modal.Text
        ' E.g. caption "Pin" with field text "X" is recorded as "Pin: X", which is why tests split
        ' entries at the first colon.
        Dim msg As FieldInfo = modal.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If msg IsNot Nothing Then text = text & ": " & CStr(msg.GetValue(modal))
        Seen.Add(text)
        ' Each dialog takes the next answer in turn; an empty queue gives Nothing, meaning OK,
        ' else Cancel, else close.
        Dim answer As Object = If(Answers.Count > 0, Answers.Dequeue(), Nothing)
        ' Answered after this tick returns, so a dialog that the answer opens is answered too.
        modal.BeginInvoke(New Action(Sub()
                                         Try
                                             If TypeOf answer Is Action(Of Form) Then
                                                 CType(answer, Action(Of Form))(modal)
                                             ElseIf answer Is Nothing Then
                                                 If Not Press(modal, "OK") AndAlso Not Press(modal, "Cancel") Then modal.Close()
                                             ElseIf Not Press(modal, CStr(answer)) Then
                                                 ' A string that matches no button caption is typed
                                                 ' into the first text box and OK is pressed, e.g. a
                                                 ' pin.
                                                 Controls(modal).OfType(Of TextBox).First().Text = CStr(answer)
                                                 Press(modal, "OK")
                                             End If
                                         Finally
                                             ' Runs even if the answer throws, so a dialog left
                                             ' open is met again and takes the next answer.
                                             handling.Remove(modal)
                                         End Try
                                     End Sub))
    End Sub

    ''' <summary>Clicks the button of the form captioned caption (without its &amp;).</summary>
    Public Function Press(form As Control, caption As String) As Boolean
        ' Captions match ignoring & and case, so "Ok" presses "&OK".
        For Each b In Controls(form).OfType(Of Button)()
            If b.Text.Replace("&", "").Trim().Equals(caption, StringComparison.OrdinalIgnoreCase) Then
                Fire(b, "Click")
                ' Raising Click does not apply the button's DialogResult as a real click would;
                ' setting it here closes a modal dialog, unless a handler already chose a result.
                If TypeOf form Is Form AndAlso CType(form, Form).DialogResult = DialogResult.None Then CType(form, Form).DialogResult = b.DialogResult
                Return True
            End If
        Next
        Return False
    End Function

    Public Function Controls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Controls(c)))
    End Function

    ''' <summary>Raises an event of a control or component, e.g. Fire(LedgerBut, "Click").</summary>
    Public Sub Fire(target As Object, evt As String, Optional args As EventArgs = Nothing)
        ' Takes the first instance method named On plus evt with one parameter, protected ones
        ' included; its handlers run at once on this thread.
        Dim m As MethodInfo = target.GetType().GetMethods(BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).
            First(Function(x) x.Name = "On" & evt AndAlso x.GetParameters().Length = 1)
        ' args must fit that parameter, e.g. KeyEventArgs for KeyDown.
        m.Invoke(target, New Object() {If(args, EventArgs.Empty)})
    End Sub

    ''' <summary>Runs Application.DoEvents until done is true or the time runs out.</summary>
    Public Function WaitFor(done As Func(Of Boolean), Optional seconds As Integer = 10) As Boolean
        Dim until As Date = Now.AddSeconds(seconds)
        ' Pumping lets dialogs be answered and posted work run while waiting.
        While Not done() AndAlso Now < until
            Application.DoEvents()
            Thread.Sleep(50)
        End While
        Return done()
    End Function
End Module
