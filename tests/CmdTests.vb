''' <summary>
''' Checks that lbl1 in CMD's Form1, shown as a child of mdiMain, tracks the caret of TextBox1 under
''' Left and Right. Press raises the key, then expects lbl1 at the caret's position plus the box's
''' location, and the caption to be the selected character, "- " and that position.
''' </summary>
Public Class CmdTests
    Implements IDisposable

    Private Shared ReadOnly Property F As CMD.My.MyProject.MyForms
        Get
            Return CMD.My.MyProject.Forms
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Reset()
    End Sub

    Private Shared Sub Press(ByVal key As Keys, ByVal selected As String, ByVal index As Integer)
        Dim box = F.Form1.TextBox1
        Ui.KeyUp(box, key)
        Dim p = box.GetPositionFromCharIndex(index)
        Assert.Equal(p + New Size(box.Location), F.Form1.lbl1.Location)
        Assert.Equal(selected & "- " & p.X & "/" & p.Y, F.Form1.Text)
    End Sub

    <Fact>
    Public Sub MarkerFollowsLeftAndRightAndStopsAtBothEnds()
        Ui.Run(Sub()
                   F.mdiMain.Show()
                   Assert.Same(F.mdiMain, F.Form1.MdiParent)
                   F.Form1.TextBox1.Text = "dir"
                   Press(Keys.Left, "d", 0)
                   Press(Keys.Right, "i", 1)
                   Press(Keys.Right, "r", 2)
                   ' Index 3 lies past the end of "dir": nothing is selected there, and pressing
                   ' Right again stays at 3.
                   Press(Keys.Right, "", 3)
                   Press(Keys.Right, "", 3)
                   Press(Keys.Left, "r", 2)
               End Sub)
    End Sub
End Class
