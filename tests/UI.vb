Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the tests' form work on one thread with a message loop, as the program's UI thread, and
''' answers the modal dialogs and message boxes that the code under test opens.
''' </summary>
Public Module UI
    Private Invoker As Control
    Private WithEvents Poller As System.Windows.Forms.Timer
    Private ReadOnly Answers As New List(Of KeyValuePair(Of String, Action(Of Form)))
    Private AnswerFailure As Exception

    ''' <summary>
    ''' The captions of the message boxes that were closed with OK because no test answered them.
    ''' </summary>
    Public ReadOnly Messages As New List(Of String)

    ''' <summary>
    ''' The program's forms by their default instances, as the program's own code reaches them.
    ''' </summary>
    Friend Function Forms() As Global.EuroSinging5.My.MyProject.MyForms
        Return Global.EuroSinging5.My.MyProject.Forms
    End Function

    Public Sub Run(ByVal work As Action)
        If Invoker Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            Dim loopthread As New Thread(Sub()
                                             Invoker = New Control()
                                             Invoker.CreateControl()
                                             Poller = New System.Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
                                             ready.Set()
                                             Application.Run()
                                         End Sub)
            loopthread.IsBackground = True
            loopthread.SetApartmentState(ApartmentState.STA)
            loopthread.Start()
            ready.WaitOne()
        End If
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEvent(False)
        Invoker.BeginInvoke(Sub()
                                Try
                                    work()
                                Catch ex As Exception
                                    failure = ex
                                    ' A form left open by a failed test would stop the next ones.
                                    For Each shown As Form In Application.OpenForms.Cast(Of Form).ToList
                                        shown.Close()
                                    Next
                                End Try
                                done.Set()
                            End Sub)
        If Not done.WaitOne(60000) Then Throw New TimeoutException("The form work did not end; a dialog waits for an answer.")
        If AnswerFailure IsNot Nothing Then failure = AnswerFailure
        AnswerFailure = Nothing
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' Does answer on the next form named formname that is shown, once.
    ''' </summary>
    Public Sub WhenShown(ByVal formname As String, ByVal answer As Action(Of Form))
        Answers.Add(New KeyValuePair(Of String, Action(Of Form))(formname, answer))
    End Sub

    Private Sub Poller_Tick(sender As Object, e As EventArgs) Handles Poller.Tick
        For Each shown As Form In Application.OpenForms.Cast(Of Form).ToList
            If Not shown.Visible Then Continue For
            Dim i As Integer = Answers.FindIndex(Function(a) a.Key = shown.Name Or a.Key = shown.GetType.Name)
            If i >= 0 Then
                Dim answer As Action(Of Form) = Answers(i).Value
                Answers.RemoveAt(i)
                ' Posted, not called, so that a dialog the answer opens is answered too: the timer
                ' does not tick while its own Tick runs.
                Invoker.BeginInvoke(Sub()
                                        Try
                                            answer(shown)
                                        Catch ex As Exception
                                            AnswerFailure = ex
                                            shown.DialogResult = DialogResult.Cancel
                                        End Try
                                    End Sub)
                Exit Sub
            ElseIf shown.GetType.Name = "MessageBoxForm" Then
                Messages.Add(shown.Text)
                shown.DialogResult = DialogResult.OK
            End If
        Next
    End Sub
End Module
