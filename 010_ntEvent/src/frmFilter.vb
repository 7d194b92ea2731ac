''' <summary>
''' Filters the log selected in frmMain.tvLeft by level. OK keeps the ticked levels "|"-joined in
''' the node Tag, which tvLeft_AfterSelect applies, and in the log's Prop row Filter, which is saved.
''' </summary>
Public Class frmFilter
    Private Sub frmFilter_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub frmFilter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim vTag() As String = Split(frmMain.tvLeft.SelectedNode.Tag, "|")

        For Each chk As CheckBox In {chkLevel1, chkLevel2, chkLevel3, chkLevel4, chkLevel5}
            chk.Checked = Array.IndexOf(vTag, chk.Text) >= 0
        Next
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim vNode As TreeNode = frmMain.tvLeft.SelectedNode
        Dim vLevel As New List(Of String)

        For Each chk As CheckBox In {chkLevel1, chkLevel2, chkLevel3, chkLevel4, chkLevel5}
            If chk.Checked Then vLevel.Add(chk.Text)
        Next
        vNode.Tag = Join(vLevel.ToArray, "|")
        vdgView.RowFilter = "part='Prop' and kind='" & vNode.Text & "'"
        If vdgView.Count > 0 Then
            vdgView(0).Item("Filter") = vNode.Tag
        End If
        vdgView.RowFilter = ""
        ' Passing through the parent makes AfterSelect rebuild the list with the new filter.
        frmMain.tvLeft.SelectedNode = vNode.Parent
        frmMain.tvLeft.SelectedNode = vNode
        Me.Close()
    End Sub
End Class
