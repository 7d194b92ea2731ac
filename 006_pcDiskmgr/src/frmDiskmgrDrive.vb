''' <summary>
''' Picks the drive letter for a volume. Load marks each letter already used in frmMain.dgVolum and
''' offers the unused letters plus the volume's own letter from pDrive. OK writes the choice back
''' into pDrive as "(X:)", or clears pDrive when no letter is chosen. Closing disposes the form.
''' </summary>
Public Class frmDiskmgrDrive

    Private Sub frmDiskmgrDrive_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub frmDiskmgrDrive_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim n As Integer
        Dim s2 As String
        Dim chk(25) As Boolean
        ' The volume's own letter, "(D:)" -> "D", stays on offer beside the letters no volume uses.
        Dim vOwn As String = Replace(Replace(pDrive, "(", ""), ":)", "")

        For n = 0 To frmMain.dgVolum.Rows.Count - 1
            s2 = frmMain.dgVolum.Rows(n).Cells("colDriveID").Value
            If s2 <> "" Then
                s2 = Replace(s2, "(", "").Replace(")", "")
                s2 = UCase(Microsoft.VisualBasic.Left(s2, 1))
                ' A cell "(d:)" becomes "D", Asc 68, and marks chk(3); a first character outside A
                ' to Z marks nothing.
                If Asc(s2) >= 65 And Asc(s2) <= 90 Then chk(Asc(s2) - 65) = True
            End If
        Next

        comDrive.Items.Clear()
        For n = 0 To chk.Length - 1
            If chk(n) = False Or Chr(65 + n) = vOwn Then comDrive.Items.Add(Chr(65 + n))
            If Chr(65 + n) = vOwn Then comDrive.SelectedIndex = comDrive.Items.Count - 1
        Next
        ' When the volume has no letter of its own in the list, the first free letter is selected.
        If comDrive.SelectedIndex < 0 And comDrive.Items.Count > 0 Then comDrive.SelectedIndex = 0

        ' When every letter is in use and the volume has no letter of its own, the letter option
        ' is disabled.
        rdoDrive.Enabled = comDrive.Items.Count > 0
        If vOwn <> "" Then
            rdoDrive.Checked = True
        Else
            rdoNone.Checked = True
        End If
    End Sub

    Private Sub rdoDrive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDrive.CheckedChanged
        comDrive.Enabled = rdoDrive.Checked
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If rdoDrive.Checked = True Then
            pDrive = "(" & comDrive.SelectedItem & ":)"
        Else
            pDrive = ""
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
