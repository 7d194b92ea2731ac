Imports System.Collections.Concurrent
Imports System.Threading

''' <summary>
''' Runs test code on one long-lived UI thread (Mono's WinForms keeps each window's messages on the
''' thread that made it), answers the modal dialogs the code opens, and prepares the candidate files.
''' </summary>
Public Module Ui
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Answers As New Queue(Of DialogResult)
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

    ''' <summary>Runs the code on the UI thread and rethrows what it throws.</summary>
    Public Sub Run(ByVal code As Action)
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim
            Work.Add(Sub()
                         Try
                             code()
                         Catch ex As Exception
                             failure = ex
                         End Try
                         done.Set()
                     End Sub)
            If Not done.Wait(60000) Then Throw New TimeoutException("UI code did not finish")
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>The next modal dialogs close with these results, in order; an unexpected one gets Cancel.</summary>
    Public Sub Answer(ParamArray results() As DialogResult)
        For Each r In results
            Answers.Enqueue(r)
        Next
    End Sub

    ''' <summary>
    ''' Runs the code once the form is shown, queued from inside its modal loop (so code that opens a
    ''' further dialog can be answered the same way). Call on the UI thread before the form is shown.
    ''' </summary>
    Public Sub WhenShown(ByVal f As Form, ByVal code As Action)
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               If f.Visible Then
                                   t.Dispose()
                                   f.BeginInvoke(code)
                               End If
                           End Sub
        t.Start()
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
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal AndAlso f.Visible AndAlso f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(MessageText(f))
                f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.Cancel)
            End If
        Next
    End Sub

    Private Function MessageText(ByVal f As Form) As String
        Dim fld = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(fld Is Nothing, f.Text, CStr(fld.GetValue(f)))
    End Function

    ''' <summary>Closes every window and forgets queued answers and messages.</summary>
    Public Sub Reset()
        Run(Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    f.Dispose()
                Next
                Answers.Clear()
                Messages.Clear()
            End Sub)
    End Sub

    ''' <summary>The path under WINDRIVE_ROOT that the shim gives a Windows path.</summary>
    Public Function Real(ByVal winPath As String) As String
        Return Environment.GetEnvironmentVariable("WINDRIVE_ROOT") & "/" & Char.ToLower(winPath(0)) & winPath.Substring(2).Replace("\", "/")
    End Function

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
