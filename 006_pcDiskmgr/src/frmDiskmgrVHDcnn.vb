''' <summary>
''' Attaches an existing virtual disk file. OK checks that the path names a file, converts the
''' file's length into a size and unit, and stores the path, size and unit in pDir, pDiskSize and
''' pDiskUnit. Each rejection shows a message and leaves the dialog open.
''' </summary>
Public Class frmDiskmgrVHDcnn

    Private Sub frmDiskmgrVHDcnn_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim vFile As String = Trim(txtDir.Text)
        Dim vSize As Double
        Dim vUnit As String = "MB"

        If vFile = "" OrElse System.IO.File.Exists(vFile) = False Then
            MsgBox("가상 하드 디스크 파일을 찾을 수 없습니다.", MsgBoxStyle.Exclamation, "가상 디스크 관리자")
            Return
        End If
        ' The disk size is the file's length in MB, above 1024 in GB and then TB, to 2 places.
        vSize = FileLen(vFile) / 1024 / 1024
        If vSize > 1024 Then vSize = vSize / 1024 : vUnit = "GB"
        If vSize > 1024 Then vSize = vSize / 1024 : vUnit = "TB"
        vSize = Math.Round(vSize, 2)
        ' A file so small that its MB size rounds to 0 at 2 places, such as 1000 bytes, is
        ' rejected here.
        If vSize <= 0 Then
            MsgBox("가상 하드 디스크 파일의 크기가 0입니다.", MsgBoxStyle.Exclamation, "가상 디스크 관리자")
            Return
        End If
        pDir = vFile
        pDiskSize = vSize
        pDiskUnit = vUnit
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
