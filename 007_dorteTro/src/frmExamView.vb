Imports System.Windows.Forms
Imports System.IO


Public Class frmExamView

    Private Sub frmExamView_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        pEView = False
        Me.Dispose()
    End Sub

    Private Sub frmExamView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim MonitorScreenSize As System.Drawing.Size
        Dim MonitorLocation As System.Drawing.Point
        Dim imgFile1 As String
        Dim imgFile2 As String
        Dim hintPos As Integer

        MonitorScreenSize = System.Windows.Forms.SystemInformation.PrimaryMonitorSize

        ' The window is centered horizontally on the primary monitor and sits 57 px from the top.
        ' For example, a 1920-wide monitor and an 806-wide form give X = 557.
        MonitorLocation.X = Math.Round((MonitorScreenSize.Width - Me.Width) / 2, 0)
        MonitorLocation.Y = 57
        Me.Location = MonitorLocation

        ' File names are appended directly, so pExSaveinfo must end with a path separator.
        imgFile1 = pExSaveinfo & "bmp1.jpg"
        imgFile2 = pExSaveinfo & "bmp2.jpg"

        subimgOpen(picExamView1, imgFile1)
        subimgOpen(picExamView2, imgFile2)

        Me.Text = "[문제" & pExNo & "]"

        ' The title is split after the first 회, so "ab회cd" becomes "ab회" and "cd". If there is no
        ' 회, InStr returns 0 and the full title follows an empty line.
        hintPos = InStr(pExTitle, "회")

        lblTitle.Text = Microsoft.VisualBasic.Left(pExTitle, hintPos) & Chr(13) & Chr(10) & Microsoft.VisualBasic.Mid(pExTitle, hintPos + 1)

    End Sub

    ''' <summary>
    ''' A picture opens in full size in a window of its own (subExamViewFormClose closes such windows).
    ''' </summary>
    Private Sub picExamView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picExamView1.Click, picExamView2.Click
        If IsNothing(sender.Image) Then Exit Sub
        Dim vZoom As New frmExamViewZoom
        ' A copy in memory: the saved jpg has no resolution, and under Mono the AutoSize box draws such an image not at all.
        vZoom.picShow.Image = New Bitmap(CType(sender.Image, Image))
        vZoom.picShow.Location = New Point(0, 0)
        vZoom.ClientSize = vZoom.picShow.Size
        vZoom.Show(Me)
    End Sub

    Private Sub subimgOpen(ByVal vpic As PictureBox, ByVal vFile As String)
        ' A missing file clears the box instead of raising an error.
        If IO.File.Exists(vFile) Then

            ' Filestream 클래스 변수 생성
            Dim fsIn As New FileStream(vFile, FileMode.Open, FileAccess.Read)
            Try

                ' 이미지를 읽어드림
                Dim img As Image = funStreamToImage(fsIn)

                ' PictureBox에 이미지 표시
                vpic.Image = img

            Finally
                ' Filestream 닫음
                fsIn.Close()
            End Try

        Else


            vpic.Image = Nothing


        End If
    End Sub

End Class
