''' <summary>
''' Shows the current user's picture, name, group and password, copied from frmMain or from frmStep7
''' depending on pStepB, and collects a new password typed twice. Next checks the two trimmed
''' entries, saves a match through subUserChange under "Pass" and closes the form, while Cancel
''' closes without saving. Every close reshows the screen the data came from, so pStepB must keep
''' the same value from Load until FormClosing.
''' </summary>
Public Class frmStep9

    Private Sub frmStep9_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' pStepB tells which screen opened this dialog, and every close path, including Cancel and
        ' a successful save, shows that screen again.
        If pStepB = False Then
            frmMain.Show()
        Else
            frmStep7.Show()
        End If
    End Sub
    Private Sub frmStep9_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim j As Integer
        ' / yields a Double that is rounded into the Integer, so (800 - 605) / 2 = 97.5 becomes
        ' 98.
        i = (mdiMain.Width - Me.Width) / 2
        j = (mdiMain.Height - Me.Height) / 2
        Me.Location = New Point(i, j)

        ' Uses the same pStepB test as FormClosing, so the screen these values come from is the
        ' one shown again on close.
        If pStepB = False Then
            picStep9User.Image = frmMain.picMainUser.Image
            lblStep9name.Text = frmMain.lblMainUserName.Text
            lblStep9Group.Text = frmMain.lblMainUserGroup.Text
            lblStep9Pass.Text = frmMain.lblMainUserPass.Text
        Else
            picStep9User.Image = frmStep7.picStep7User.Image
            lblStep9name.Text = frmStep7.lblStep7Name.Text
            lblStep9Group.Text = frmStep7.lblStep7Group.Text
            lblStep9Pass.Text = frmStep7.lblStep7Pass.Text
        End If

        ' All three boxes are emptied on each load, so entries from an earlier opening of the form
        ' are not carried over.
        txtStep902.Text = ""
        txtStep903.Text = ""
        txtStep904.Text = ""

    End Sub

    Private Sub picStep9Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picStep9Cancel.Click
        Me.Close()
    End Sub

    Private Sub picStep9Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picStep9Next.Click
        Dim strTemp As String
        Dim strTemp1 As String
        Dim strTemp2 As String

        ' Leading and trailing spaces are trimmed before comparing and storing, so "  abc " and
        ' "abc" count as a match and "abc" is saved.
        strTemp1 = Trim(txtStep902.Text)
        strTemp2 = Trim(txtStep903.Text)

        ' A box holding only spaces counts as empty here, and both empty checks give the same
        ' message; the mismatch test runs only when both boxes have text.
        If strTemp1 = "" Then
            strTemp = "암호를 변경할 수 없습니다."
            GoTo mErr
        End If
        If strTemp2 = "" Then
            strTemp = "암호를 변경할 수 없습니다."
            GoTo mErr
        End If
        If strTemp1 <> strTemp2 Then
            strTemp = "입력한 암호가 일치하지 않습니다. 두 입력한에 새 암호를 다시 입력하십시오."
            GoTo mErr
        End If

        ' The following Close raises FormClosing, which reshows the calling screen.
        subUserChange("Pass", strTemp1)

        Me.Close()
        Exit Sub

' Each failed check ends here, and the form stays open with the typed entries kept.
mErr:
        MsgBox(strTemp, MsgBoxStyle.Critical, "오류")
        Exit Sub

    End Sub

    ''' <summary>
    ''' An empty box is left alone; otherwise all its text is selected so typing replaces it, as in
    ''' the two handlers below.
    ''' </summary>
    Private Sub txtStep902_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStep902.GotFocus
        If txtStep902.Text = "" Then Exit Sub

        txtStep902.SelectionStart = 0
        txtStep902.SelectionLength = txtStep902.Text.Length
    End Sub
    Private Sub txtStep903_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStep903.GotFocus
        If txtStep903.Text = "" Then Exit Sub

        txtStep903.SelectionStart = 0
        txtStep903.SelectionLength = txtStep903.Text.Length
    End Sub
    Private Sub txtStep904_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStep904.GotFocus
        If txtStep904.Text = "" Then Exit Sub

        txtStep904.SelectionStart = 0
        txtStep904.SelectionLength = txtStep904.Text.Length
    End Sub
End Class
