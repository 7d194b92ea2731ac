''' <summary>
''' Moves a one-character highlight through the text box with the Left and Right keys, and places
''' the label lbl1 over that character. The caption shows the character and its position. vN holds
''' the index between key presses. Empty text does nothing.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Runs from 0 to the text length.
    ''' </summary>
    Dim vN As Integer
    Private Sub TextBox1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyUp
        If (Me.TextBox1.Text <> "") Then
            Dim p1 As New Point
            Dim pt As New Point(Me.TextBox1.Location)
            Dim pt2 As New Point
            Dim vLen As Integer = Len(Me.TextBox1.Text)
            ' Deleted text can leave the index too high, for example 7 becomes 5 for five
            ' characters.
            If vN > vLen Then vN = vLen
            If e.KeyCode = Keys.Left Then
                If vN > 0 Then
                    vN = vN - 1
                End If


                Me.TextBox1.SelectionStart = vN
                Me.TextBox1.SelectionLength = 1
                p1 = Me.TextBox1.GetPositionFromCharIndex(vN)
                ' The character position is relative to the text box, so adding its location
                ' converts it to the parent's coordinates.
                lbl1.Location = p1 + pt
                Me.Text = (Me.TextBox1.SelectedText & "- " & p1.X & "/" & p1.Y)
            ElseIf e.KeyCode = Keys.Right Then
                If vN < vLen Then
                    vN = vN + 1
                End If

                Me.TextBox1.SelectionStart = vN
                Me.TextBox1.SelectionLength = 1
                p1 = Me.TextBox1.GetPositionFromCharIndex(vN)
                lbl1.Location = p1 + pt
                Me.Text = (Me.TextBox1.SelectedText & "- " & p1.X & "/" & p1.Y)
            End If
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        vN = 0
    End Sub

End Class
