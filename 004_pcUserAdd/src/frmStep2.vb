''' <summary>
''' Passes an empty password value to subUserChange when Next is pressed, and takes no input of its
''' own. Load and closing follow the same pStepB rule as the other step pages: the account display
''' is copied from frmMain or frmStep7, and that form is shown again on close.
''' </summary>
Public Class frmStep2

    Private Sub frmStep2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If pStepB = False Then
            frmMain.Show()
        Else
            frmStep7.Show()
        End If
    End Sub

    Private Sub frmStep2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Centres the page in mdiMain: with a 1000-wide parent and a 400-wide page, x is (1000 -
        ' 400) / 2 = 300.
        Me.Location = New Point(Math.Round((mdiMain.Width - Me.Width) / 2, 0), Math.Round((mdiMain.Height - Me.Height) / 2, 0))

        If pStepB = False Then
            picStep2User.Image = frmMain.picMainUser.Image
            lblStep2Name.Text = frmMain.lblMainUserName.Text
            lblStep2Group.Text = frmMain.lblMainUserGroup.Text
            lblStep2Pass.Text = frmMain.lblMainUserPass.Text
        Else
            picStep2User.Image = frmStep7.picStep7User.Image
            lblStep2Name.Text = frmStep7.lblStep7Name.Text
            lblStep2Group.Text = frmStep7.lblStep7Group.Text
            lblStep2Pass.Text = frmStep7.lblStep7Pass.Text
        End If
    End Sub

    Private Sub picStep2Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picStep2Cancel.Click
        Me.Close()
    End Sub

    Private Sub picStep2Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picStep2Next.Click
        subUserChange("Pass", "")

        Me.Close()
    End Sub
End Class
