''' <summary>
''' Lists only the disk at row pDiskSel of frmMain.dgDisk, already selected. Closing disposes the
''' form, so each opening builds a fresh instance.
''' </summary>
Public Class frmDiskmgrDiskFirstSet

    Private Sub frmDiskmgrDiskFirstSet_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub frmDiskmgrDiskFirstSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lstDisk.Items.Clear()
        lstDisk.Items.Add(frmMain.dgDisk.Rows(pDiskSel).Cells("colDDisk").Value)
        lstDisk.SelectedIndex = 0
    End Sub

End Class
