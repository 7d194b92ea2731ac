' Shows one analysis question, as a picture or as text, and lets the user type and save an answer.
' Load reads shared state: the user, exam, title, question number, saved answer text and kind. It
' takes the question picture and the running clock from the exam form that opened it. The clock is
' then copied each second. Closing first tries to save to a per-question .ans file. The vSaveOk
' flag then decides whether to close at once or ask for confirmation.
Imports System.IO

Public Class frmMainQAnaly
    Dim vSaveOk As Boolean
    Dim vHostTime As Label

    Private Sub frmMainQAnaly_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Stops the clock copy before the form goes away, so no tick reads the host label after
        ' disposal.
        Timer1.Enabled = False
        Me.Dispose()
    End Sub

    Private Sub frmMainQAnaly_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.WindowState = FormWindowState.Maximized
        tpanelMain.Dock = DockStyle.Fill

        Dim vEx As String
        ' Str puts a leading space before positive numbers, and Trim removes it; question 7
        ' becomes "07", while 12 stays "12".
        vEx = Trim(Str(pExNo))
        If Len(vEx) = 1 Then vEx = "0" & vEx

        lblInfo.Text = pUserName & " " & pExamID

        Dim vPos As Integer
        ' The title breaks onto two lines just after the first marker character. If it is absent,
        ' InStr gives 0, so the first line is empty and the whole title goes on the second.
        vPos = InStr(pTitle, "회")
        lblTitle.Text = Strings.Left(pTitle, vPos) & vbCrLf & Mid(pTitle, vPos + 1)

        lblExNo.Text = vEx
        lblTime.Text = ""


        If pDrag <> "" Then
            txtAns.Text = DeTagCheck(pDrag)
        Else
            txtAns.Text = ""
        End If

        ' The picture and the clock come from the exam form that opened this one, chosen as frmMainQCam does.
        If pKind = "VI" And pExNo <= 3 Then
            picExamSub.Image = frmMainVI.funAnalyGetImage
            vHostTime = frmMainVI.lblTimerA
        Else
            picExamSub.Image = frmMain.funAnalyGetImage
            vHostTime = frmMain.lblTimerA
        End If
        txtExamSub.Text = DeTagCheck(pTemp)

        ' Cleared here and set only by a completed save, so closing asks for confirmation until a
        ' save succeeds.
        vSaveOk = False
        subFormResize()
        ' Enabled last, because the tick reads vHostTime, which is only assigned above.
        Timer1.Enabled = True

    End Sub
    Private Sub subFormResize()

        ' Centers the top and bottom panels inside their backing panels.
        panTop.Left = (panTopBack.Width - panTop.Width) / 2
        panTop.Top = (panTopBack.Height - panTop.Height) / 2

        panBottom.Left = (panBottomBack.Width - panBottom.Width) / 2
        panBottom.Top = (panBottomBack.Height - panBottom.Height) / 2

        subPicNullCheck()
    End Sub
    Private Sub subPicNullCheck()

        ' Undocks the picture so its Left and Top can be set by hand.
        picExamSub.Dock = DockStyle.None

        If IsNothing(picExamSub.Image) Then
            picExamSub.Visible = False

            txtExamSub.Dock = DockStyle.Fill
            txtExamSub.Visible = True

        Else
            txtExamSub.Dock = DockStyle.None
            txtExamSub.Visible = False

            picExamSub.Visible = True
            Dim vSizeW, vSizeH, vSabW, vSabH As Integer
            vSizeW = picExamSub.Width
            vSabW = panMiddleBack.Width
            vSizeH = picExamSub.Height
            vSabH = panMiddleBack.Height

            ' Centers only along an axis where the picture is smaller than the middle panel; a
            ' larger dimension keeps its current position.
            If vSizeW < vSabW Then
                picExamSub.Left = (panMiddleBack.Width - picExamSub.Width) / 2
            End If

            If vSizeH < vSabH Then
                picExamSub.Top = (panMiddleBack.Height - picExamSub.Height) / 2
            End If

        End If

    End Sub

    ''' <summary>
    ''' Timer1 ticks every 1000 ms and copies the clock text of the exam form that opened this one.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        lblTime.Text = vHostTime.Text
    End Sub
    Private Sub subWinClose()
        ' Restores the main exam window before this form closes.
        frmMain.WindowState = FormWindowState.Maximized
        Me.Close()
    End Sub

    Private Sub picSave_Click()

        subExamViewFormClose()

        Dim vTemp As String
        Dim vFileName As String

        vTemp = TagCheck(Trim(txtAns.Text))

        ' An empty answer exits without setting vSaveOk, so the close button then asks before
        ' discarding.
        If vTemp = "" Then Exit Sub

        pUseTime = frmMain.funMainTick


        Dim TextStr As TextWriter
        Dim vEx As String
        Dim vCheck As String

        vEx = lblExNo.Text
        If Len(vEx) = 1 Then vEx = "0" & vEx
        ' Gives names such as ID_07.ans. pExSaveUser is joined directly, so it must already end
        ' with a path separator.
        vFileName = pExamID & "_" & vEx & ".ans"

        If (File.Exists(pExSaveUser & vFileName)) Then

            Dim vCc As Integer
            vCc = MsgBox("이전에 작성한 답안이 존재 합니다. 덮어쓰기를 하시겠습니까?" & Chr(13) & Chr(10) &
                         "예(새로운 파일로 덮어쓰기), 아니오(기존 답안 파일 유지)", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question, "저장")

            ' Answering No keeps the old file, and vSaveOk stays False.
            If vCc = vbNo Then
                Exit Sub
            End If
        End If

        ' The header fields are separated by Chr(16), with a trailing separator and a line break.
        ' The answer starts on the next line.
        vCheck = pUserName & Chr(16) & pExamID & Chr(16) & pTitle & Chr(16) & vEx & Chr(16) & pUseTime & Chr(16) & "분석" & Chr(16) & vbCrLf


        ' False means overwrite rather than append.
        TextStr = New StreamWriter(pExSaveUser & vFileName, False, System.Text.Encoding.UTF8)
        TextStr.WriteLine(vCheck & vTemp)
        TextStr.Flush()
        TextStr.Close()
        TextStr = Nothing

        MsgBox("사용자의 답안이 저장 되었습니다.", MsgBoxStyle.Information, "VALRIFEN7")
        vSaveOk = True
    End Sub

    Private Sub btnView_Click(sender As Object, e As EventArgs) Handles btnView.Click

        Try
            ' pEView records whether the viewer is open, so each click toggles it.
            If pEView = True Then
                frmExamView.Close()
                pEView = False
            Else
                pEView = True
                frmExamView.Show()
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click

        ' Closing always attempts a save first. The branch below depends on whether that save
        ' completed.
        picSave_Click()

        Dim strTickStr As String

        If vSaveOk = True Then
            strTickStr = "현재 문제를 닫습니다."
            MsgBox(strTickStr, MsgBoxStyle.Exclamation, "문제 닫기")
            subWinClose()

        Else
            strTickStr = "답안을 저장하지 않았습니다. 정말로 닫으시겠습니까?"

            Dim vMsg As Integer
            vMsg = MsgBox(strTickStr, MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question, "문제 닫기")
            If vMsg = vbYes Then
                subWinClose()
            End If
        End If

    End Sub
End Class
