Public Class frmAddWeb

    ''' <summary>
    ''' frmAddWebUser's 확인 writes its account into lblUser of this default instance.
    ''' </summary>
    Private Sub btnUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUser.Click
        frmAddWebUser.ShowDialog(Me)
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click, btnCancel.Click
        Me.Close()
    End Sub
End Class
