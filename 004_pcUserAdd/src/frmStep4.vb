''' <summary>
''' Renames the account. The page copies the account display from frmMain, or from frmStep7 when
''' pStepB is True, and Next passes the trimmed new name to subUserChange as Name. Closing returns
''' to whichever of the two forms pStepB names.
''' </summary>
Public Class frmStep4

    Private Sub frmStep4_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If pStepB = False Then
            frmMain.Show()
        Else
            frmStep7.Show()
        End If
    End Sub

    Private Sub frmStep4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(Math.Round((mdiMain.Width - Me.Width) / 2, 0), Math.Round((mdiMain.Height - Me.Height) / 2, 0))

        If pStepB = False Then
            picStep4User.Image = frmMain.picMainUser.Image
            lblStep4Name.Text = frmMain.lblMainUserName.Text
            lblStep4Group.Text = frmMain.lblMainUserGroup.Text
            lblStep4Pass.Text = frmMain.lblMainUserPass.Text
        Else
            picStep4User.Image = frmStep7.picStep7User.Image
            lblStep4Name.Text = frmStep7.lblStep7Name.Text
            lblStep4Group.Text = frmStep7.lblStep7Group.Text
            lblStep4Pass.Text = frmStep7.lblStep7Pass.Text
        End If
    End Sub

    Private Sub picStep4Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picStep4Cancel.Click
        Me.Close()
    End Sub

    Private Sub picStep4Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picStep4Next.Click
        Dim strTemp1 As String = Trim(txtStep401.Text)

        ' An empty or all-space name shows an error box and leaves the page open, so subUserChange
        ' never receives an empty Name from here.
        If strTemp1 = "" Then
            MsgBox("새 계정 이름을 입력하십시오.", MsgBoxStyle.Critical, "오류")
            Exit Sub
        End If

        subUserChange("Name", strTemp1)

        ' Closing after the change raises FormClosing, which shows the calling form again.
        Me.Close()
    End Sub
End Class
