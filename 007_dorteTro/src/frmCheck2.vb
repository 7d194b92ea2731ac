''' <summary>
''' Lets the user pick an exam title and downloads its file from a web server into a local folder,
''' then moves on to the next form. On load, the combo is filled from the Chr(17)-separated title
''' list. FileDown reads the same position from the parallel number, count, time and file lists and
''' fills two hidden ListBoxes that pair each server path with a local path. It then starts the
''' first asynchronous download. FileDownloadComplete counts each success and either calls FormEnd
''' or arms timDownGap, whose Tick starts the entry at index vPackDownN. FormEnd checks the saved
''' file before showing frmCheck3.
''' </summary>
Public Class frmCheck2
    ''' <summary>
    ''' Number of completed downloads; timDownGap_Tick also uses it as the index of the next entry
    ''' to fetch.
    ''' </summary>
    Private vPackDownN As Integer

    Private barCount As Long

    Private ReDownCount As Integer
    ''' <summary>
    ''' These two lists are kept in step: item i here is fetched and saved to item i of
    ''' vListDownLocal.
    ''' </summary>
    Private vListDownServer As New ListBox
    Private vListDownLocal As New ListBox

    ''' <summary>
    ''' One shared client serves every download; FileDown checks its IsBusy flag so a second click
    ''' cannot start an overlapping transfer.
    ''' </summary>
    Dim web As New Net.WebClient

    Private Sub frmCheck2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Alt = True AndAlso e.KeyCode = Keys.F4 Then
            subProgramEnd()
        End If
    End Sub

    ''' <summary>
    ''' Attached to panBack in Load because panBack takes focus, so Alt+F4 reaches subProgramEnd
    ''' even when the form itself has no key focus.
    ''' </summary>
    Private Sub panKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.Alt = True AndAlso e.KeyCode = Keys.F4 Then
            subProgramEnd()
        End If
    End Sub

    Private Sub frmDown_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        web.Dispose()
        web = Nothing
    End Sub

    Private Sub frmCheck2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim pNumCount As Integer
        Dim pVBAS As String()
        Dim pVBT As Integer

        Me.ActiveControl = panBack
        AddHandler panBack.KeyDown, AddressOf panKeyDown
        Me.WindowState = FormWindowState.Maximized

        ' Centres the panel in the maximised window, e.g. form width 1280 and panel width 800 give
        ' Left = 240.
        panBack.Left = Math.Round((Me.Width - panBack.Width) / 2, 0)
        panBack.Top = Math.Round((Me.Height - panBack.Height) / 2, 0)

        pVBAS = Split(pTitleList, Chr(17))
        pVBT = pVBAS.Length
        comTitle.Items.Clear()
        For pNumCount = 0 To pVBT - 1
            If pVBAS(pNumCount) <> "" Then
                pVBAS(pNumCount) = DeTagCheck(pVBAS(pNumCount))

                ' Only titles containing both "네트워크관리사" and "1급" lose "국가공인", and the double space
                ' this leaves is collapsed to one.
                If InStr(pVBAS(pNumCount), "네트워크관리사") > 0 And InStr(pVBAS(pNumCount), "1급") > 0 Then
                    pVBAS(pNumCount) = Replace(pVBAS(pNumCount), "국가공인", "").Replace("  ", " ")
                End If

                comTitle.Items.Add(DeTagCheck(pVBAS(pNumCount)))
            End If
        Next

        ' With no usable titles the process ends, because FileDown would have no index to read.
        If comTitle.Items.Count < 1 Then
            MsgBox("예제 파일이 없습니다. 더이상 진행 할 수 없습니다.", MsgBoxStyle.OkOnly, "예제 다운로드")
            End
        End If

        ' Selecting the first item gives FileDown a valid index before any click.
        comTitle.SelectedIndex = 0
    End Sub

    Private Sub picCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCancel.Click
        Dim rtn As Integer

        rtn = MsgBox("프로그램을 종료 합니다. 정말 종료 하시겠습니까?",
            MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "종료")

        If rtn = vbYes Then End
    End Sub


    Private Sub picCancel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCancel.MouseEnter
        picCancel.Image = My.Resources.resControl.cancel_on
    End Sub

    Private Sub picCancel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCancel.MouseLeave
        picCancel.Image = My.Resources.resControl.cancel_off
    End Sub


    Private Sub picDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picDown.Click
        FileDown("")
    End Sub

    Private Sub picDown_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picDown.MouseEnter
        picDown.Image = My.Resources.resControl.ok_on
    End Sub

    Private Sub picDown_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picDown.MouseLeave
        picDown.Image = My.Resources.resControl.ok_off
    End Sub


    Private Sub FileDown(ByVal vlevel As String)
        Dim LoopCount As Integer
        Dim pVBAS, pNumArr, pTimeArr, pCountArr As String()
        Dim riCount As Integer

        ' A running download or a pending timer gap means a sequence is already in progress.
        If web.IsBusy OrElse timDownGap.Enabled Then Exit Sub


        If comTitle.SelectedIndex < 0 Then riCount = 0 Else riCount = comTitle.SelectedIndex

        pNumArr = Split(pNumList, Chr(17))
        pCountArr = Split(pCountList, Chr(17))

        pTimeArr = Split(pTimeList, Chr(17))

        pVBAS = Split(pFileList, Chr(17))


        pTitle = comTitle.Items.Item(riCount)

        pNumber = pNumArr(riCount)
        pExTotal = Val(pCountArr(riCount))
        ' The time list holds minutes and is turned into seconds, e.g. "30" gives 1800; Val yields
        ' 0 for non-numeric text.
        pExTime = Val(pTimeArr(riCount)) * 60
        pUseTime = 0

        pWebDir = pVBAS(riCount)
        pWebFile = ""

        ' Splits the path at its last slash, e.g. "ex\a\b.zip" becomes directory "ex/a/" and file
        ' "b.zip"; with no slash, InStrRev returns 0, so the whole string is the file name and the
        ' directory is empty.
        If pWebDir <> "" And pWebDir <> "nothing" Then
            pWebDir = Replace(pWebDir, "\", "/")
            pWebFile = Mid(pWebDir, InStrRev(pWebDir, "/") + 1)

            pWebDir = Strings.Left(pWebDir, InStrRev(pWebDir, "/"))
        End If


        ' Removing before adding keeps repeated clicks from attaching the handlers twice, which
        ' would count one completion twice.
        RemoveHandler web.DownloadFileCompleted, AddressOf FileDownloadComplete
        RemoveHandler web.DownloadProgressChanged, AddressOf FileDownloadProgress
        AddHandler web.DownloadFileCompleted, AddressOf FileDownloadComplete
        AddHandler web.DownloadProgressChanged, AddressOf FileDownloadProgress

        barCount = 0

        vPackDownN = 0
        vListDownServer.Items.Clear()
        vListDownLocal.Items.Clear()
        Application.DoEvents()

        ' "nothing" or an empty name adds no entry, so the loop below does not run and no download
        ' starts.
        If pWebFile <> "" And pWebFile <> "nothing" Then
            Dim tServerAddr As String = pWebDir + pWebFile

            vListDownServer.Items.Add(tServerAddr)
            vListDownLocal.Items.Add(pExSaveExam + pWebFile)
        End If

        Dim ifcount As Integer = vListDownServer.Items.Count
        barCount = 0
        pbarEx.Value = 0
        For LoopCount = 0 To ifcount - 1
            barCount = barCount + 1
            pbarEx.Maximum = ifcount

            pbarEx2.Maximum = 100
            pbarEx2.Value = 0

            Application.DoEvents()


            Dim tUri As New Uri((phttpAdd) & vListDownServer.Items.Item(LoopCount).ToString)
            web.DownloadFileAsync(tUri, vListDownLocal.Items.Item(LoopCount).ToString)
            ' Only the first entry starts here; later entries are started by timDownGap_Tick after
            ' each completion.
            Exit For
        Next

    End Sub


    Private Sub FormEnd()
        Dim dtDir As New IO.DirectoryInfo(pExSaveExam)
        Dim fiList As IO.FileInfo() = dtDir.GetFiles(pWebFile)
        ' A missing file, or any match shorter than 10 bytes, resets the count to 0 and forces the
        ' error message below.
        If fiList.Length < 1 Then
            vPackDownN = 0
        Else
            For Each fi As IO.FileInfo In fiList
                If fi.Length < 10 Then
                    vPackDownN = 0
                    Exit For
                End If
            Next
        End If

        If vPackDownN < vListDownServer.Items.Count Then
            MsgBox("문제를 다운로드 중에 에러가 발생했습니다. 프로그램을 다시 시작 하십시오.", MsgBoxStyle.Critical, "에러")
        Else
            frmCheck3.Show()
            Me.Close()
        End If
    End Sub

    Private Sub FileDownloadComplete(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        ' A failed or cancelled download is not counted, so FormEnd takes its error branch.
        If e.Error IsNot Nothing OrElse e.Cancelled Then
            timDownGap.Enabled = False
            FormEnd()
            Exit Sub
        End If
        vPackDownN = vPackDownN + 1
        ' Later entries start one second after the previous one finishes, through timDownGap_Tick.
        timDownGap.Interval = 1000

        web.Dispose()

        pbarEx.Value = vPackDownN
        Application.DoEvents()

        ' Once the count reaches the number of queued entries, FormEnd verifies the file;
        ' otherwise the timer starts the next one.
        If vPackDownN >= vListDownServer.Items.Count Then
            timDownGap.Enabled = False

            FormEnd()
        Else
            timDownGap.Enabled = True
        End If
    End Sub

    Private Sub FileDownloadProgress(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs)
        pbarEx2.Value = e.ProgressPercentage

        Dim intFsizeAll As Long = e.TotalBytesToReceive
        Dim intFsize As Long = e.BytesReceived

        Dim strFsizeAll As String
        Dim strFsize As String

        ' Shows whole kilobytes once a value reaches 1024 bytes, e.g. 5000 becomes Fix(4.88) = 4
        ' and reads "4KByte", while 500 stays "500Byte".
        If intFsize > 0 Then
            If Fix(intFsize / 1024) > 0 Then
                intFsize = Fix(intFsize / 1024)
                strFsize = intFsize & "KByte"
            Else
                strFsize = intFsize & "Byte"
            End If
        Else
            strFsize = "0Byte"
        End If

        ' TotalBytesToReceive is -1 when the server sends no length, so an unknown size reads
        ' "0Byte".
        If intFsizeAll > 0 Then
            If Fix(intFsizeAll / 1024) > 0 Then
                intFsizeAll = Fix(intFsizeAll / 1024)
                strFsizeAll = intFsizeAll & "KByte"
            Else
                strFsizeAll = intFsizeAll & "Byte"
            End If
        Else
            strFsizeAll = "0Byte"
        End If

        lblDownCount.Text = strFsize & "/" & strFsizeAll

    End Sub


    Private Sub timDownGap_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timDownGap.Tick
        ' Disabled first so the tick fires once per completed download, not every second.
        timDownGap.Enabled = False

        barCount = barCount + 1
        pbarEx.Value = barCount

        ' vPackDownN was just incremented in FileDownloadComplete, so it points to the first entry
        ' not yet fetched.
        Dim tUri As New Uri((phttpAdd) & vListDownServer.Items.Item(vPackDownN).ToString)
        web.DownloadFileAsync(tUri, vListDownLocal.Items.Item(vPackDownN).ToString)
    End Sub


End Class
