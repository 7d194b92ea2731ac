''' <summary>
''' Shows a maximized confirmation screen with a centred panel and OK and Cancel picture buttons.
''' Alt+F4 calls subProgramEnd, whether the form or panBack gets the key. OK opens frmMainQ1 and
''' closes this form. Cancel asks for confirmation and ends the process on Yes. The panel's KeyDown
''' handler is attached in the load handler rather than through Handles.
''' </summary>
Public Class frmCheckQ1

    Private Sub frmCheckQ1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Alt = True And e.KeyCode = Keys.F4 Then
            Call subProgramEnd()
        End If
    End Sub

    ''' <summary>
    ''' Attached to panBack at load time, so Alt+F4 is caught with the same check while panBack
    ''' holds focus.
    ''' </summary>
    Private Sub panKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.Alt = True And e.KeyCode = Keys.F4 Then
            Call subProgramEnd()
        End If
    End Sub

    Private Sub frmCheckQ1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Focus goes to panBack before its KeyDown handler is attached, so the panel is ready to
        ' take keys once loading ends.
        Me.ActiveControl = panBack
        AddHandler Me.panBack.KeyDown, AddressOf panKeyDown
        Me.WindowState = FormWindowState.Maximized
        ' Centring uses the form size read after the maximize request. For example, a width of
        ' 1025 and a panel of 800 give 225 / 2 = 112.5, which Math.Round takes to the even value
        ' 112.
        panBack.Left = Math.Round((Me.Width - panBack.Width) / 2, 0)
        panBack.Top = Math.Round((Me.Height - panBack.Height) / 2, 0)
    End Sub

    ' *******************************************************
    ' 그림 MouseEnter 이벤트
    ' *******************************************************
    Private Sub picOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picOk.MouseEnter
        ' Pairs with MouseLeave below, so the "on" image shows only while the pointer is over the
        ' button.
        picOk.Image = My.Resources.resControl.ok_on
    End Sub

    Private Sub picOK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picOk.MouseLeave
        picOk.Image = My.Resources.resControl.ok_off
    End Sub

    Private Sub picOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picOk.Click
        ' The next form is shown before this one closes.
        frmMainQ1.Show()
        Me.Close()
    End Sub

    Private Sub picCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCancel.Click
        Dim IntRes As Integer
        ' 메세지 박스 설정에 사용되는 변수 (Yes No버튼, 에러표시, 타이틀 문자열)
        Const BTN_TYPE As Integer = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question
        Const DLG_TITLE As String = "종료"

        ' 메세지 박스 출력
        IntRes = MsgBox("프로그램을 종료 합니다. 정말 종료 하시겠습니까?", BTN_TYPE, DLG_TITLE)

        ' End stops the process at once, and forms get no closing events.
        If IntRes = vbYes Then
            End
        End If
    End Sub

    Private Sub picCancel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCancel.MouseEnter
        picCancel.Image = My.Resources.resControl.cancel_on
    End Sub

    Private Sub picCancel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCancel.MouseLeave
        picCancel.Image = My.Resources.resControl.cancel_off
    End Sub
End Class
