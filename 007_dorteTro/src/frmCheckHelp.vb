''' <summary>
''' Help page shown after login: 확인 goes on to the exam download (frmCheck2), 취소 ends the program.
''' </summary>
Public Class frmCheckHelp

    ''' <summary>
    ''' Alt+F4 on the form goes to subProgramEnd, and panKeyDown does the same for panBack, which is
    ''' given focus at load.
    ''' </summary>
    Private Sub frmCheckHelp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Alt = True AndAlso e.KeyCode = Keys.F4 Then
            subProgramEnd()
        End If
    End Sub

    Private Sub panKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.Alt = True AndAlso e.KeyCode = Keys.F4 Then
            subProgramEnd()
        End If
    End Sub

    Private Sub frmCheckHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ActiveControl = panBack
        AddHandler panBack.KeyDown, AddressOf panKeyDown
        Me.WindowState = FormWindowState.Maximized
        ' After maximizing, panBack is centred in the form's size. For example, a form 1920 wide
        ' and a panel 800 wide gives Left 560.
        panBack.Left = Math.Round((Me.Width - panBack.Width) / 2, 0)
        panBack.Top = Math.Round((Me.Height - panBack.Height) / 2, 0)
    End Sub

    Private Sub picOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picOk.Click
        frmCheck2.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Hover shows the "on" image, and MouseLeave puts back the "off" image.
    ''' </summary>
    Private Sub picOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picOk.MouseEnter
        picOk.Image = My.Resources.resControl.ok_on
    End Sub

    Private Sub picOK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picOk.MouseLeave
        picOk.Image = My.Resources.resControl.ok_off
    End Sub

    Private Sub picCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCancel.Click
        ' Yes ends the process at once with End, without calling subProgramEnd. No leaves this
        ' page open.
        If MsgBox("프로그램을 종료 합니다. 정말 종료 하시겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question, "종료") = MsgBoxResult.Yes Then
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
