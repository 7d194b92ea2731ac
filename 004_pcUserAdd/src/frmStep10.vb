''' <summary>
''' Confirms a step: marks the user whose idx is shown on frmStep7 as edited (Edit = -1), picks the
''' first shown, unedited row of pdgUser as the next user, passes it to frmMain.subUserSet and
''' returns to frmMain. On closing, pStepB decides whether frmMain or frmStep7 reappears.
''' </summary>
Public Class frmStep10

    Private Sub frmStep10_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If pStepB = False Then
            frmMain.Show()
        Else
            frmStep7.Show()
        End If
    End Sub

    Private Sub frmStep10_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(Math.Round((mdiMain.Width - Me.Width) / 2, 0), Math.Round((mdiMain.Height - Me.Height) / 2, 0))
    End Sub

    Private Sub picStep9Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picStep9Next.Click
        Dim subVal As Integer
        subVal = Val(frmStep7.lblMainidx.Text)
        pdgUser.RowFilter = "idx=" & subVal
        If pdgUser.Count > 0 Then pdgUser(0).Item("Edit") = -1
        pdgUser.RowFilter = ""
        pdgUser.RowFilter = "show=1 AND Edit<>-1"
        If pdgUser.Count < 1 Then
            ' When every shown row is already edited, this falls back to the table's first row,
            ' regardless of the filter.
            subVal = Val(pdgUser.Table.Rows(0).Item("idx").ToString)
        Else
            subVal = Val(pdgUser(0).Item("idx").ToString)
        End If
        pdgUser.RowFilter = ""
        frmMain.subUserSet(subVal)
        ' This is cleared before Close so that FormClosing reopens frmMain rather than frmStep7.
        pStepB = False
        frmMain.Show()
        Me.Close()
    End Sub

    Private Sub picStep9Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picStep9Cancel.Click
        Me.Close()
    End Sub
End Class
