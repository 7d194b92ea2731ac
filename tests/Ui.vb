Imports System.Collections.Concurrent
Imports System.Threading

''' <summary>
''' Runs test code on one long-lived UI thread (Mono's WinForms keeps each window's messages on the
''' thread that made it), answers the modal dialogs the code opens, and prepares the candidate files.
''' </summary>
Public Module Ui
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Answers As New ConcurrentQueue(Of DialogResult)
    Private ReadOnly Modals As New ConcurrentQueue(Of Tuple(Of Type, Action(Of Form)))
    Private ReadOnly Busy As New HashSet(Of Form)
    Private ModalFailure As Exception
    Private WithEvents Watch As System.Windows.Forms.Timer
    Private ReadOnly Worker As Thread = StartWorker()

    ''' <summary>The text of every message box shown since the last Reset.</summary>
    Public ReadOnly Messages As New List(Of String)

    Private Function StartWorker() As Thread
        Dim t As New Thread(Sub()
                                Watch = New System.Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
                                For Each a In Work.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ''' <summary>Runs the code on the UI thread and rethrows what it, or a queued modal step, throws.</summary>
    Public Sub Run(ByVal code As Action)
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim
            Work.Add(Sub()
                         Try
                             code()
                         Catch ex As Exception
                             failure = ex
                         End Try
                         If ModalFailure IsNot Nothing Then failure = ModalFailure
                         ModalFailure = Nothing
                         done.Set()
                     End Sub)
            If Not done.Wait(60000) Then Throw New TimeoutException("UI code did not finish")
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>The next message boxes close with these results, in order; an unexpected one gets Cancel.</summary>
    Public Sub Answer(ParamArray results() As DialogResult)
        For Each r In results
            Answers.Enqueue(r)
        Next
    End Sub

    ''' <summary>
    ''' Queues a step for the next modal form (not a message box) that the code under test shows: once a
    ''' form of type T is the topmost modal one, the step runs on it from the message loop, so it may open
    ''' further dialogs; the step closes its form. Steps run in the order they were queued. A failure
    ''' closes the form with Cancel and is rethrown by Run.
    ''' </summary>
    Public Sub OnModal(Of T As Form)(ByVal code As Action(Of T))
        Modals.Enqueue(Tuple.Create(Of Type, Action(Of Form))(GetType(T), Sub(f) code(DirectCast(f, T))))
    End Sub

    ''' <summary>Raises KeyUp on the control for each key, as a key released there would (a form with KeyPreview gets its children's keys).</summary>
    Public Sub KeyUp(ByVal c As Control, ParamArray keys() As Keys)
        For Each k In keys
            GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {New KeyEventArgs(k)})
        Next
    End Sub

    ''' <summary>Processes pending window messages for the given time.</summary>
    Public Sub Pump(Optional ByVal ms As Integer = 200)
        Dim stopAt = DateTime.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While DateTime.Now < stopAt
    End Sub

    Private Sub Watch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Watch.Tick
        Dim nextStep As Tuple(Of Type, Action(Of Form)) = Nothing
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Modal OrElse Not f.Visible OrElse Busy.Contains(f) Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Dim r As DialogResult
                Messages.Add(MessageText(f))
                f.DialogResult = If(Answers.TryDequeue(r), r, DialogResult.Cancel)
            ElseIf Modals.TryPeek(nextStep) AndAlso nextStep.Item1.IsInstanceOfType(f) AndAlso Modals.TryDequeue(nextStep) Then
                Dim code = nextStep.Item2
                Busy.Add(f)
                f.BeginInvoke(Sub()
                                  Try
                                      code(f)
                                  Catch ex As Exception
                                      ModalFailure = ex
                                      f.DialogResult = DialogResult.Cancel
                                  Finally
                                      Busy.Remove(f)
                                  End Try
                              End Sub)
            End If
        Next
    End Sub

    Private Function MessageText(ByVal f As Form) As String
        Dim fld = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(fld Is Nothing, f.Text, CStr(fld.GetValue(f)))
    End Function

    ''' <summary>Closes every window and forgets queued answers, steps and messages.</summary>
    Public Sub Reset()
        Run(Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    f.Dispose()
                Next
                Dim r As DialogResult
                Dim s As Tuple(Of Type, Action(Of Form)) = Nothing
                While Answers.TryDequeue(r)
                End While
                While Modals.TryDequeue(s)
                End While
                Busy.Clear()
                Messages.Clear()
            End Sub)
    End Sub

    ''' <summary>Empties c:\icqatest and writes userinfo.inf as dorteTro does: the header line, then earlier answers.</summary>
    Public Sub WriteUserInfo(ByVal header As String, ParamArray answerLines() As String)
        If Directory.Exists("c:\icqatest\") Then Directory.Delete("c:\icqatest\", True)
        Directory.CreateDirectory("c:\icqatest\userinfo\")
        Directory.CreateDirectory("c:\icqatest\userdata\")
        File.WriteAllLines("c:\icqatest\userinfo\userinfo.inf", {header}.Concat(answerLines), New Text.UTF8Encoding(True))
    End Sub

    ''' <summary>The header line: name, exam ID, title, number, used time, type, question.</summary>
    Public Function Header(ByVal examID As String, ByVal no As String, ByVal type As String) As String
        Return String.Join(ChrW(16), {"홍길동", examID, "제 1회 모의시험", no, "120", type, "문제 내용"})
    End Function
End Module
