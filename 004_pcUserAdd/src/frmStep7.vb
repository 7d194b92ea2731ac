''' <summary>
''' Shows one account chosen in frmStep6 and offers links to the pages that change it. subUserSet
''' fills the display from pdgUser. Each link sets pStepB to True, hides this form and opens its
''' page. Those pages read this form's labels on load and show it again on closing, so the hidden
''' form is both their source and their return point. Closing this form shows frmStep6 again.
''' </summary>
Public Class frmStep7

    Private Sub frmStep7_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frmStep6.Show()
    End Sub

    Private Sub frmStep7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(Math.Round((mdiMain.Width - Me.Width) / 2, 0), Math.Round((mdiMain.Height - Me.Height) / 2, 0))
    End Sub

    ''' <summary>
    ''' Shows the account chosen in frmStep6, as frmMain.subUserSet does for the main account, and keeps
    ''' its idx in lblMainidx for the pages.
    ''' </summary>
    Public Sub subUserSet(ByVal vidx As Integer)
        Me.lblMainidx.Text = vidx

        ' pdgUser is filtered to the one idx and cleared at the end, because other forms filter
        ' the same view. If no row matches, the display keeps the values of the account shown
        ' before, while lblMainidx already holds the new idx.
        pdgUser.RowFilter = "idx=" & vidx
        If pdgUser.Count > 0 Then
            Me.picStep7User.Image = frmMain.imgList.Images(CInt(pdgUser(0)("Pic")))
            Me.lblStep7Name.Text = pdgUser(0)("name").ToString
            ' The name test ignores case, so Guest or GUEST also gets the disabled-guest group
            ' label.
            If LCase(pdgUser(0)("name").ToString) = "guest" Then
                Me.lblStep7Group.Text = "Guest 계정 사용 안 함"
            Else
                Me.lblStep7Group.Text = pdgUser(0)("Group").ToString
            End If

            ' A stored password shows the links to frmStep1 and frmStep2 (lblStep701, lblStep702).
            ' An empty one shows only lblStep700, which opens frmStep9, so the two sets of links
            ' never appear together.
            If pdgUser(0)("Pass").ToString <> "" Then
                Me.lblStep7Pass.Text = "암호 사용"
                Me.lblStep700.Visible = False
                Me.lblStep701.Visible = True
                Me.lblStep702.Visible = True
            Else
                Me.lblStep7Pass.Text = ""
                Me.lblStep700.Visible = True
                Me.lblStep701.Visible = False
                Me.lblStep702.Visible = False
            End If
        End If
        pdgUser.RowFilter = ""
    End Sub

    Private Sub lblStep700_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblStep700.LinkClicked
        ' The pages opened from here return to this form and change this account.
        pStepB = True
        ' Hide rather than Close, so FormClosing does not run and frmStep6 is not shown, and the
        ' labels stay readable by the page that opens next.
        Me.Hide()
        frmStep9.Show()
    End Sub
    Private Sub lblStep701_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblStep701.LinkClicked
        pStepB = True
        Me.Hide()
        frmStep1.Show()
    End Sub
    Private Sub lblStep702_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblStep702.LinkClicked
        pStepB = True
        Me.Hide()
        frmStep2.Show()
    End Sub
    Private Sub lblStep703_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblStep703.LinkClicked
        pStepB = True
        Me.Hide()
        frmStep3.Show()
    End Sub
    Private Sub lblStep704_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblStep704.LinkClicked
        pStepB = True
        Me.Hide()
        frmStep4.Show()
    End Sub
    Private Sub lblStep705_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblStep705.LinkClicked
        pStepB = True
        Me.Hide()
        frmStep5.Show()
    End Sub
    Private Sub lblStep706_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblStep706.LinkClicked
        pStepB = True
        ' frmStep10's title and text are set before it is shown, using the account name currently
        ' displayed on this form.
        frmStep10.lblStep10Title.Text = lblStep7Name.Text & " 계정을 삭제하시겠습니까?"
        frmStep10.lblStep10Sub.Text = "계정을 삭제하면 이 계정의 암호, 사진과 설정이 모두 없어집니다."
        Me.Hide()
        frmStep10.Show()
    End Sub

    Private Sub picStep7Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picStep7Cancel.Click
        Me.Close()
    End Sub
End Class
