''' <summary>
''' Lists the accounts as pictured items and opens frmStep7 for the one clicked. This page hides
''' rather than closes while frmStep7 is open, and frmStep7 shows it again on closing, which
''' rebuilds the list through VisibleChanged. Closing this page refreshes frmMain's account and
''' shows frmMain.
''' </summary>
Public Class frmStep6

    Private Sub frmStep6_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The account shown in frmMain may have been changed through frmStep7.
        frmMain.subUserSet(Val(frmMain.lblMainidx.Text))
        frmMain.Show()
    End Sub

    Private Sub frmStep6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(Math.Round((mdiMain.Width - Me.Width) / 2, 0), Math.Round((mdiMain.Height - Me.Height) / 2, 0))
    End Sub

    ''' <summary>
    ''' Lists the accounts not deleted (Edit -1) each time the page shows, also on return from frmStep7.
    ''' </summary>
    Private Sub frmStep6_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        Dim vItem As ListViewItem
        ' Hiding also raises this event, so the list is rebuilt only when the page becomes
        ' visible.
        If Me.Visible = False Then Exit Sub

        lvStep6User.LargeImageList = frmMain.imgList
        lvStep6User.Items.Clear()
        For Each vRow As DataRow In pdgUser.Table.Rows
            If vRow("Edit") <> -1 Then
                vItem = lvStep6User.Items.Add(vRow("Name").ToString, vRow("Pic"))
                ' The row's idx is kept in the Tag, which frmStep7.subUserSet later uses to filter
                ' pdgUser.
                vItem.Tag = vRow("idx")
            End If
        Next
    End Sub

    Private Sub lvStep6User_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvStep6User.SelectedIndexChanged
        ' The event also fires when the selection is cleared, and then there is no item to read.
        If lvStep6User.SelectedItems.Count < 1 Then Exit Sub

        frmStep7.subUserSet(lvStep6User.SelectedItems(0).Tag)
        Me.Hide()
        frmStep7.Show()
    End Sub

    Private Sub picStep6Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picStep6Cancel.Click
        Me.Close()
    End Sub
End Class
