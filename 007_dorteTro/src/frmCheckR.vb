' A maximized screen with a centered panel offers two image buttons. OK opens the frmMainSA form
' and closes this one, while Cancel asks for confirmation and ends the program. Each button swaps
' between its _on and _off images as the pointer enters and leaves it.
Imports System.Windows.Forms

Public Class frmCheckR

    Private Sub frmCheckR_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized

        ' This runs after maximizing, so the panel is centered within the maximized size; for
        ' example, width 1280 and panel 800 give Left 240.
        panBack.Left = Math.Round((Me.Width - panBack.Width) / 2, 0)
        panBack.Top = Math.Round((Me.Height - panBack.Height) / 2, 0)

    End Sub

    Private Sub picOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picOk.MouseEnter
        picOk.Image = My.Resources.resControl.ok_on
    End Sub

    Private Sub picOK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picOk.MouseLeave
        picOk.Image = My.Resources.resControl.ok_off
    End Sub

    Private Sub picOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picOk.Click
        frmMainSA.Show()
        Me.Close()
    End Sub

    Private Sub picCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCancel.Click
        Dim resDia As Integer
        resDia = MsgBox("프로그램을 종료 합니다. 정말 종료 하시겠습니까?", vbYesNo + vbQuestion + vbCritical, "종료")
        ' End stops the program at once; answering No leaves this screen open.
        If resDia = vbYes Then
            End
        End If
    End Sub

    Private Sub picCancel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCancel.MouseEnter
        picCancel.Image = My.Resources.resControl.cancel_on
    End Sub

    Private Sub picCancel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCancel.MouseLeave
        picCancel.Image = My.Resources.resControl.cancel_off
    End Sub

End Class
