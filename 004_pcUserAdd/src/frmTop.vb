''' <summary>
''' The strip at the top of the screen over every tool: the candidate, the exam, the question number,
''' and the button that shows or closes the question viewer.
''' </summary>
Public Class frmTop

    Private Sub frmTop_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Owned by the tool's window, so it stays above it.
        Me.Owner = mdiMain
        Me.Location = New Point(CInt(Math.Round((Screen.PrimaryScreen.Bounds.Width - Me.Width) / 2, 0)), 0)

        lblInfo.Text = pUserInfo(0) & "  " & pUserInfo(1)
        lblTitle.Text = pUserInfo(2)
        lblExNo.Text = "[문제" & Val(pUserInfo(3)) & "]"
    End Sub

    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        If frmExamView.Visible = True Then
            frmExamView.Close()
        Else
            frmExamView.MdiParent = mdiMain
            frmExamView.Show()
        End If
    End Sub

End Class
