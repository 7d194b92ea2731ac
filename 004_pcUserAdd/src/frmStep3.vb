''' <summary>
''' Lets the user choose a new picture for the account from frmMain.imgList. Load fills the account
''' display from frmMain or frmStep7 according to pStepB, then adds one unlabelled list item per
''' image. Next passes the chosen item's index to subUserChange as the Pic value. Closing shows
''' frmMain or frmStep7 again, by the same flag.
''' </summary>
Public Class frmStep3

    Private Sub frmStep3_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If pStepB = False Then
            frmMain.Show()
        Else
            frmStep7.Show()
        End If
    End Sub

    Private Sub frmStep3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(Math.Round((mdiMain.Width - Me.Width) / 2, 0), Math.Round((mdiMain.Height - Me.Height) / 2, 0))

        If pStepB = False Then
            picStep3User.Image = frmMain.picMainUser.Image
            lblStep3Name.Text = frmMain.lblMainUserName.Text
            lblStep3Group.Text = frmMain.lblMainUserGroup.Text
            lblStep3Pass.Text = frmMain.lblMainUserPass.Text
        Else
            picStep3User.Image = frmStep7.picStep7User.Image
            lblStep3Name.Text = frmStep7.lblStep7Name.Text
            lblStep3Group.Text = frmStep7.lblStep7Group.Text
            lblStep3Pass.Text = frmStep7.lblStep7Pass.Text
        End If

        ' The eight pictures of frmMain.imgList, in their order, so the chosen index is the Pic value.
        lvStep3Pic.LargeImageList = frmMain.imgList
        For i As Integer = 0 To frmMain.imgList.Images.Count - 1
            ' Each item gets empty text and image index i, so item i shows picture i and the
            ' selected index can be passed on unchanged; for example, the third item, index 2,
            ' stores Pic 2.
            lvStep3Pic.Items.Add("", i)
        Next
    End Sub

    Private Sub picStep3Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picStep3Cancel.Click
        Me.Close()
    End Sub

    Private Sub picStep3Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picStep3Next.Click
        ' No picture chosen: nothing to change.
        If lvStep3Pic.SelectedIndices.Count < 1 Then Exit Sub

        subUserChange("Pic", lvStep3Pic.SelectedIndices(0))

        Me.Close()
    End Sub
End Class
