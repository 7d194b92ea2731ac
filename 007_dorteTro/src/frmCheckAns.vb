' Shows a maximized, centered screen with a send button and a cancel button. Sending deletes the
' folders at pExSaveExam and pExSaveUser with all their contents, then FormEnd fills the progress
' bar, shows a completion message, opens frmCheckEnd and closes this form. Cancel asks for a
' Yes/No confirmation and stops the whole program with End. Alt+F4 pressed on the form or on the
' panel goes to subProgramEnd. Hover images on both buttons are swapped on mouse enter and leave.
Imports System.IO

Public Class frmCheckAns

    Private dgViewQu As New DataView
    Private vSendFilename As String

    Private Sub frmCheckAns_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Alt = True AndAlso e.KeyCode = Keys.F4 Then
            subProgramEnd()
        End If
    End Sub

    Private Sub panKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.Alt = True AndAlso e.KeyCode = Keys.F4 Then
            subProgramEnd()
        End If
    End Sub

    Private Sub frmCheckAns_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' panBack gets focus at load, so its KeyDown handler is attached here to catch Alt+F4 as
        ' well.
        Me.ActiveControl = panBack
        AddHandler panBack.KeyDown, AddressOf Me.panKeyDown
        Me.WindowState = FormWindowState.Maximized
        ' Centers the panel in the maximized form, for example a form width of 1280 and panel
        ' width of 800 gives Left = 240.
        panBack.Left = Math.Round((Me.Width - panBack.Width) / 2, 0)
        panBack.Top = Math.Round((Me.Height - panBack.Height) / 2, 0)

    End Sub


    Private Sub picSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSend.Click
        ' With errors resumed, a failed folder deletion is skipped and FormEnd still runs.
        On Error Resume Next
        lblSendMsg.Text = "결과를 전송 합니다."


        '폴더 제거
        If Directory.Exists(pExSaveExam) = True Then
            Directory.Delete(pExSaveExam, True)
        End If

        If Directory.Exists(pExSaveUser) = True Then
            Directory.Delete(pExSaveUser, True)
        End If

        '종료 프로세스
        FormEnd()

        Exit Sub
        MsgBox("알 수 없는 에러가 발생했습니다. Alt-F4를 눌러 강제 종료 하세요.", MsgBoxStyle.Critical, "에러")

    End Sub

    Private Sub picCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCancel.Click
        Dim rtnChoice As Integer
        ' The style flags are added together, so the box shows Yes and No buttons with an icon.
        rtnChoice = MsgBox("프로그램을 종료 합니다. 정말 종료 하시겠습니까?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question, "종료")

        ' End stops the process at once, without closing forms through their normal events.
        If rtnChoice = vbYes Then
            End
        End If

    End Sub
    Private Sub picCancel_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCancel.MouseEnter
        picCancel.Image = My.Resources.resControl.cancel_on
    End Sub

    Private Sub picCancel_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCancel.MouseLeave
        picCancel.Image = My.Resources.resControl.cancel_off
    End Sub

    Private Sub picSend_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSend.MouseEnter
        picSend.Image = My.Resources.resControl.send_on
    End Sub

    Private Sub picSend_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSend.MouseLeave
        picSend.Image = My.Resources.resControl.send_off
    End Sub

    Private Sub FormEnd()
        lblSendMsg.Text = "결과를 전송 완료 하였습니다."

        ' The bar is set to its maximum so it shows as full once the send step finishes.
        pbarEx.Value = pbarEx.Maximum
        MsgBox("파일 전송을 완료했습니다." & vbCrLf & _
               "* 컴퓨터 전원을 절대 끄지 마세요.", MsgBoxStyle.Information, "완료")
        ' frmCheckEnd is opened before this form closes, so the user moves straight to the final
        ' screen.
        frmCheckEnd.Show()

        Me.Close()
    End Sub
 
End Class
