' Loading centers the form in mdiMain, shows frmTop and reads exam info; closing saves exam info,
' and both closing and a failed load re-enable mdiMain's timer.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '창을 닫으려고 함.
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Call funSaveExam()          '테스트 정보를 저장한다.
        mdiMain.Timer1.Enabled = True
    End Sub

    Private Sub frmmain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim wOpen As Boolean

        ' Centers within mdiMain; for example, a parent width of 1000 and a form width of 600 give
        ' x = 200.
        Dim p1 As New Point(CInt(Math.Round((mdiMain.Width - Me.Width) / 2, 0)), CInt(Math.Round((mdiMain.Height - Me.Height) / 2, 0)))

        Me.MdiParent = mdiMain
        Me.Location = p1


        vClose = False
        frmTop.Show()

        wOpen = funOpenExamInfo()
        If wOpen = False Then
            MsgBox("데이터 정보가 잘못되었습니다. 더이상 진행할 수 없습니다.", MsgBoxStyle.Critical, "오류")
            mdiMain.Timer1.Enabled = True
        End If

        Me.tvLeft.ExpandAll()
        ' This needs at least three nested levels under the first root node, or the indexing
        ' throws.
        Me.tvLeft.SelectedNode = Me.tvLeft.Nodes(0).Nodes(0).Nodes(0)

        dgDisk.Visible = False
        dgVolum.Visible = True


    End Sub
End Class
