''' <summary>
''' Final maximized screen, opened by frmCheckAns after sending, whose only button ends the program
''' and swaps its hover image on mouse enter and leave. Like frmCheckAns, it centers panBack, gives
''' it focus and sends Alt+F4 from the form or the panel to subProgramEnd.
''' </summary>
Public Class frmCheckEnd

    Private Sub frmCheckEnd_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Alt = True AndAlso e.KeyCode = Keys.F4 Then
            subProgramEnd()
        End If
    End Sub

    Private Sub panKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.Alt = True AndAlso e.KeyCode = Keys.F4 Then
            subProgramEnd()
        End If
    End Sub
    Private Sub frmCheckEnd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ActiveControl = panBack
        ' The panel holds focus, so this handler catches Alt+F4 that reaches the panel and not the
        ' form.
        AddHandler panBack.KeyDown, AddressOf Me.panKeyDown
        Me.WindowState = FormWindowState.Maximized
        panBack.Left = Math.Round((Me.Width - panBack.Width) / 2, 0)
        panBack.Top = Math.Round((Me.Height - panBack.Height) / 2, 0)
    End Sub

    ''' <summary>
    ''' Unlike the cancel button in frmCheckAns, this ends the process right away with no
    ''' confirmation.
    ''' </summary>
    Private Sub picCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCancel.Click
        End
    End Sub

    Private Sub picCancel_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCancel.MouseEnter
        picCancel.Image = My.Resources.resControl.programend_on
    End Sub

    Private Sub picCancel_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCancel.MouseLeave
        picCancel.Image = My.Resources.resControl.programend_off
    End Sub

End Class
