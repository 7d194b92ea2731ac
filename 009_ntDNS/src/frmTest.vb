''' <summary>
''' Moves the caret between three chained IP boxes: typing three or more characters advances focus
''' to the next box, and Backspace in an empty box returns to the previous one.
''' </summary>
Public Class frmTest
    Private Sub mtxtIP1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles mtxtIP1.Enter
        ' Places the caret after the first character rather than at the start.
        Me.mtxtIP1.SelectionStart = 1
    End Sub

    Private Sub mtxtIP1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles mtxtIP1.KeyUp
        If Len(mtxtIP1.Text) >= 3 Then mtxtIP2.Focus()
    End Sub

    Private Sub mtxtIP2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles mtxtIP2.KeyUp
        ' The Backspace test sits in the Else branch, so it runs only when the box holds fewer
        ' than three characters.
        If Len(mtxtIP2.Text) >= 3 Then mtxtIP3.Focus() Else If (e.KeyCode = Keys.Back) Then If Len(mtxtIP2.Text) < 1 Then mtxtIP1.Focus()
    End Sub

    Private Sub mtxtIP3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles mtxtIP3.KeyUp
        ' The third box is the last in the chain, so it only ever moves focus backward.
        If (e.KeyCode = Keys.Back) Then If Len(mtxtIP3.Text) < 1 Then mtxtIP2.Focus()
    End Sub

    Private Sub frmTest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
