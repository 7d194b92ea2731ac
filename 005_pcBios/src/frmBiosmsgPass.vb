Public Class frmBiosmsgPass
    '-------------------------------------------------------
    '-- 비밀번호 창 : pMsg 를 묻고 비밀번호와 확인이 같으면
    '-- 메뉴(kindsort = pMsgID) 행의 ValueChange 에 넣는다. Esc 는 취소
    '-------------------------------------------------------
    Private Sub frmBiosmsgPass_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lblMsg.Text = pMsg
        txtPass.Text = ""
        txtPass2.Text = ""
        Me.ActiveControl = txtPass
    End Sub

    Private Sub frmBiosmsgPass_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        ElseIf e.KeyCode = Keys.Enter And Me.ActiveControl Is txtPass Then
            txtPass2.Focus()
        ElseIf e.KeyCode = Keys.Enter And txtPass.Text = txtPass2.Text Then
            pdgView.RowFilter = "kindsort=" & pMsgID
            pdgView(0)("ValueChange") = txtPass.Text
            pdgView.RowFilter = ""
            Me.DialogResult = Windows.Forms.DialogResult.OK
        ElseIf e.KeyCode = Keys.Enter Then '-- 확인이 다르면 다시 입력
            lblMsg.Text = "비밀번호가 다릅니다."
            txtPass.Text = ""
            txtPass2.Text = ""
            txtPass.Focus()
        End If
    End Sub

    '-- 닫힐 때 : 메인 메뉴가 다시 키를 받도록 (frmBiosmsgExit.subOwnerFocus)
    Private Sub frmBiosmsgPass_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Call frmBiosmsgExit.subOwnerFocus(Owner)
    End Sub
End Class
