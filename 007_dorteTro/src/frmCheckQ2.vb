''' <summary>
''' Shows a maximized screen before frmMain and centres panBack in it. What the screen shows depends
''' on the shared values pKind and pPS. For some pKind values it shows panPass with a label text.
''' For "SP" it swaps panEnd's background image and hides panPass. Alt+F4 calls subProgramEnd, OK
''' opens frmMain and closes this form, and Cancel ends the process after a Yes confirmation.
''' </summary>
Public Class frmCheckQ2

    Private Sub frmCheckQ2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Alt = True And e.KeyCode = Keys.F4 Then
            Call subProgramEnd()
        End If
    End Sub

    Private Sub panKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.Alt = True And e.KeyCode = Keys.F4 Then
            Call subProgramEnd()
        End If
    End Sub

    Private Sub frmCheckQ2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ActiveControl = panBack
        ' Attached here rather than through Handles, so Alt+F4 is also caught while panBack has
        ' focus.
        AddHandler Me.panBack.KeyDown, AddressOf panKeyDown
        Me.WindowState = FormWindowState.Maximized
        ' Same centring as the horizontal step: half of the leftover height, rounded to the
        ' nearest even whole number when it ends in .5.
        panBack.Left = Math.Round((Me.Width - panBack.Width) / 2, 0)
        panBack.Top = Math.Round((Me.Height - panBack.Height) / 2, 0)

        ' The default background is set first, so only the "SP" branch needs to replace it.
        panEnd.BackgroundImage = My.Resources.resControl.exstart

        ' 다음 문제 시작 비밀번호
        If pKind = "SA" Then
            ' Branches are tested top-down and the first match wins; only these three branches
            ' make panPass visible.
            lblSub.Text = "8번째 문제 시작 비밀번호"
            panPass.Visible = True
        ElseIf pKind = "VI" Then
            lblSub.Text = "4번째 문제 시작 비밀번호"
            panPass.Visible = True
        ElseIf (pKind = "NT" Or pKind = "PC") And pPS = "S" Then
            ' Both parts must hold: pKind "NT" with pPS "S" shows panPass, but "NT" with any other
            ' pPS falls through to Else and hides it.
            lblSub.Text = "2번째 문제 시작 비밀번호"
            panPass.Visible = True
        ElseIf pKind = "SP" Then
            ' "SP" gets its own background and no password panel.
            panEnd.BackgroundImage = My.Resources.resControl.exstartsp
            panPass.Visible = False
        Else
            ' Any other pKind value, including an empty one, leaves panPass hidden.
            panPass.Visible = False
        End If
    End Sub

    ' *******************************************************
    ' 그림 MouseEnter 이벤트
    ' *******************************************************
    Private Sub picOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picOk.MouseEnter
        picOk.Image = My.Resources.resControl.ok_on
    End Sub

    Private Sub picOK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picOk.MouseLeave
        picOk.Image = My.Resources.resControl.ok_off
    End Sub

    Private Sub picOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picOk.Click
        ' The next form is shown before this one closes.
        frmMain.Show()
        Me.Close()
    End Sub

    Private Sub picCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCancel.Click
        Dim IntRes As Integer
        ' 메세지 박스 설정에 사용되는 변수 (Yes No버튼, 에러표시, 타이틀 문자열)
        Const BTN_TYPE As Integer = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question
        Const DLG_TITLE As String = "종료"

        ' 메세지 박스 출력
        IntRes = MsgBox("프로그램을 종료 합니다. 정말 종료 하시겠습니까?", BTN_TYPE, DLG_TITLE)

        ' End exits at once and skips normal form closing.
        If IntRes = vbYes Then
            End
        End If
    End Sub

    Private Sub picCancel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCancel.MouseEnter
        ' Pairs with MouseLeave below, so the "on" image shows only while the pointer is over the
        ' button.
        picCancel.Image = My.Resources.resControl.cancel_on
    End Sub

    Private Sub picCancel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCancel.MouseLeave
        picCancel.Image = My.Resources.resControl.cancel_off
    End Sub

End Class
