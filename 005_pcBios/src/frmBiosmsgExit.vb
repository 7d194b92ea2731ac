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

    '-------------------------------------------------------
    '-- 닫힐 때 : Mono 는 이 창을 띄운 창(Owner, mdiMain)을 다시 활성화하지 않아
    '-- 메인 메뉴가 키를 받지 못한다. 창이 닫힌 뒤 Owner 를 활성화하고 그 화면에 포커스를 준다
    '-- (frmBiosmsgPass, frmBiosmsgSaveing 도 닫힐 때 부른다)
    '-------------------------------------------------------
    Private Sub frmBiosmsgExit_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Call subOwnerFocus(Owner)
    End Sub

    Friend Shared Sub subOwnerFocus(ByVal vOwner As Form)
        vOwner.BeginInvoke(New MethodInvoker(Sub()
                                                 vOwner.Activate()
                                                 vOwner.ActiveMdiChild?.Focus()
                                             End Sub))
    End Sub
End Class
