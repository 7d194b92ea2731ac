' Runs the login screen of an exam client. On load it prepares local folders: zip files in the
' save location move to the backup folder, the exam folder is emptied, and the panel is centred.
' Enter on the form or panel and a click on the OK picture all lead to picOK_Click, which asks the
' exam server for the test list of the chosen level and kind. A reply split by Chr(16) fills
' shared globals for the session and opens frmCheckHelp. Alt+F4 calls subProgramEnd, and Cancel
' closes the form once the user confirms.
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.IO

Public Class frmLogin

    Dim vEnc As String

    ''' <summary>
    ''' Enter goes to the same handler as clicking OK, passing Nothing for sender and args, which
    ''' picOK_Click never reads.
    ''' </summary>
    Private Sub frmLogin_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            picOK_Click(Nothing, Nothing)
        ElseIf e.Alt = True And e.KeyCode = Keys.F4 Then
            subProgramEnd()
        End If
    End Sub

    ''' <summary>
    ''' Same key handling as the form handler, attached to panBack in frmLogin_Load because the
    ''' panel is made the active control.
    ''' </summary>
    Private Sub panKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            picOK_Click(Nothing, Nothing)
        ElseIf e.Alt = True And e.KeyCode = Keys.F4 Then
            subProgramEnd()
        End If
    End Sub

    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.WindowState = FormWindowState.Maximized

        If Directory.Exists(pExbackup) = False Then
            Directory.CreateDirectory(pExbackup)
        End If

        ' Paths are joined by plain concatenation, so each of these folder paths must end with a
        ' separator.
        If Directory.Exists(pExSaveLocation) Then
            Dim di As New IO.DirectoryInfo(pExSaveLocation)
            Dim diar1 As IO.FileInfo() = di.GetFiles("*.zip")
            Dim dra As IO.FileInfo

            Dim fcount As Integer
            fcount = diar1.Length
            If fcount > 0 Then
                For Each dra In diar1
                    ' Copy overwrites any backup of the same name before the original is deleted,
                    ' so the latest zip wins.
                    File.Copy(pExSaveLocation & dra.Name, pExbackup & dra.Name, True)
                    File.Delete(pExSaveLocation & dra.Name)
                Next
            End If
        End If

        ' The exam folder is removed with its contents and recreated, so each start begins with it
        ' empty.
        If Directory.Exists(pExSaveExam) = True Then
            Directory.Delete(pExSaveExam, True)
        End If
        Directory.CreateDirectory(pExSaveExam)

        If Directory.Exists(pExSaveUser) = False Then
            Directory.CreateDirectory(pExSaveUser)
        End If

        If Directory.Exists(pExSaveinfo) = False Then
            Directory.CreateDirectory(pExSaveinfo)
        End If

        ' Centres the panel on the maximized form, so a form width of 1024 and a panel width of
        ' 400 give a Left of 312.
        panBack.Left = CType(Math.Round((Me.Width - panBack.Width) / 2, 0), Integer)
        panBack.Top = CType(Math.Round((Me.Height - panBack.Height) / 2, 0), Integer)
        Me.ActiveControl = panBack
        AddHandler panBack.KeyDown, AddressOf panKeyDown

        pExNo = 0
        pExTime = 0


        comKind.SelectedIndex = 0
        comLevels.SelectedIndex = 1
        txtExamID.Focus()
    End Sub

    Private Sub picOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picOK.Click

        ' Any runtime error jumps to LAbend, including a failed download or a Chr(16) reply with
        ' fewer than six fields.
        On Error GoTo LAbend

        Dim sUserName As String
        Dim sExamID As String
        Dim sStr As String
        Dim sRet As String
        Dim sGame As String
        Dim sST() As String


        sUserName = Trim(txtUser.Text.ToString)
        sExamID = Trim(txtExamID.Text.ToString)

        If sUserName = "" Or sExamID = "" Then
            MsgBox("입력란이 비었습니다.", MsgBoxStyle.Exclamation, "오류")
            Exit Sub
        End If

        sGame = "stexample"

        ' Level and kind come from the combo items, and kind is URL-encoded as euc-kr so its text
        ' reaches the server in that encoding.
        sStr = "stexample/login.aspx?level=" & LEVELSDecode(comLevels.SelectedItem) & "&kind=" & HttpUtility.UrlEncode(KindDecode(comKind.SelectedItem), System.Text.Encoding.GetEncoding("euc-kr")) & "&game=" & sGame

        Dim mClient As New System.Net.WebClient
        sRet = mClient.DownloadString(phttpAdd & sStr)
        mClient.Dispose()

        If sRet <> "" Then

            ' The error text lies between the first two Chr(15) marks, so "x", Chr(15), "Closed",
            ' Chr(15) yields "Closed".
            If InStr(sRet, Chr(15)) > 0 Then
                sRet = Mid(sRet, InStr(sRet, Chr(15)) + 1)
                sRet = Mid(sRet, 1, InStr(sRet, Chr(15)) - 1)
                MsgBox(sRet, MsgBoxStyle.Exclamation, "오류")
                Exit Sub
            ElseIf InStr(sRet, Chr(16)) > 0 Then
                ' Keeps the text between the first and last Chr(16) and splits it. With | as
                ' Chr(16), "h|a|b|c|d|e|f|t" gives a through f, which go in order to pidxList
                ' through pFileList.
                sRet = Mid(sRet, InStr(sRet, Chr(16)) + 1)
                sRet = Microsoft.VisualBasic.Left(sRet, InStrRev(sRet, Chr(16)) - 1)
                sST = Split(sRet, Chr(16))
                pPart = "ZZ"
                pKind = KindDecode(comKind.SelectedItem)
                pLevels = LEVELSDecode(comLevels.SelectedItem)
                pPS = "S"

                pidxList = sST(0)
                pNumList = sST(1)
                pCountList = sST(2)
                pTimeList = sST(3)
                pTitleList = sST(4)
                pFileList = sST(5)

                pExamID = sExamID
                pUserName = sUserName

                pExLocal = "web"

                ' The user folder is emptied only when it exists, which frmLogin_Load has already
                ' ensured.
                If Directory.Exists(pExSaveUser) Then
                    Directory.Delete(pExSaveUser, True)
                    Directory.CreateDirectory(pExSaveUser)
                End If

                MsgBox(pUserName & "님 로그인 하였습니다.", MsgBoxStyle.Information, "로그인")

            Else
                MsgBox("로그인 하지 못하였습니다. 정보가 없습니다.", MsgBoxStyle.Exclamation, "접속 불가")
                Exit Sub
            End If

        Else
            MsgBox("로그인 하지 못하였습니다. 인터넷이 연결 또는 시험 서버에 접속이 되는지 확인 하십시오. ", MsgBoxStyle.Exclamation, "접속 불가")
            Exit Sub
        End If

        mClient = Nothing

        ' The next screen is shown before this form closes.
        frmCheckHelp.Show()
        Me.Close()
        Exit Sub

LAbend:
        ' Disposes the client if the error came after it was created, then reports failure.
        If mClient IsNot Nothing Then mClient.Dispose()
        MsgBox("에러가 발생하여 로그인 하지 못하였습니다. ", MsgBoxStyle.Exclamation, "접속 불가")
    End Sub

    Private Sub picOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picOK.MouseEnter
        picOK.Image = My.Resources.resControl.ok_on
    End Sub

    Private Sub picOK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picOK.MouseLeave
        picOK.Image = My.Resources.resControl.ok_off
    End Sub

    Private Sub picCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCancel.Click
        Dim nAnswer As Integer
        ' Only a Yes answer closes the form, and any other answer leaves the login screen open.
        nAnswer = MsgBox("프로그램을 종료 합니다. 정말 종료 하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "종료")

        If nAnswer = MsgBoxResult.Yes Then Me.Close()
    End Sub

    Private Sub picCancel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCancel.MouseEnter
        picCancel.Image = My.Resources.resControl.cancel_on
    End Sub

    Private Sub picCancel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCancel.MouseLeave
        picCancel.Image = My.Resources.resControl.cancel_off
    End Sub

End Class
