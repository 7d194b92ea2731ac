Imports System.IO
Imports System.ComponentModel
Imports System.Net

Public Class frmUpdate
    ''' <summary>
    ''' Two lists are kept as parallel pairs: the local list in vfName1/vfinfo1 and the server list
    ''' in vfName2/vfinfo2. Index k of a name array belongs with index k of its info array. vfDown
    ''' is the queue of names to download. All start with 21 slots and are grown with ReDim Preserve
    ''' when a list is longer.
    ''' </summary>
    Dim vfName1(20) As String
    Dim vfName2(20) As String
    Dim vfinfo1(20) As String
    Dim vfinfo2(20) As String
    Dim vfDown(20) As String
    ''' <summary>
    ''' These count the valid entries: mi for the local list, ni for the server list and ci for the
    ''' download queue. Loops use these counts rather than UBound, because the arrays may hold
    ''' unused slots.
    ''' </summary>
    Dim mi As Integer
    Dim ni As Integer
    Dim ci As Integer
    ''' <summary>
    ''' Index into vfDown of the file currently downloading; only FileDownloadComplete advances it.
    ''' </summary>
    Dim vPackDownN As Integer

    Dim phttpAdd As String = "http://update-server.example/"

    ''' <summary>
    ''' Shared client for the chained file downloads; UpdateFile attaches its completion and
    ''' progress handlers.
    ''' </summary>
    Dim web As New WebClient()

    ''' <summary>
    ''' The two file names are appended to the application directory path, hence their leading
    ''' backslash; vWebDir is appended to the server address instead.
    ''' </summary>
    Dim vExe As String = "\dorteTro.exe"
    Dim vWebFile As String = "\exupdate.inc"
    Dim vWebDir As String = "stexample/"

    ''' <summary>
    ''' Every exit path ends here, so the program at vExe is started after the updater closes,
    ''' whether or not the update succeeded.
    ''' </summary>
    Private Sub frmUpdate_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        web.Dispose()
        web = Nothing

        System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & vExe)
    End Sub

    Private Sub frmUpdate_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Starting the work from a timer lets the form appear before the blocking download of the
        ' list begins.
        timLoad.Enabled = True
        Application.DoEvents()
    End Sub

    Private Sub timLoad_Tick(sender As Object, e As System.EventArgs) Handles timLoad.Tick
        ' Disabled first so the update runs only once.
        timLoad.Enabled = False
        UpdateStart()
    End Sub

    ''' <summary>
    ''' Reads the local list, then runs GetList, CompareList and UpdateFile in that order, closing
    ''' the form when either of the first two returns False. Any runtime error, such as a line with
    ''' no space (Left with length -1), lands in ErrorM.
    ''' </summary>
    Private Sub UpdateStart()
        On Error GoTo ErrorM
        Dim vfName As String
        Dim vfInfo As String
        Dim vSource As String
        Dim vSource2 As String
        Dim rtn As Boolean
        Dim i As Integer

        If File.Exists(My.Application.Info.DirectoryPath & vWebFile) = True Then
            vSource = File.ReadAllText(My.Application.Info.DirectoryPath & vWebFile)
            If vSource = "" Then
            Else
                ' The trailing line break lets the last line be cut off like the others; parsing
                ' stops at the first empty line, so any text after a blank line is ignored.
                vSource &= vbCrLf
                vSource2 = ""
                i = 0
                Do While True
                    If vSource = "" Then Exit Do
                    vSource2 = Strings.Left(vSource, InStr(vSource, vbCrLf) - 1)
                    If vSource2 = "" Then
                        Exit Do
                    End If
                    vSource = Mid(vSource, InStr(vSource, vbCrLf) + 2)

                    ' Splits at the first space: "a.dll d-2" gives name "a.dll" and info "d-2".
                    ' Both are lowercased so later comparisons ignore case.
                    vfName = Trim(Strings.Left(vSource2, InStr(vSource2, " ") - 1))
                    vfInfo = Trim(Mid(vSource2, InStr(vSource2, " ") + 1))

                    If i > UBound(vfName1) Then
                        ReDim Preserve vfName1(i)
                        ReDim Preserve vfinfo1(i)
                    End If
                    vfName1(i) = LCase(vfName)
                    vfinfo1(i) = LCase(vfInfo)

                    i += 1
                Loop
                ' mi stays 0 if the file is missing or empty, which makes CompareList queue every
                ' server file.
                mi = i
            End If
        End If

        rtn = GetList()
        Application.DoEvents()
        If rtn = True Then
            rtn = CompareList()
            Application.DoEvents()
            If rtn = True Then
                rtn = UpdateFile()
            Else
                Me.Close()
            End If
        Else
            Me.Close()
        End If

        Exit Sub


ErrorM:
        MsgBox("알수 없는 오류가 발생 했습니다. 업데이트를 종료 합니다.", MsgBoxStyle.Exclamation, "업데이트 실패")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Downloads the server list and fills vfName2/vfinfo2 and ni. Returns False on an empty reply,
    ''' a reply containing Chr(15), a reply without Chr(16), or a list with no usable entries.
    ''' </summary>
    Private Function GetList() As Boolean
        On Error GoTo ErrorM
        Dim i As Integer
        Dim vfName As String
        Dim vfInfo As String
        Dim vSource As String
        Dim vSource2 As String

        Dim vSubD As String


        Dim web1 As New WebClient()
        vSubD = vWebDir & "updatelist.aspx"

        vSource = web1.DownloadString(phttpAdd & vSubD)
        web1.Dispose()

        If vSource = "" Then
            GetList = False
            Exit Function
        End If

        If InStr(vSource, Chr(15)) > 0 Then
            vSource = Mid(vSource, InStr(vSource, Chr(15)) + 1)
            vSource = Mid(vSource, 1, InStr(vSource, Chr(15)) - 1)
            GetList = False
            Exit Function
        End If


        If InStr(vSource, Chr(16)) > 0 Then
            ' Keeps only the text between the first and second Chr(16); with a single Chr(16) the
            ' length is -1 and the error path returns False.
            vSource = Mid(vSource, InStr(vSource, Chr(16)) + 1)
            vSource = Mid(vSource, 1, InStr(vSource, Chr(16)) - 1)
            If vSource = "" Then
                GetList = False
                Exit Function
            End If

            vSource2 = ""
            i = 0
            Do While True
                If vSource = "" Then Exit Do
                vSource2 = Strings.Left(vSource, InStr(vSource, vbCrLf) - 1)
                If vSource2 = "" Then
                    Exit Do
                End If
                vSource = Mid(vSource, InStr(vSource, vbCrLf) + 2)

                vfName = Trim(Strings.Left(vSource2, InStr(vSource2, " ") - 1))
                vfInfo = Trim(Mid(vSource2, InStr(vSource2, " ") + 1))

                ' Entries whose path would resolve outside the application directory are dropped
                ' and do not count toward ni.
                If IsInAppDir(vfName) Then
                    If i > UBound(vfName2) Then
                        ReDim Preserve vfName2(i)
                        ReDim Preserve vfinfo2(i)
                        ReDim Preserve vfDown(i)
                    End If
                    vfName2(i) = LCase(vfName)
                    vfinfo2(i) = LCase(vfInfo)

                    i += 1
                End If
            Loop
            ni = i

        Else
            GetList = False
            Exit Function
        End If

        If ni < 1 Then
            GetList = False
            Exit Function
        Else
            GetList = True
        End If

        Exit Function
ErrorM:
        If web1 IsNot Nothing Then web1.Dispose()
        GetList = False
    End Function

    ''' <summary>
    ''' Resolves the name against the application directory and accepts it only if the full path
    ''' still starts with that directory. The base gets a trailing separator so a sibling folder
    ''' such as "app2" cannot pass as "app". For example "..\x" resolves above the base and returns
    ''' False. Any exception from path resolution also yields False.
    ''' </summary>
    Private Function IsInAppDir(ByVal vfName As String) As Boolean
        Try
            Dim vBase As String = Path.GetFullPath(My.Application.Info.DirectoryPath).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
            ' A backslash is a separator here as on Windows, also where the system's separator is "/".
            Dim vFull As String = Path.GetFullPath((My.Application.Info.DirectoryPath & "\" & vfName).Replace("\", Path.DirectorySeparatorChar))
            Return vFull.StartsWith(vBase, StringComparison.OrdinalIgnoreCase)
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds vfDown from the server list and sets ci. Returns False when nothing needs downloading
    ''' or when a date part cannot be parsed.
    ''' </summary>
    Private Function CompareList() As Boolean
        On Error GoTo ErrorM
        Dim i, k, j As Integer

        Dim vDay1, vDay2 As String
        Dim vfi1, vfi2 As String
        Dim bDS As Integer

        ' With no local list every server entry is queued.
        If mi < 1 Then
            ci = ni
            For i = 0 To ni - 1
                vfDown(i) = vfName2(i)
            Next
            CompareList = True
            Exit Function
        End If

        k = 0
        For i = 0 To ni - 1
            bDS = 0
            For j = 0 To mi - 1
                ' Info is split at its last "-": the part before is read as a date and the part
                ' after as a number by Val. With the same date part, local "d-3" and server "d-5"
                ' queue the file since 3 < 5; a later server date queues it regardless of the
                ' number.
                If vfName2(i) = vfName1(j) Then
                    If vfinfo2(i) <> "" And vfinfo1(j) <> "" Then
                        vDay1 = Strings.Left(vfinfo1(j), InStrRev(vfinfo1(j), "-") - 1)
                        vDay2 = Strings.Left(vfinfo2(i), InStrRev(vfinfo2(i), "-") - 1)
                        vfi1 = Mid(vfinfo1(j), InStrRev(vfinfo1(j), "-") + 1)
                        vfi2 = Mid(vfinfo2(i), InStrRev(vfinfo2(i), "-") + 1)

                        If DateDiff(DateInterval.Day, CDate(vDay1), CDate(vDay2)) > 0 Then
                            vfDown(k) = vfName2(i)
                            k += 1
                            bDS = 1
                            Exit For
                        ElseIf DateDiff(DateInterval.Day, CDate(vDay1), CDate(vDay2)) = 0 Then
                            If Val(vfi1) < Val(vfi2) Then
                                vfDown(k) = vfName2(i)
                                k += 1
                                bDS = 1
                                Exit For
                            Else
                                ' bDS 2 means a matching entry was found and is up to date. The
                                ' inner loop continues, so a later duplicate local entry with
                                ' older info can still queue the file.
                                bDS = 2
                            End If
                        Else
                            bDS = 2
                        End If


                    Else
                        ' When either info is empty, the file is queued only if the server gives
                        ' info for it.
                        If vfinfo2(i) <> "" Then
                            vfDown(k) = vfName2(i)
                            k += 1
                            bDS = 1
                            Exit For
                        Else
                            bDS = 2
                        End If
                    End If
                End If
            Next

            ' No local entry has this name, so the file is new and is queued.
            If bDS = 0 Then
                vfDown(k) = vfName2(i)
                k += 1
            End If

        Next i
        ci = k
        If ci < 1 Then
            CompareList = False
            Exit Function
        Else
            CompareList = True
        End If
        Exit Function
ErrorM:
        CompareList = False

    End Function

    ''' <summary>
    ''' Starts only the first queued download and returns; the rest are chained through
    ''' FileDownloadComplete and timDownGap. pbarEx counts finished files out of ci, and pbarEx2
    ''' shows the percent of the current file.
    ''' </summary>
    Private Function UpdateFile() As Boolean
        On Error Resume Next
        Dim i As Integer

        AddHandler web.DownloadFileCompleted, New AsyncCompletedEventHandler(AddressOf FileDownloadComplete)
        AddHandler web.DownloadProgressChanged, New DownloadProgressChangedEventHandler(AddressOf FileDownloadProgress)

        lblUpdate.Text = CStr(ci) & " files update count finded"

        pbarEx.Maximum = ci
        pbarEx.Value = 0

        If ci < 1 Then
            UpdateFile = False
            Exit Function
        End If

        lstDown.Items.Add("Now update starting...")
        lstDown.SelectedIndex = lstDown.Items.Count - 1

        Application.DoEvents()

        For i = 0 To ci - 1
            lstDown.Items.Add(vfDown(i) & " file update...")
            lstDown.SelectedIndex = lstDown.Items.Count - 1

            pbarEx.Value = 1

            pbarEx2.Maximum = 100
            pbarEx2.Value = 0
            Application.DoEvents()

            Dim vFileNm As String = "update/" & vfDown(i)

            Dim phttpWebFile1 As New Uri(phttpAdd & vFileNm)

            web.DownloadFileAsync(phttpWebFile1, My.Application.Info.DirectoryPath & "\" & vfDown(i))
            ' Leaves after one request because the client runs one asynchronous download at a
            ' time.
            Exit For
        Next

        UpdateFile = True
    End Function

    Private Sub picClose_Click(sender As Object, e As System.EventArgs) Handles picClose.Click
        System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & vExe)
        Me.Close()
    End Sub

    ''' <summary>
    ''' On success, logs the finished file, advances vPackDownN, and either finishes through FormEnd
    ''' or arms timDownGap for a one-second pause before the next file. A failed or cancelled
    ''' download ends the whole update.
    ''' </summary>
    Private Sub FileDownloadComplete(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs)
        If e.Error IsNot Nothing OrElse e.Cancelled Then
            MsgBox("알수 없는 오류가 발생 했습니다. 업데이트를 종료 합니다.", MsgBoxStyle.Exclamation, "업데이트 실패")
            Me.Close()
            Exit Sub
        End If
        lstDown.Items.Add(vfDown(vPackDownN) & " file update completed")
        lstDown.SelectedIndex = lstDown.Items.Count - 1

        vPackDownN += 1

        pbarEx.Value = vPackDownN

        timDownGap.Interval = 1000

        web.Dispose()

        Application.DoEvents()

        If vPackDownN >= ci Then
            timDownGap.Enabled = False
            lstDown.Items.Add("All files update completed")
            lstDown.SelectedIndex = lstDown.Items.Count - 1
            Application.DoEvents()

            FormEnd()
        Else
            timDownGap.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Shows received and total sizes, switching to whole kilobytes from 1024 bytes: 1536 bytes
    ''' shows "1KByte" and 800 shows "800Byte". An unknown total, which WebClient reports as -1,
    ''' shows "0Byte".
    ''' </summary>
    Private Sub FileDownloadProgress(sender As Object, e As DownloadProgressChangedEventArgs)
        Dim m As Int64
        Dim n As Int64
        Dim rtn1, rtn As String

        pbarEx2.Value = e.ProgressPercentage

        n = e.TotalBytesToReceive
        m = e.BytesReceived

        If m > 0 Then
            If Fix(m / 1024) > 0 Then
                m = Fix(m / 1024)
                rtn1 = CStr(m) & "KByte"
            Else
                rtn1 = CStr(m) & "Byte"
            End If
        Else
            rtn1 = "0Byte"
        End If

        If n > 0 Then
            If Fix(n / 1024) > 0 Then
                n = Fix(n / 1024)
                rtn = CStr(n) & "KByte"
            Else
                rtn = CStr(n) & "Byte"
            End If
        Else
            rtn = "0Byte"
        End If

        lblUpdate.Text = rtn1 & "/" & rtn
    End Sub

    ''' <summary>
    ''' Overwrites the local list with the whole server list, including entries that were not
    ''' downloaded, so the next run compares against these versions.
    ''' </summary>
    Private Sub FormEnd()
        Dim i As Integer
        Dim vBuff As String
        vBuff = ""
        For i = 0 To ni - 1
            vBuff &= vfName2(i) & " " & vfinfo2(i) & vbCrLf
        Next

        File.WriteAllText(My.Application.Info.DirectoryPath & vWebFile, vBuff)
        Application.DoEvents()

        Me.Close()
    End Sub

    ''' <summary>
    ''' Requests the file at vPackDownN; its completion returns to FileDownloadComplete.
    ''' </summary>
    Private Sub timDownGap_Tick(sender As Object, e As System.EventArgs) Handles timDownGap.Tick
        timDownGap.Enabled = False

        Dim vFileNm As String = "update/" & vfDown(vPackDownN)
        Dim phttpWebFile1 As New Uri(phttpAdd & vFileNm)

        web.DownloadFileAsync(phttpWebFile1, My.Application.Info.DirectoryPath & "\" & vfDown(vPackDownN))

    End Sub

    Private Sub picClose_MouseEnter(sender As Object, e As System.EventArgs) Handles picClose.MouseEnter
        picClose.Image = picCancelOn.Image
    End Sub

    Private Sub picClose_MouseLeave(sender As Object, e As System.EventArgs) Handles picClose.MouseLeave
        picClose.Image = picCancelOff.Image
    End Sub
End Class
