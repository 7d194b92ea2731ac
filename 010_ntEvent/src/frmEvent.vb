''' <summary>
''' Shows the event selected in frmMain.lvlevel2, whose Tag is the row idx (also its position in
''' the table). 복사 marks the event, and funSaveExam writes marked events to the .log file.
''' </summary>
Public Class frmEvent
    Dim vRow As DataRow

    Private Sub frmEvent_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub frmEvent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        vRow = vdgView.Table.Rows(CInt(frmMain.lvlevel2.SelectedItems(0).Tag))
        Me.Text = "이벤트 속성 - 이벤트 " & vRow("EventID").ToString & ", " & vRow("Org").ToString
        txtValue.Text = vRow("Value").ToString
        lblKind.Text = vRow("Kind").ToString
        lblOrg.Text = vRow("Org").ToString
        lblDate.Text = vRow("Date").ToString
        lblEventID.Text = vRow("EventID").ToString
        lblArea.Text = vRow("Area").ToString
        lblName.Text = vRow("Name").ToString
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        vRow("Copy") = 1
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
