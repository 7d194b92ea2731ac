''' <summary>
''' Picks one user or group for frmProp1's 보안 tab. Load builds vUserView (UGroup is frmProp1's
''' image index: 0 user, 1 group); 확인 with a name selected sets pUser and returns OK.
''' </summary>
Public Class frmUserGet

    Private Sub frmUserGet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim vName() As String = {"Administrator", "Guest", "Administrators", "Guests", "Remote Desktop Users", "Users"}
        Dim vGroup() As Integer = {0, 0, 1, 1, 1, 1}
        Dim vKind() As String = {"사용자", "그룹"}
        Dim I As Integer

        vUserView = New DataView
        Dim vdt As New DataTable("User")
        vdt.Columns.Add("UName")
        vdt.Columns.Add("UGroup", Type.GetType("System.Int32"))
        vUserView.Table = vdt

        lvUser.Items.Clear()
        For I = 0 To vName.Length - 1
            vdt.Rows.Add(vName(I), vGroup(I))
            lvUser.Items.Add(New ListViewItem(New String() {vName(I), vKind(vGroup(I))}))
        Next
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If lvUser.SelectedItems.Count < 1 Then Exit Sub

        pUser = lvUser.SelectedItems(0).Text
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
