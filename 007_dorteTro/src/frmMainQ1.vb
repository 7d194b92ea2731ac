' Runs a timed single-question screen: on load it fills the question buttons, header labels,
' optional user photo, question text and images from the first row of the exam data, then starts a
' countdown from that row's time. Timer1 decrements the remaining seconds until either the timer
' reaches zero or the user confirms closing, and both paths go through subExamClose. subExamClose
' writes one answer record to a file, sets the next question number, opens the next form and
' closes this one.
Imports System.Data
Imports System.Text
Imports System.IO

Public Class frmMainQ1
    ''' <summary>
    ''' True only when the user photo file was found and loaded, which lets the photo be shown on
    ''' double-click.
    ''' </summary>
    Dim vPhotoB As Boolean
    ''' <summary>
    ''' Full time for the question in seconds, set once in Load and used by subExamClose.
    ''' </summary>
    Dim vTick As Integer
    ''' <summary>
    ''' Remaining seconds, decremented by Timer1 and clamped at zero.
    ''' </summary>
    Dim vTicksA As Integer
    Dim vExamCount As Integer
    ''' <summary>
    ''' One-based index of the current question row in dgViewQu.
    ''' </summary>
    Dim vExNow As Integer
    Dim dgViewQu As New DataView
    Private Sub frmMainQ1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Alt Then
            If e.KeyCode = System.Windows.Forms.Keys.F4 Then
                subProgramEnd()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Attached to panBack in Load, because panBack is given focus and receives the key events, so
    ''' Alt+F4 is handled there as well as on the form.
    ''' </summary>
    Private Sub panKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.Alt Then
            If e.KeyCode = System.Windows.Forms.Keys.F4 Then
                subProgramEnd()
            End If
        End If
    End Sub

    Private Sub frmMainQ1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Stops the countdown first so that no tick runs against controls that are being disposed.
        Timer1.Enabled = False
        Me.Dispose()
    End Sub

    Private Sub frmMainQ1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ActiveControl = panBack
        AddHandler Me.panBack.KeyDown, AddressOf panKeyDown

        Me.WindowState = FormWindowState.Maximized

        panBack.Left = (Me.Width - panBack.Width) / 2
        panBack.Top = (Me.Height - panBack.Height) / 2

        picUserPhoto.Left = (Me.Width - picUserPhoto.Width) / 2
        picUserPhoto.Top = (Me.Height - picUserPhoto.Height) / 2




        dgViewQu = pExamxmlDS.Tables(0).DefaultView
        vExamCount = dgViewQu.Table.Rows.Count
        lblExamID.Text = pExamID
        lblName.Text = pUserName
        lblTitle.Text = Replace(pTitle, "없음", "")

        If File.Exists(pExSaveinfo & pExamID & "jpg") Then
            Dim filestream As IO.FileStream = New IO.FileStream(pExSaveinfo & pExamID & "jpg", IO.FileMode.Open, IO.FileAccess.Read)
            Dim bmp As System.Drawing.Image = funStreamToImage(filestream)
            picUserPhoto.Image = bmp
            filestream.Close()
            vPhotoB = True

        Else
            picUserPhoto.Image = Nothing
            vPhotoB = False
        End If


        ' This replaces the row count read above, and the loop reads row cCount - 1 for each
        ' visible button, so pExTotal must not exceed the row count. Only the 21 buttons below can
        ' be shown.
        vExamCount = pExTotal
        Dim ctr() As Button = _
            {btnQu1, btnQu2, btnQu3, btnQu4, btnQu5, btnQu6, btnQu7 _
            , btnQu8, btnQu9, btnQu10, btnQu11, btnQu12, btnQu13, btnQu14 _
            , btnQu15, btnQu16, btnQu17, btnQu18, btnQu19, btnQu20, btnQu21}

        Dim ctr_item As Button
        Dim cCount As Integer
        ' Example: if pExTotal is 3, btnQu1 to btnQu3 show colNum from rows 0 to 2 in orange and
        ' are disabled, and btnQu4 to btnQu21 are hidden. Tag holds each button's one-based
        ' position.
        For Each ctr_item In ctr
            cCount = cCount + 1
            ctr_item.Tag = cCount
            If cCount <= vExamCount Then
                ctr_item.Text = CStr(dgViewQu.Table.Rows(cCount - 1)("colNum").ToString)
                ctr_item.BackColor = Color.DarkOrange
                ctr_item.Visible = True
                ctr_item.Enabled = False
            Else
                ctr_item.Visible = False
            End If
        Next

        ' Only this combination highlights and enables the first button. Both branches set vExNow
        ' to 1, so question 1 is always the one loaded.
        If (pKind = "NT" Or pKind = "PC") And pPS = "S" Then
            ctr(0).BackColor = Color.Cyan
            ctr(0).Enabled = True
            ctr(0).Cursor = Cursors.Hand
            vExNow = 1
        Else
            vExNow = 1
        End If

        picExamView1.Image = Nothing
        picExamView2.Image = Nothing

        Dim fExam1 As String = pExSaveinfo & "bmp1.jpg"
        Dim fExam2 As String = pExSaveinfo & "bmp2.jpg"

        Dim mpic As Image

        ' Each image column is converted from its byte value only when it is not DBNull, and
        ' otherwise the box keeps the Nothing set above.
        If Not IsDBNull(dgViewQu.Table.Rows(vExNow - 1)("colPic1")) Then
            mpic = funBytetoImage(dgViewQu.Table.Rows(vExNow - 1)("colPic1"))
            picExamView1.Image = mpic
        End If

        If Not IsDBNull(dgViewQu.Table.Rows(vExNow - 1)("colPic2")) Then
            mpic = funBytetoImage(dgViewQu.Table.Rows(vExNow - 1)("colPic2"))
            picExamView2.Image = mpic
        End If

        lblExNo.Text = "[문제 1]"
        lblExTitle.Text = Replace(DeTagCheck(dgViewQu.Table.Rows(vExNow - 1)("colExamText").ToString), "<br>", vbNewLine)

        ' colTime is in minutes, so "5" gives 300 seconds. Val returns 0 for non-numeric text,
        ' which leaves a zero bar, and the first tick then ends the question.
        vTick = Val(dgViewQu.Table.Rows(vExNow - 1)("colTime").ToString) * 60
        vTicksA = vTick
        pbar1.Maximum = vTick
        pbar1.Value = pbar1.Maximum

        lblTimerA.Text = TimeConvert(vTicksA)
        Timer1.Enabled = True

    End Sub

    Private Sub picClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picClose.Click
        Dim msgEnd As Integer
        ' Asks the user to confirm ending the question, and only Yes leads to subExamClose.
        msgEnd = MsgBox("케이블링 문제를 종료 합니다. 케이블링 문제를 종료 후에는 다시 이 문제를 실행 할 수 없습니다. 다음 문제로 이동하여 시험을 계속 진행 하시겠습니까?", MsgBoxStyle.Question + vbYesNo + MsgBoxStyle.Critical, "케이블링 종료")
        If msgEnd = vbYes Then

            subExamClose()

        End If
    End Sub

    Private Sub picClose_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picClose.MouseEnter
        picClose.Image = My.Resources.resControl.mclose_on
    End Sub

    Private Sub picClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picClose.MouseLeave
        picClose.Image = My.Resources.resControl.mclose_off
    End Sub

    ''' <summary>
    ''' The photo is shown only if it loaded, and clicking the photo hides it again.
    ''' </summary>
    Private Sub subUserPhotoShow()
        If vPhotoB = True Then
            picUserPhoto.Visible = True
        End If
    End Sub

    Private Sub lblExamID_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblExamID.MouseDoubleClick
        subUserPhotoShow()

    End Sub

    Private Sub lblName_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblName.MouseDoubleClick
        subUserPhotoShow()

    End Sub

    Private Sub picUserPhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picUserPhoto.Click
        picUserPhoto.Visible = False
    End Sub

    ''' <summary>
    ''' Loads the file into the given picture box when it exists, and otherwise clears the box.
    ''' </summary>
    Private Sub subimgOpen(ByVal vpic As PictureBox, ByVal vFile As String)
        If File.Exists(vFile) Then
            Dim filestream As IO.FileStream = New IO.FileStream(vFile, IO.FileMode.Open, IO.FileAccess.Read)
            Dim bmp As System.Drawing.Image = funStreamToImage(filestream)
            vpic.Image = bmp
            filestream.Close()
        Else
            vpic.Image = Nothing
        End If

    End Sub

    Private Sub subExamClose()
        ' Disabling the timer first stops a later tick from calling this method again while it
        ' runs.
        Timer1.Enabled = False

        ' vTick is the full time set in Load, not the remaining vTicksA.
        pUseTime = pExTime - vTick
        Dim oParamA As String
        Dim oParamB As String
        oParamA = dgViewQu.Table.Rows(vExNow - 1)("colNum").ToString
        ' Pads the question number to two digits, so colNum "3" becomes "03" and the file name
        ' becomes pExamID & "_03.ans".
        If Len(oParamA) = 1 Then
            oParamA = "0" & oParamA
        End If
        oParamB = pExamID & "_" & oParamA & ".ans"

        Dim msg As String
        Dim sw As System.IO.TextWriter

        ' Fields are separated by character code 16 and end with a separator and a newline, and
        ' WriteLine adds one more line break. The file is overwritten, not appended, and is
        ' written as UTF-8.
        msg = pUserName & ChrW(16) & pExamID & ChrW(16) & pTitle & ChrW(16) & oParamA & ChrW(16) & pUseTime & ChrW(16) & "케이블링" & ChrW(16) & vbNewLine
        sw = New System.IO.StreamWriter(pExSaveUser & oParamB, False, System.Text.Encoding.UTF8)
        sw.WriteLine(msg)
        sw.Flush()
        sw.Close()
        sw = Nothing

        ' Any failure while closing frmExamView is ignored, so the hand-off to the next question
        ' still happens.
        Try
            If pEView = True Then
                frmExamView.Close()
            End If
        Catch ex As Exception

        End Try
        ' With vExNow = 1, the next form is told to start at question 2.
        pExNo = vExNow + 1
        frmCheckQ2.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each tick counts as one second of vTicksA. The bar and label are refreshed, the question is
    ''' closed once the count hits zero, and both turn red at exactly 60 seconds. Exceptions are
    ''' swallowed.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            vTicksA -= 1
            If vTicksA <= 0 Then vTicksA = 0

            pbar1.Value = vTicksA
            Application.DoEvents()

            lblTimerA.Text = TimeConvert(vTicksA)
            Application.DoEvents()

            If vTicksA = 0 Then
                lblTimerA.Text = "00:00:00"
                Timer1.Enabled = False
                Call subExamClose()
            ElseIf vTicksA = 60 Then
                lblTimerA.ForeColor = Color.Red
                pbar1.ForeColor = Color.Red
            End If

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Formats seconds as MM:SS, or as HH:MM:SS once there is at least an hour. For example, 3725
    ''' gives 62 minutes and 5 seconds, then 1 hour and 2 minutes, so the result is "01:02:05",
    ''' while 45 gives "00:45". Hours above 99 are not padded.
    ''' </summary>
    Private Function TimeConvert(ByVal sec As Integer) As String
        On Error Resume Next
        Dim h, m, s As Integer

        If sec >= 60 Then
            h = 0
            m = Math.Truncate(sec / 60)
            s = sec Mod 60
            If m >= 60 Then
                h = Math.Truncate(m / 60)
                m = m Mod 60
            End If
        Else
            h = 0
            m = 0
            s = sec
        End If

        If h > 0 Then

            If h > 99 Then
                TimeConvert = h & ":" & StrDup(2 - Len(CStr(m)), "0") & m & ":" & StrDup(2 - Len(CStr(s)), "0") & s
            Else
                TimeConvert = StrDup(2 - Len(CStr(h)), "0") & h & ":" & StrDup(2 - Len(CStr(m)), "0") & m & ":" & StrDup(2 - Len(CStr(s)), "0") & s
            End If

        Else
            TimeConvert = StrDup(2 - Len(CStr(m)), "0") & m & ":" & StrDup(2 - Len(CStr(s)), "0") & s
        End If
    End Function


    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Reuses the confirmation path, so the close button asks before ending the question.
        Call picClose_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Shows a non-empty picture box's image in picShow, centred on the form. Clicking picShow
    ''' hides it again.
    ''' </summary>
    Private Sub subImageZoom(ByVal vpic As PictureBox)
        If Not IsNothing(vpic.Image) Then
            Dim imgW As Point = vpic.Image.Size

            picShow.Image = vpic.Image
            picShow.Left = (Me.Width - picShow.Width) / 2
            picShow.Top = (Me.Height - picShow.Height) / 2
            picShow.Visible = True
        End If
    End Sub

    Private Sub picShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picShow.Click
        picShow.Visible = False
    End Sub

End Class
