''' <summary>
''' Shows two exam images from the user-info folder inside the MDI parent, with a question number as
''' the window title and a caption as the heading.
''' </summary>
Public Class frmExamView

    Private Sub frmExamView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim vFile1, vFile2 As String
        Dim vP As Point

        MdiParent = mdiMain
        ' Centres the form across mdiMain, just below frmTop; for example, widths of 1000 and 600
        ' give X = 200.
        vP.X = Math.Round((mdiMain.Width - Me.Width) / 2, 0)
        vP.Y = frmTop.Height
        Me.Location = vP

        vFile1 = pDirUserInfo & "bmp1.jpg"
        vFile2 = pDirUserInfo & "bmp2.jpg"

        subimgOpen(picExamView1, vFile1)
        subimgOpen(picExamView2, vFile2)

        ' If the field does not start with a number, Val returns 0.
        Me.Text = "[문제" & Val(pUserInfo(3)) & "]"
        ' The caption comes from the last element of pUserInfo, with each <br> turned into a line
        ' break.
        lblTitle.Text = Replace(DeTagCheck(pUserInfo(pUserInfo.Length - 1)), "<br>", vbCrLf)
    End Sub

    Private Sub subimgOpen(ByVal vpic As PictureBox, ByVal vFile As String)
        Dim fs As IO.FileStream
        Dim vBmp As Image

        If IO.File.Exists(vFile) Then
            fs = New IO.FileStream(vFile, IO.FileMode.Open, IO.FileAccess.Read)
            Using vTmp As Image = Image.FromStream(fs)
                ' The copy keeps the image shown after the stream is closed.
                vBmp = New Bitmap(vTmp)
            End Using
            vpic.Image = vBmp
            fs.Close()
        Else
            ' If the file is missing, the picture box is left empty.
            vpic.Image = Nothing
        End If
    End Sub

End Class
