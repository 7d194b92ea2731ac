Public Class frmUserSet

    ''' <summary>
    ''' Shows the stored setting (Setup) of the main account each time the dialog opens; an empty
    ''' Setup is the default, rdoUserSet1.
    ''' </summary>
    Private Sub frmUserSet_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        Dim vSetup As String = ""
        If Me.Visible = False Then Exit Sub

        pdgUser.RowFilter = "idx=" & Val(frmMain.lblMainidx.Text)
        If pdgUser.Count > 0 Then vSetup = pdgUser(0)("Setup").ToString
        pdgUser.RowFilter = ""
        If vSetup = "" Then vSetup = "1"
        CType(Me.Controls("rdoUserSet" & vSetup), RadioButton).Checked = True
    End Sub

    Private Sub picUserSetCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picUserSetCancel.Click
        Me.Close()
    End Sub

    Private Sub picUserSetNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picUserSetNext.Click
        Dim vSetup As Integer

        For i As Integer = 0 To 3
            If CType(Me.Controls("rdoUserSet" & i), RadioButton).Checked = True Then vSetup = i
        Next

        ' This dialog opens from frmMain and changes its account.
        pStepB = False
        subUserChange("Setup", vSetup)
        Me.Close()
    End Sub
End Class
