''' <summary>
''' Closes the zoom window when its picture is clicked.
''' </summary>
Public Class frmExamViewZoom

    Private Sub picShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picShow.Click
        Me.Close()
    End Sub

End Class
