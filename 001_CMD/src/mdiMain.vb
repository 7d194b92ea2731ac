''' <summary>
''' The console program's main window: an MDI container holding Form1.
''' </summary>
Public Class mdiMain

    Private Sub mdiMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Form1.MdiParent = Me
        Form1.Show()
    End Sub

End Class
