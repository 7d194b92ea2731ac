''' <summary>
''' Switches the account between the Administrator group and the standard-user group. The display is
''' copied from frmMain or frmStep7 according to pStepB, the radio buttons start at the current
''' group, and Next passes the chosen group text to subUserChange.
''' </summary>
Public Class frmStep5

    Private Sub frmStep5_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If pStepB = False Then
            frmMain.Show()
        Else
            frmStep7.Show()
        End If
    End Sub

    Private Sub frmStep5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(Math.Round((mdiMain.Width - Me.Width) / 2, 0), Math.Round((mdiMain.Height - Me.Height) / 2, 0))

        If pStepB = False Then
            picStep5User.Image = frmMain.picMainUser.Image
            lblStep5Name.Text = frmMain.lblMainUserName.Text
            lblStep5Group.Text = frmMain.lblMainUserGroup.Text
            lblStep5Pass.Text = frmMain.lblMainUserPass.Text
        Else
            picStep5User.Image = frmStep7.picStep7User.Image
            lblStep5Name.Text = frmStep7.lblStep7Name.Text
            lblStep5Group.Text = frmStep7.lblStep7Group.Text
            lblStep5Pass.Text = frmStep7.lblStep7Pass.Text
        End If

        ' Only the exact text Administrator selects rdoStep502. Any other group text, including
        ' the guest label that frmStep7 shows, starts on rdoStep501.
        rdoStep502.Checked = (lblStep5Group.Text = "Administrator")
        rdoStep501.Checked = Not rdoStep502.Checked
    End Sub

    Private Sub picStep5Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picStep5Cancel.Click
        Me.Close()
    End Sub

    Private Sub picStep5Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picStep5Next.Click
        ' The Administrator string written here is the same text this page compares against on
        ' load.
        subUserChange("Group", If(rdoStep502.Checked, "Administrator", "표준 사용자"))

        Me.Close()
    End Sub
End Class
