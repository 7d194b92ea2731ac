''' <summary>
''' Takes the location, size and unit for a new virtual disk. OK stores them in pDir, pDiskSize and
''' pDiskUnit, and closing disposes the form.
''' </summary>
Public Class frmDiskmgrVHDmake

    Private Sub frmDiskmgrVHDmake_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub frmDiskmgrVHDmake_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        comUnit.SelectedIndex = 0
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Trim(txtDir.Text) = "" Then
            MsgBox("가상 하드 디스크 파일의 위치를 입력하십시오.", MsgBoxStyle.Exclamation, "가상 디스크 관리자")
            Return
        End If
        ' Val reads only a leading number, so "12abc" passes as 12, while empty or non-numeric
        ' text gives 0 and is refused.
        If Val(txtSize.Text) <= 0 Then
            MsgBox("가상 하드 디스크의 크기를 입력하십시오.", MsgBoxStyle.Exclamation, "가상 디스크 관리자")
            Return
        End If
        pDir = Trim(txtDir.Text)
        pDiskSize = Val(txtSize.Text)
        pDiskUnit = comUnit.SelectedItem
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
