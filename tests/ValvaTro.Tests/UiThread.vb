Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the tests' calls on one UI thread with a message loop, as the program runs on its own, so
''' the default form instances are the program's. Message boxes are closed, and
''' exceptions the program's event handlers let out are recorded in Errors.
''' </summary>
Public Module UiThread
    Private uiForm As Form
    Private ReadOnly startLock As New Object
    Private startFailure As Exception
    Private stage As String
    Public ReadOnly Errors As New List(Of Exception)
    ''' <summary>The texts of the message boxes closed, each the box's own string fields.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>The button a message box holding one of these texts is answered with; others close.</summary>
    Public ReadOnly Answers As New Dictionary(Of String, DialogResult)

    Private Sub StartThread()
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                Try
                                    stage = "mode"
                                    Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)
                                    AddHandler Application.ThreadException, Sub(sender, e) Errors.Add(e.Exception)
                                    stage = "form"
                                    uiForm = New Form()
                                    stage = "handle"
                                    Dim h = uiForm.Handle
                                    stage = "timer"
                                    Dim closer As New System.Windows.Forms.Timer With {.Interval = 100}
                                    AddHandler closer.Tick, AddressOf CloseMessageBoxes
                                    closer.Start()
                                    stage = "ready"
                                    ready.Set()
                                Catch ex As Exception
                                    stage = ex.ToString()
                                    Throw
                                End Try
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        If Not ready.WaitOne(TimeSpan.FromSeconds(60)) Then
            startFailure = New TimeoutException("The UI thread did not start (is the display there?) at " & stage)
            Throw startFailure
        End If
    End Sub

    Private Sub CloseMessageBoxes(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Dim texts = f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String))
                Dim text = String.Join(vbLf, texts.Select(Function(x) x.GetValue(f)))
                Messages.Add(text)
                Dim answer = Answers.FirstOrDefault(Function(a) text.Contains(a.Key))
                If answer.Key Is Nothing Then f.Close() Else f.DialogResult = answer.Value
            End If
        Next
    End Sub

    ''' <summary>
    ''' True unless a modal form other than the innermost open dialog (the one form ShowDialog leaves
    ''' enabled) has the focus: under a window manager the focus reaches a dialog some time after it
    ''' shows, or leaves a closing one late, and Mono ignores a Close while another modal form is active.
    ''' </summary>
    Private Function FocusSettled() As Boolean
        Dim dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso f.Enabled)
        Dim active = Form.ActiveForm
        Return active Is Nothing OrElse active Is dialog OrElse Not active.Modal
    End Function

    ''' <summary>Waits, 10 s at most, until the focus has settled on the UI thread.</summary>
    Private Sub Settle()
        SyncLock startLock
            If startFailure IsNot Nothing Then Throw startFailure
            If uiForm Is Nothing Then StartThread()
        End SyncLock
        Dim until As Date = Now.AddSeconds(10)
        Dim settled As Boolean
        Do
            RunOnUi(Sub() settled = FocusSettled())
            If settled Then Return
            Thread.Sleep(20)
        Loop While Now < until
    End Sub

    Public Sub OnUi(action As Action)
        Settle()
        RunOnUi(action)
    End Sub

    ''' <summary>Runs the call on the UI thread and waits for it; what it throws is thrown here.</summary>
    Private Sub RunOnUi(action As Action)
        Dim failure As Exception = Nothing
        Dim result = uiForm.BeginInvoke(Sub()
                                            Try
                                                action()
                                            Catch ex As Exception
                                                failure = ex
                                            End Try
                                        End Sub)
        If Not result.AsyncWaitHandle.WaitOne(TimeSpan.FromSeconds(120)) Then Throw New TimeoutException("The UI thread did not answer")
        If failure IsNot Nothing Then Throw New Exception("On the UI thread: " & failure.ToString(), failure)
    End Sub

    ''' <summary>Starts the call on the UI thread without waiting, for one that opens a modal dialog.</summary>
    Public Sub PostUi(action As Action)
        Settle()
        uiForm.BeginInvoke(Sub()
                               Try
                                   action()
                               Catch ex As Exception
                                   Errors.Add(ex)
                               End Try
                           End Sub)
    End Sub

    ''' <summary>
    ''' Waits until a dialog that has closed has left its modal loop, which ends at the next message
    ''' the loop takes: a call posted sooner would run inside it.
    ''' </summary>
    Public Sub WaitClosed(dialog As Func(Of Form))
        If Not WaitFor(Function() Not dialog().Modal, 10) Then Throw New TimeoutException("The dialog did not close: " & String.Join(vbLf, Errors))
    End Sub

    Public Function OnUi(Of T)(func As Func(Of T)) As T
        Dim result As T
        OnUi(Sub() result = func())
        Return result
    End Function

    ''' <summary>Waits, with the UI thread running, until the condition holds on it.</summary>
    Public Function WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 20) As Boolean
        Dim until As Date = Now.AddSeconds(seconds)
        Do
            If OnUi(condition) Then Return True
            Thread.Sleep(100)
        Loop While Now < until
        Return False
    End Function
End Module
