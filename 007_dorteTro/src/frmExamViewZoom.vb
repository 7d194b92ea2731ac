' Clicking anywhere on the shown picture closes the zoom window.
Imports System.Windows.Forms

Public Class frmExamViewZoom

    Private Sub picShow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picShow.Click
        Me.Close()
    End Sub
End Class
