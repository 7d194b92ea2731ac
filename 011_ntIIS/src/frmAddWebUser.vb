''' <summary>
''' A dialog that disables user entry while rdoB is checked; OK writes a fixed caption to
''' frmAddWeb's user label and closes, Cancel just closes.
''' </summary>
Public Class frmAddWebUser

    Private Sub rdoB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoB.CheckedChanged
        ' Clearing rdoB re-enables both user controls.
        If rdoB.Checked = True Then
            txtUser.Enabled = False
            btnUser.Enabled = False
        Else
            txtUser.Enabled = True
            btnUser.Enabled = True
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Goes through frmAddWeb's default instance and ignores txtUser's text.
        frmAddWeb.lblUser.Text = "통과 인증"
        Me.Close()
    End Sub
End Class
