Public Class frmBiosmsgSaveing
    '-------------------------------------------------------
    '-- 진행 창 : pmsgSave 를 보이고 1초 뒤에 닫힌다
    '-------------------------------------------------------
    Private Sub frmBiosmsgSaveing_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lblMsg.Text = pmsgSave
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Me.Close()
    End Sub

    '-- 닫힐 때 : 메인 메뉴가 다시 키를 받도록 (frmBiosmsgExit.subOwnerFocus)
    Private Sub frmBiosmsgSaveing_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Call frmBiosmsgExit.subOwnerFocus(Owner)
    End Sub
End Class
