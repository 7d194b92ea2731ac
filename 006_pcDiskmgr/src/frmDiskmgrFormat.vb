''' <summary>
''' Collects format options for the volume named by pDrive, which is shown in the title. OK stores
''' the trimmed volume label in pVolum and the chosen file system in pFat, and closing disposes the
''' form.
''' </summary>
Public Class frmDiskmgrFormat

    Private Sub frmDiskmgrFormat_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub frmDiskmgrFormat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = "포맷 " & pDrive
        comFAT.SelectedIndex = 0
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        pVolum = Trim(txtVolume.Text)
        pFat = comFAT.SelectedItem
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
