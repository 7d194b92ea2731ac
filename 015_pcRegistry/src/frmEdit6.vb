''' <summary>
''' Edits the third column of row pRow in frmMain's list view: loading copies the row's name and
''' value into the form, and OK writes the trimmed text back. pRow must be set before the form
''' opens, and a negative value cancels at once.
''' </summary>
Public Class frmEdit6
    Dim vdata As String

    Private Sub frmEdit1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If pRow < 0 Then
            Me.DialogResult = vbCancel
        Else
            With frmMain.lvEx.Items(pRow)
                lblName.Text = .SubItems(0).Text
                ' The starting value is kept so that OK can tell whether anything changed.
                vdata = .SubItems(2).Text
                txtData.Text = vdata
            End With
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = vbCancel
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim newValue As String

        newValue = Trim(txtData.Text)
        ' The comparison uses the trimmed input, so adding only surrounding spaces counts as
        ' unchanged and returns Cancel.
        If vdata = newValue Then
            Me.DialogResult = vbCancel
            Exit Sub
        End If

        frmMain.lvEx.Items(pRow).SubItems(2).Text = newValue
        Me.DialogResult = vbOK
    End Sub

End Class
