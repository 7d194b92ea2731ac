''' <summary>
''' Changes the password of one account. On load the page copies the account's picture, name, group
''' and password state from frmMain, or from frmStep7 when pStepB is True. On Next it checks the two
''' new-password boxes before passing the value to subUserChange. pStepB also decides which of those
''' two forms is shown again on closing, so it must be set before this page opens.
''' </summary>
Public Class frmStep1

    Private Sub frmStep1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If pStepB = False Then
            frmMain.Show()
        Else
            frmStep7.Show()
        End If
    End Sub

    Private Sub frmStep1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(Math.Round((mdiMain.Width - Me.Width) / 2, 0), Math.Round((mdiMain.Height - Me.Height) / 2, 0))

        If pStepB = False Then
            picStep1User.Image = frmMain.picMainUser.Image
            lblStep1Name.Text = frmMain.lblMainUserName.Text
            lblStep1Group.Text = frmMain.lblMainUserGroup.Text
            lblStep1Pass.Text = frmMain.lblMainUserPass.Text
        Else
            picStep1User.Image = frmStep7.picStep7User.Image
            lblStep1Name.Text = frmStep7.lblStep7Name.Text
            lblStep1Group.Text = frmStep7.lblStep7Group.Text
            lblStep1Pass.Text = frmStep7.lblStep7Pass.Text
        End If
    End Sub

    Private Sub picStep1Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picStep1Cancel.Click
        Me.Close()
    End Sub

    Private Sub picStep1Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picStep1Next.Click
        Dim strTemp As String
        ' Both boxes are trimmed first, so a password of only spaces counts as empty, and leading
        ' or trailing spaces are dropped from the value that is saved.
        Dim strTemp1 As String = Trim(txtStep102.Text)
        Dim strTemp2 As String = Trim(txtStep103.Text)

        If strTemp1 = "" Or strTemp2 = "" Then
            strTemp = "암호를 변경할 수 없습니다."
            GoTo mErr
        End If
        If strTemp1 <> strTemp2 Then
            strTemp = "입력한 암호가 일치하지 않습니다. 두 입력한에 새 암호를 다시 입력하십시오."
            GoTo mErr
        End If

        subUserChange("Pass", strTemp1)

        Me.Close()
        Exit Sub

mErr:
        MsgBox(strTemp, MsgBoxStyle.Critical, "오류")
    End Sub
End Class
