' Reads the examinee's file from the shared paths into module fields, then opens the exam screens.
' Load stops and closes the window with a message if the directory or file is missing. Otherwise
' funOpenUserInfo reads the file with the EUC-KR encoding. Its first line fills the examinee
' fields, and the later lines fill the pQKey and pQValue arrays. Load then shows frmTop and makes
' frmMain a child of this window. Timer1 closes the window on its first tick.
Imports System.IO
Public Class mdiMain
    Private Sub mdiMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '수험자 정보 디렉토리가 존재하는지 체크한다.
        If System.IO.Directory.Exists(modName.pDirUserInfo) = False Then
            MsgBox("수험자 정보가 없습니다. 더이상 진행할 수 없습니다.", MsgBoxStyle.Exclamation, "오류")
            Me.Close()
            Exit Sub
        End If

        '수험자 파일 존재하는지 체크한다.
        If System.IO.File.Exists(modName.pDirUserInfo & modName.pFileUserInfo) = False Then
            MsgBox("수험자 정보가 없습니다. 더이상 진행할 수 없습니다.", MsgBoxStyle.Exclamation, "오류")
            Me.Close()
            Exit Sub
        End If

       
        '수험자 정보이동
        Dim boolOpen As Boolean = funOpenUserInfo()
        If boolOpen = False Then
            MsgBox("수험자 정보가 잘못되었습니다. 더이상 진행할 수 없습니다.", MsgBoxStyle.Exclamation, "오류")
            Me.Close()
            Exit Sub
        End If


        ' The tools centre frmMain on this window's size in their Load; Mono maximizes the window
        ' only after this Load, so it takes the maximized size here.
        Me.Size = Screen.PrimaryScreen.WorkingArea.Size

        frmTop.Show()
        frmMain.MdiParent = Me
        frmMain.Show()

    End Sub
    Private Function funOpenUserInfo() As Boolean
        Dim LnCount As Integer = 0

        Dim Tr As System.IO.TextReader
        Dim FName As String = pDirUserInfo & pFileUserInfo
        Dim lstrText As String = ""
        '파일 읽기
        Tr = New StreamReader(FName, System.Text.Encoding.GetEncoding("euc-kr"))
        Dim strQKey As String = ""
        Dim strQValue As String = ""
        Do
            lstrText = Tr.ReadLine()
            If lstrText Is Nothing Then
                Exit Do
            End If
            LnCount = LnCount + 1
            Select Case LnCount
                Case 1
                    Dim WInfo() As String = Split(lstrText, Chr(16))
                    If WInfo.Length > 1 Then
                        pUserInfo = WInfo
                        pExamID = pUserInfo(1)
                        ' Val turns text that is not a number into 0.
                        pUseTime = Val(pUserInfo(4))
                        pExamType = pUserInfo(5)
                    End If

                Case Else
                    Dim WQ() As String = Split(lstrText, Chr(16))
                    If WQ.Length > 1 Then
                        ' Each pair is stored with a trailing Chr(16). For example, "Q1,A" and
                        ' "Q2,B" give "Q1,Q2," and "A,B,", with Chr(16) in place of each comma.
                        ' Lines with fewer than two fields are skipped.
                        strQKey = strQKey & WQ(0) & Chr(16)
                        strQValue = strQValue & WQ(1) & Chr(16)
                    End If


            End Select
        Loop
        Tr.Close()
        Tr = Nothing

        If strQKey <> "" Then
            ' The trailing separator is cut off before Split, so no empty last element appears.
            ' DeTagCheck does not change Chr(16), so the values still split into the same count as
            ' the keys.
            strQKey = Microsoft.VisualBasic.Left(strQKey, Len(strQKey) - 1)
            strQValue = DeTagCheck(Microsoft.VisualBasic.Left(strQValue, Len(strQValue) - 1))
            pQKey = Split(strQKey, Chr(16))
            pQValue = Split(strQValue, Chr(16))
        Else
            ' With no pairs, each array holds one empty element instead of staying Nothing.
            ReDim pQKey(0)
            ReDim pQValue(0)
        End If

        Return True
    End Function

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer first stops another tick from calling Close again.
        Timer1.Enabled = False
        Me.Close()
    End Sub
End Class
