Public Class frmBiosmsgExit
    '-------------------------------------------------------
    '-- 확인 창 : pMsg 를 묻고 Y/Enter 는 예, N/Esc 는 아니오
    '-------------------------------------------------------
    Private Sub frmBiosmsgExit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lblMsg.Text = pMsg
    End Sub

    Private Sub frmBiosmsgExit_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Y Or e.KeyCode = Keys.Enter Then
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        ElseIf e.KeyCode = Keys.N Or e.KeyCode = Keys.Escape Then
            Me.DialogResult = Windows.Forms.DialogResult.No
        End If
    End Sub
End Class
