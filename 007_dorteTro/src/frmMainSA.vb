' Runs the timed first part of a test session. On load it takes the question rows from pExamxmlDS,
' makes one numbered button per question, enables the first seven, and sets a countdown to the sum
' of their colTime minutes. Choosing a button first saves the answer of the question on screen;
' subQuChange then draws the chosen question in one of three panels picked by colStyle: multiple
' choice, written answer, or an image panel whose start button writes userinfo.inf and launches an
' external tool or the drag-and-drop form. Answers are kept as per-question .ans files under
' pExSaveUser, each with one ChrW(16)-separated header line followed by the answer. When the
' countdown reaches zero, or the end button is confirmed, the current answer is saved silently and
' subExamClose hands over to frmCheckQ2.
Imports System.IO

Public Class frmMainSA
    Dim vPhotoB As Boolean '사진 출력 여부
    ''' <summary>
    ''' Total time budget in seconds, fixed in Load as the summed colTime minutes times 60; vTicksA
    ''' is the part still left.
    ''' </summary>
    Dim vTick As Integer
    Dim vTicksA As Integer   '타입 카운터  ' A 는 전체 시간, B는 샘플 풀이를 위한 시간 제어
    Dim vExamCount As Integer
    ''' <summary>
    ''' One-based question number, so row and button index are always vExNow - 1.
    ''' </summary>
    Dim vExNow As Integer   '현재 문제 번호
    ''' <summary>
    ''' Zero means no question has been shown yet, which makes subQuChange skip colouring a previous
    ''' button.
    ''' </summary>
    Dim vOldNo As Integer   '바로 직전의 문제 번호
    Dim dgViewQu As DataView
    ''' <summary>
    ''' Indexed like the buttons (0 to 20); set to True when the question's .ans file exists at the
    ''' moment the user leaves it.
    ''' </summary>
    Dim vQOK() As Boolean    '문제 답안 확인
    Dim vWStyle As String '윈도우 실행 프로그램 파일명
    Dim vWStyleOld As String '전에 실행되던 프로세스
    ''' <summary>
    ''' colStyle of the question on screen; selects the panel and which save routine applies.
    ''' </summary>
    Dim vExStyle As String '실행될 프로그램 스타일
    ''' <summary>
    ''' Style of the last question drawn; btnQu_Click reads it to pick the save routine before
    ''' switching away.
    ''' </summary>
    Dim vExStyleOld As String '전 문제의 스타일
    ''' <summary>
    ''' Answer text loaded from the .ans file; the save routines compare against it and skip writing
    ''' when nothing changed.
    ''' </summary>
    Dim vOldAns As String
    ''' <summary>
    ''' Point is used here as a width/height pair as well as a position, for the image and
    ''' written-answer panels.
    ''' </summary>
    Dim vQuViewLocation As Point      '문제 보기 창 위치 좌표 및 크기
    Dim vQuViewSize As Point        ' 문제 보기 창의 크기
    ''' <summary>
    ''' Location and size used for the multiple-choice panel.
    ''' </summary>
    Dim vQuSelLocation As Point     '문제 보기 창 위치 좌표 및 크기
    Dim vQuSelSize As Point        ' 문제 보기 창의 크기
    ''' <summary>
    ''' Number of questions this form handles, counted from the first row; also decides which
    ''' buttons are enabled and which rows feed the time sum.
    ''' </summary>
    Dim KTotal As Integer '관리자 전용 문제 갯수
    ''' <summary>
    ''' Alt+F4 ends the whole program through subProgramEnd, not just this form.
    ''' </summary>
    Private Sub frmMainSA_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' 강제로 종료하려면 ALT + F4 를 누르면 종료 할 수 있게 되어있럶.
        If e.Alt And e.KeyCode = Keys.F4 Then
            subProgramEnd()
        End If
    End Sub
    ''' <summary>
    ''' Attached to panBack in Load because panBack holds focus, so the key combination still
    ''' reaches subProgramEnd when the form itself is not focused.
    ''' </summary>
    Private Sub panKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' 강제로 종료하려면 ALT + F4 를 누르면 종료 할 수 있게 되어있럶.
        If e.Alt And e.KeyCode = Keys.F4 Then
            subProgramEnd()
        End If
    End Sub
    Private Sub frmMainSA_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The countdown is stopped first so no tick can run against a form that is being disposed.
        Timer1.Enabled = False
        Me.Dispose()
    End Sub
    Private Sub frmMainSA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ActiveControl = panBack
        AddHandler panBack.KeyDown, AddressOf panKeyDown
        Me.WindowState = FormWindowState.Maximized
        ' Centres panBack and the hidden photo box on the maximized form.
        panBack.Left = CInt(Math.Round((Me.Width - panBack.Width) / 2, 0))
        panBack.Top = CInt(Math.Round((Me.Height - panBack.Height) / 2, 0))
        picUserPhoto.Left = CInt(Math.Round((Me.Width - picUserPhoto.Width) / 2, 0))
        picUserPhoto.Top = CInt(Math.Round((Me.Height - picUserPhoto.Height) / 2, 0))
        '문제 로딩 작업
        dgViewQu = pExamxmlDS.Tables(0).DefaultView
        vExamCount = dgViewQu.Table.Rows.Count     '전체 문제 수 로드
        lblExamID.Text = pExamID
        lblName.Text = pUserName
        lblTitle.Text = Replace(pTitle, "없음", "")
        ' If a photo file is found, it is read through a stream and vPhotoB is set, so later
        ' double-clicks on the ID or name can show it.
        If File.Exists(pExSaveinfo & pExamID & "jpg") Then
            Dim Fs As System.IO.FileStream = New FileStream(pExSaveinfo & pExamID & "jpg", FileMode.Open, FileAccess.Read)
            Dim vTempImg As Image = funStreamToImage(Fs)
            picUserPhoto.Image = vTempImg
            Fs.Close()
            vPhotoB = True
        Else
            picUserPhoto.Image = Nothing
            vPhotoB = False
        End If
        ' pExTotal replaces the row count, so the number of visible buttons follows pExTotal; the
        ' table must have at least that many rows, or reading colNum below fails.
        vExamCount = pExTotal
        ' This part holds the first 7 questions (frmCheckQ2 then asks for the 8th); vQOK keeps one flag a button.
        KTotal = 7
        ReDim vQOK(20)
        '버튼 배열 생성
        Dim btnSel(20) As System.Windows.Forms.Button
        btnSel(0) = btnQu1
        btnSel(1) = btnQu2
        btnSel(2) = btnQu3
        btnSel(3) = btnQu4
        btnSel(4) = btnQu5
        btnSel(5) = btnQu6
        btnSel(6) = btnQu7
        btnSel(7) = btnQu8
        btnSel(8) = btnQu9
        btnSel(9) = btnQu10
        btnSel(10) = btnQu11
        btnSel(11) = btnQu12
        btnSel(12) = btnQu13
        btnSel(13) = btnQu14
        btnSel(14) = btnQu15
        btnSel(15) = btnQu16
        btnSel(16) = btnQu17
        btnSel(17) = btnQu18
        btnSel(18) = btnQu19
        btnSel(19) = btnQu20
        btnSel(20) = btnQu21
        Dim i, T, Sum As Integer
        ' Every button gets Tag = index + 1, which btnQu_Click reads as the question number.
        ' Buttons inside the count are shown orange and disabled, and the rest are hidden; only
        ' the first button gets a Click handler.
        For i = 0 To btnSel.Length - 1
            btnSel(i).Tag = i + 1
            If i < vExamCount Then
                '버튼 클릭 이벤트 추가
                AddHandler btnSel(i).Click, AddressOf btnQu_Click
                btnSel(i).Text = dgViewQu.Table.Rows(i).Item("colNum").ToString
                btnSel(i).BackColor = Color.DarkOrange
                btnSel(i).Visible = True
                btnSel(i).Enabled = False
            Else
                btnSel(i).Visible = False
            End If
        Next
        ' Zero here lets the first subQuChange draw question 1 without judging a previous
        ' question.
        vOldNo = 0
        Sum = 0

        ' Only the first KTotal buttons become clickable, and only their colTime values count
        ' toward the budget. Val turns a non-numeric time into 0. Example: seven questions of 5
        ' minutes give Sum = 35 and vTick = 2100 seconds.
        For i = 0 To KTotal - 1
            btnSel(i).Enabled = True
            Sum = Sum + Val(dgViewQu.Table.Rows(i).Item("colTime").ToString)
        Next
        ' Buttons from KTotal on, including hidden ones, are greyed and lose the hand cursor,
        ' marking them as outside this part.
        For T = KTotal To btnSel.Length - 1
            btnSel(T).Cursor = Cursors.Default
            btnSel(T).BackColor = Color.Gainsboro
        Next
        vExNow = 1
        vTick = Sum * 60
        picExamView1.Image = Nothing
        picExamView2.Image = Nothing
        vWStyle = ""
        picExamViewQ1.Image = Nothing
        picExamViewW1.Image = Nothing
        picExamViewW2.Image = Nothing
        ' The question panels take the places of the full view panel (as in frmMainQ1) and of the choices panel,
        ' in the scale the form was laid out in (panBack is 1000x750 in the designer).
        Dim vSX As Single = panBack.Width / 1000, vSY As Single = panBack.Height / 750
        ' The Single products are narrowed to Integer when they go into Point.
        vQuViewLocation = New Point(100 * vSX, 195 * vSY)
        vQuViewSize = New Point(820 * vSX, 439 * vSY)
        vQuSelLocation = New Point(27 * vSX, 160 * vSY)
        vQuSelSize = New Point(949 * vSX, 541 * vSY)
        panExamView.Size = vQuViewSize
        panExamView.Location = vQuViewLocation

        panExamViewQ.Size = vQuSelSize
        panExamViewQ.Location = vQuSelLocation

        panExamViewW.Size = vQuViewSize
        panExamViewW.Location = vQuViewLocation
        ' The progress bar starts full at vTick and Timer1 drains it one unit per tick.
        vTicksA = vTick
        pbar1.Maximum = vTick
        pbar1.Value = pbar1.Maximum
        lblTimerA.Text = TimeConvert(vTicksA)
        Timer1.Enabled = True
        vExStyleOld = ""
        vOldAns = ""
        ' The first question is drawn only after the timer starts, with vExStyleOld empty so no
        ' save is attempted.
        Call subQuChange()
    End Sub
    ''' <summary>
    ''' The photo is shown only if Load managed to read it; a click on the photo hides it again.
    ''' </summary>
    Private Sub subUserPhotoShow()
        If vPhotoB = True Then
            picUserPhoto.Visible = True
        End If
    End Sub
    Private Sub lblExamID_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblExamID.MouseDoubleClick
        Call subUserPhotoShow()
    End Sub
    Private Sub lblName_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblName.MouseDoubleClick
        Call subUserPhotoShow()
    End Sub
    Private Sub picUserPhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picUserPhoto.Click
        picUserPhoto.Visible = False
    End Sub
    ''' <summary>
    ''' Redraws the screen for vExNow. It recolours the previous button by whether its answer file
    ''' exists, loads text and images when the question changed, then shows the panel for its style.
    ''' The button array must match the one built in Load.
    ''' </summary>
    Private Sub subQuChange()
        Dim btnSel(20) As System.Windows.Forms.Button
        btnSel(0) = btnQu1
        btnSel(1) = btnQu2
        btnSel(2) = btnQu3
        btnSel(3) = btnQu4
        btnSel(4) = btnQu5
        btnSel(5) = btnQu6
        btnSel(6) = btnQu7
        btnSel(7) = btnQu8
        btnSel(8) = btnQu9
        btnSel(9) = btnQu10
        btnSel(10) = btnQu11
        btnSel(11) = btnQu12
        btnSel(12) = btnQu13
        btnSel(13) = btnQu14
        btnSel(14) = btnQu15
        btnSel(15) = btnQu16
        btnSel(16) = btnQu17
        btnSel(17) = btnQu18
        btnSel(18) = btnQu19
        btnSel(19) = btnQu20
        btnSel(20) = btnQu21
        ' Cyan marks the current question; it is overwritten when the user moves on.
        btnSel(vExNow - 1).BackColor = Color.Cyan
        If vOldNo > 0 And vOldNo <> vExNow Then
            ' Answer files use a two-digit number: question 3 becomes "<exam id>_03.ans", while 12
            ' stays "12".
            Dim vTemp As String = Trim(Str(vOldNo))
            If Len(vTemp) = 1 Then
                vTemp = "0" & vTemp
            End If
            ' Green means an answer file exists for the question just left; orange means none
            ' does. Having the file is the only test, not its content.
            If File.Exists(pExSaveUser & pExamID & "_" & vTemp & ".ans") Then
                vQOK(vOldNo - 1) = True
                btnSel(vOldNo - 1).BackColor = Color.LimeGreen
            Else
                vQOK(vOldNo - 1) = False
                btnSel(vOldNo - 1).BackColor = Color.DarkOrange
            End If
        End If
        ' Images and titles are reloaded only on a real change. Clicking the current button again
        ' keeps them and only refreshes the answer panel below.
        If vOldNo <> vExNow Then
            '현재 화면 지우기
            picExamView1.Image = Nothing
            picExamView2.Image = Nothing
            picExamViewW1.Image = Nothing
            picExamViewW2.Image = Nothing
            picExamViewQ1.Image = Nothing
            ' pExTitle is shared state; btnStart_Click later writes it into userinfo.inf.
            pExTitle = dgViewQu.Table.Rows(vExNow - 1).Item("colExamText").ToString
            pExTitle = Replace(pExTitle, "없음", "")
            ' vExStyle is updated only inside this branch, so a repeated click keeps the earlier
            ' style.
            vExStyle = dgViewQu.Table.Rows(vExNow - 1).Item("colStyle")
            lblExNo.Text = "[문제" & vExNow & "]"
            lblExTitle.Text = Replace(DeTagCheck(dgViewQu.Table.Rows(vExNow - 1).Item("colExamText").ToString), "<br>", vbCrLf)
            Dim vPath1 As String = pExSaveinfo & "bmp1.jpg"
            Dim vPath2 As String = pExSaveinfo & "bmp2.jpg"
            If vExNow <= dgViewQu.Table.Rows.Count Then
                ' The first image goes to the picture box of the panel that will be shown:
                ' multiple choice uses Q1, written answer uses W1, and every other style uses
                ' View1.
                If Not (IsDBNull(dgViewQu.Table.Rows(vExNow - 1).Item("colPic1"))) Then
                    Dim vImg As Image = funBytetoImage(DirectCast(dgViewQu.Table.Rows(vExNow - 1).Item("colPic1"), Byte()))
                    If vExStyle = "다지선다형" Then
                        picExamViewQ1.Image = vImg
                    ElseIf vExStyle = "서술형" Then
                        picExamViewW1.Image = vImg
                    Else
                        picExamView1.Image = vImg
                    End If

                End If
                ' The second image is skipped for drag-and-drop. For multiple choice it is decoded
                ' but not placed in any box.
                If Not (IsDBNull(dgViewQu.Table.Rows(vExNow - 1).Item("colPic2"))) And vExStyle <> "드래그앤드롭" Then
                    Dim vImg As Image = funBytetoImage(DirectCast(dgViewQu.Table.Rows(vExNow - 1).Item("colPic2"), Byte()))
                    If vExStyle = "다지선다형" Then
                    ElseIf vExStyle = "서술형" Then
                        picExamViewW2.Image = vImg
                    Else
                        picExamView2.Image = vImg
                    End If
                End If
            End If
        End If
        ' Recorded before the panel is shown, so the next call compares against this question.
        vOldNo = vExNow
        '문제 내용 디스플레이
        If vExStyle = "다지선다형" Then
            Call subMultiSel()
            panExamView.Visible = False
            panExamViewW.Visible = False
            panExamViewQ.Visible = True
            btnStart.Visible = False
        ElseIf vExStyle = "서술형" Then
            Call subWriteSel()
            panExamViewQ.Visible = False
            panExamView.Visible = False
            panExamViewW.Visible = True
            btnStart.Visible = False
        Else
            panExamViewQ.Visible = False
            panExamViewW.Visible = False
            panExamView.Visible = True
            btnStart.Visible = True
        End If
        ' Lets the next button click know which save routine matches what is on screen.
        vExStyleOld = vExStyle
    End Sub
    ''' <summary>
    ''' Loads the saved choice for the current multiple-choice question and hands text, options and
    ''' saved answer to subSelectSet as one ChrW(16)-joined string; none of the three parts may
    ''' contain ChrW(16) itself.
    ''' </summary>
    Private Sub subMultiSel()
        Dim vTitle As String
        Dim vTemp As String = Trim(Str(vExNow))
        If Len(vTemp) = 1 Then
            vTemp = "0" & vTemp
        End If
        ' pExNo is shared and subSelectSet reads it for its label, so it must be set before that
        ' call.
        pExNo = vExNow

        Dim vAnsFile As String = pExSaveUser & pExamID & "_" & vTemp & ".ans"
        Dim TR As System.IO.TextReader
        Dim Line As String
        Dim vCount As Integer
        Dim vMemo As String
        Line = ""
        vMemo = ""
        If File.Exists(vAnsFile) Then
            TR = New StreamReader(vAnsFile)
            Do
                Line = TR.ReadLine
                ' 현재 작업 문서의 마지막 라인이 null(아무것도 없는 상태) 이면 작업 종료
                If Line Is Nothing Then Exit Do
                vCount += 1 '한줄 읽을 때마다 카운트 증가
                ' The first line is the header written by the save routines; only the later
                ' non-empty lines are the answer, each kept with a trailing CrLf.
                If vCount > 1 Then
                    If Line <> "" Then
                        vMemo = vMemo & Line & vbCrLf
                    End If
                End If
            Loop
            TR.Close()
        End If
        vTitle = dgViewQu.Table.Rows(vExNow - 1).Item("colExamText").ToString & ChrW(16) & dgViewQu.Table.Rows(vExNow - 1).Item("colExamSub").ToString & ChrW(16) & DeTagCheck(vMemo)
        Call subSelectSet(vTitle)
    End Sub
    ''' <summary>
    ''' Builds the option controls in panAns from the "|"-separated option list, ticks the options
    ''' found in the saved answer, and stores that answer in vOldAns for the save comparison.
    ''' </summary>
    Private Sub subSelectSet(ByVal vTemp As String)
        '객관식 문제 디스플레이 화면 설정
        Dim vTemp1() As String = Split(vTemp, ChrW(16))
        lblExNoQ.Text = "[문제" & pExNo & "]"
        txtQuest.Text = vTemp1(0)
        ' colExamSub holds the options separated by "|", for example "A|B|C" gives three options;
        ' the first empty item ends the list.
        Dim vTempx1() As String = Split(vTemp1(1), "|")
        Dim vLoc As New Point
        vLoc.X = 3
        vLoc.Y = 12
        Dim vDis As Integer = 20
        Dim vTotal As Integer = vTempx1.Length
        Dim i As Integer
        ' Old controls are removed so panAns.Controls holds exactly this question's options in
        ' creation order; the control index plus one is the option number that save and restore
        ' rely on.
        panAns.Controls.Clear()
        ' With pPS = "S", check boxes allow several answers; otherwise radio buttons in the same
        ' panel allow only one.
        If pPS = "S" Then
            For i = 0 To vTotal - 1
                If vTempx1(i) = "" Then Exit For
                Dim vChk As New CheckBox
                vChk.Name = "c" & i + 1
                vChk.AutoSize = True
                vChk.Checked = False
                vChk.Text = "보기" & i + 1 & ")"
                panAns.Controls.Add(vChk)
                vChk.Location = New Point(vLoc.X, vLoc.Y)
                ' Controls are placed in a single row starting at (3, 12), each moved right by its
                ' own auto-sized width plus 20 pixels.
                vLoc.X = vLoc.X + vChk.Width + vDis
                ' A leading line break is dropped before the option gets its "보기n) " prefix for
                ' the text box.
                If Strings.Left(vTempx1(i), 2) = vbCrLf Then
                    vTempx1(i) = Mid(vTempx1(i), 3)
                End If
                vTempx1(i) = "보기" & i + 1 & ") " & Trim(vTempx1(i))
            Next
        Else
            For i = 0 To vTotal - 1
                If vTempx1(i) = "" Then Exit For
                Dim vChk As New RadioButton
                vChk.Name = "c" & i + 1
                vChk.AutoSize = True
                vChk.Checked = False
                vChk.Text = "보기" & i + 1 & ")"
                panAns.Controls.Add(vChk)
                vChk.Location = New Point(vLoc.X, vLoc.Y)
                vLoc.X = vLoc.X + vChk.Width + vDis
                If Strings.Left(vTempx1(i), 2) = vbCrLf Then
                    vTempx1(i) = Mid(vTempx1(i), 3)
                End If
                vTempx1(i) = "보기" & i + 1 & ") " & Trim(vTempx1(i))
            Next
        End If

        ' The saved answer is a comma list such as "2,4", which ticks the second and fourth
        ' controls; numbers above the control count are ignored.
        If vTemp1(2) <> "" Then
            Dim vTempOld() As String = Split(vTemp1(2), ",")
            vTotal = vTempOld.Length
            For i = 0 To vTotal - 1
                Dim vQ As Integer = Val(vTempOld(i))
                If vQ <= panAns.Controls.Count Then
                    If TypeOf (panAns.Controls(vQ - 1)) Is RadioButton Then
                        Dim vRadio As RadioButton = panAns.Controls(vQ - 1)
                        vRadio.Checked = True
                    ElseIf TypeOf (panAns.Controls(vQ - 1)) Is CheckBox Then
                        Dim vChk As CheckBox = panAns.Controls(vQ - 1)
                        vChk.Checked = True
                    End If
                End If
            Next
            ' Kept in encoded form because subbtnQSaveClick compares its own TagCheck output
            ' against it, with line breaks removed.
            vOldAns = TagCheck(vTemp1(2))
        Else
            vOldAns = ""
        End If

        ' Each option is shown as its own paragraph, separated by a blank line.
        txtSub.Text = Replace(Join(vTempx1, "|"), "|", vbCrLf & vbCrLf)
    End Sub
    ''' <summary>
    ''' Loads the current written question and any saved answer; the header line is skipped in the
    ''' same way as in subMultiSel.
    ''' </summary>
    Private Sub subWriteSel()
        Dim vTemp As String = Trim(Str(vExNow))
        If Len(vTemp) = 1 Then
            vTemp = "0" & vTemp
        End If
        pExNo = vExNow
        Dim vAnsFile As String = pExSaveUser & pExamID & "_" & vTemp & ".ans"
        lblExNoW.Text = "[문제" & pExNo & "]"
        txtQuestW.Text = dgViewQu.Table.Rows(vExNow - 1).Item("colExamText").ToString
        '파일이 존재하면 내용을 읽어온다
        Dim TR As System.IO.TextReader
        Dim Line As String
        Dim vCount As Integer
        Dim vMemo As String
        Line = ""
        vMemo = ""
        If File.Exists(vAnsFile) Then
            TR = New StreamReader(vAnsFile)
            Do
                Line = TR.ReadLine
                ' 현재 작업 문서의 마지막 라인이 null(아무것도 없는 상태) 이면 작업 종료
                If Line Is Nothing Then Exit Do
                vCount += 1 '한줄 읽을 때마다 카운트 증가
                If vCount > 1 Then
                    If Line <> "" Then
                        vMemo = vMemo & Line & vbCrLf
                    End If
                End If
            Loop
            TR.Close()
        End If
        ' vOldAns keeps the file text as read, while the text box shows the DeTagCheck form;
        ' subbtnWSaveClick compares against this raw value.
        vOldAns = vMemo
        txtAns.Text = DeTagCheck(vMemo)
    End Sub
    ''' <summary>
    ''' Shared Click handler for the question buttons. It saves the on-screen answer with the
    ''' routine that matches vExStyleOld, then switches to the question in the sender's Tag.
    ''' </summary>
    Private Sub btnQu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Any error in saving or redrawing is skipped and the handler carries on with the next
        ' statement.
        On Error Resume Next
        Select Case (vExStyleOld)
            Case "다지선다형"
                ' Going through the button handler means the save can still show the confirmation
                ' and overwrite prompts while the user switches questions.
                Call btnQSave_Click(Nothing, Nothing)
            Case "서술형"
                Call btnWSave_Click(Nothing, Nothing)
        End Select
        ' Tags are set to 1..21 in Load; a missing or zero tag leaves the current question in
        ' place.
        Dim vNewNo As Integer = Val(sender.tag)
        If vNewNo < 1 Then Exit Sub
        vExNow = vNewNo
        Call subQuChange()
    End Sub
    ''' <summary>
    ''' Loads an image file into the given box through a stream that is closed afterwards; a missing
    ''' file clears the box.
    ''' </summary>
    Private Sub subimgOpen(ByVal vpic As PictureBox, ByVal vFile As String)
        If File.Exists(vFile) Then
            Dim Fs As System.IO.FileStream = New FileStream(vFile, FileMode.Open, FileAccess.Read)
            Dim vTempImg As Image = funStreamToImage(Fs)
            vpic.Image = vTempImg
            Fs.Close()
        Else
            vpic.Image = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Each tick takes one second off the remaining time, updates the bar, label and shared
    ''' pUseTime, and ends the part when it reaches zero. Exceptions are swallowed so the timer
    ''' keeps running.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            vTicksA = vTicksA - 1
            ' Clamped so the progress bar value never goes below its minimum.
            If vTicksA <= 0 Then
                vTicksA = 0
            End If
            pbar1.Value = vTicksA
            pUseTime = vTicksA
            Application.DoEvents()
            lblTimerA.Text = TimeConvert(vTicksA)
            Application.DoEvents()
            ' Runs once, because the timer is disabled here: the open answer is saved without a
            ' message, the view form is closed, and control passes to frmCheckQ2.
            If vTicksA = 0 Then
                Timer1.Enabled = False
                lblTimerA.Text = "00:00:00"
                Call subLastSave()
                Call subExamViewFormClose()

                Call subExamClose()
            ElseIf vTicksA = 300 Then
                lblTimerA.ForeColor = Color.Red
                pbar1.ForeColor = Color.Red
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Formats seconds as MM:SS, or HH:MM:SS once an hour is reached. Example: 3725 gives 62
    ''' minutes and 5 seconds, then 1 hour 2 minutes, shown as "01:02:05"; 125 gives "02:05" and 45
    ''' gives "00:45".
    ''' </summary>
    Private Function TimeConvert(ByVal sec As Integer) As String
        On Error Resume Next
        '초단위 시분초로 변환
        Dim tH, tM, ts As Integer
        If sec >= 60 Then
            tH = 0

            tM = Math.Truncate(sec / 60)
            ts = sec Mod 60
            If tM >= 60 Then
                tH = Math.Truncate(tM / 60)
                tM = tM Mod 60
            End If
        Else
            tH = 0            '시
            tM = 0            '분
            ts = sec          '초
        End If
        ' Over 99 hours the hour part is printed without padding; minutes and seconds are always
        ' padded to two digits.
        If tH > 0 Then
            If tH > 99 Then
                TimeConvert = tH & ":" & StrDup(2 - Len(CStr(tM)), "0") & tM & ":" & StrDup(2 - Len(CStr(ts)), "0") & ts
            Else
                TimeConvert = StrDup(2 - Len(CStr(tH)), "0") & tH & ":" & StrDup(2 - Len(CStr(tM)), "0") & tM & ":" & StrDup(2 - Len(CStr(ts)), "0") & ts
            End If
        Else
            TimeConvert = StrDup(2 - Len(CStr(tM)), "0") & tM & ":" & StrDup(2 - Len(CStr(ts)), "0") & ts

        End If
    End Function
    Private Sub picShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picShow.Click
        picShow.Visible = False
    End Sub
    ''' <summary>
    ''' While an external tool started by btnStart_Click runs, this checks for its process each
    ''' tick; once none remain it stops itself and maximizes this form again.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        '?윈도는 창이 너무 넓으면 동작한다.
        '그래서 별도로 확인하도록 타이머로 처리
        Dim tProc() As System.Diagnostics.Process
        Dim vCount As Integer
        tProc = funProcesses(vWStyle)
        vCount = tProc.Length
        If vCount < 1 Then
            Timer2.Enabled = False
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub
    ''' <summary>
    ''' Ends this part and opens frmCheckQ2; both timers stop so neither fires against the closing
    ''' form.
    ''' </summary>
    Private Sub subExamClose()
        Timer1.Enabled = False
        Timer2.Enabled = False
        ' pUseTime is reset from pExTime and the whole budget vTick, not from the remaining time.
        ' For example, 3600 and 2100 give 1500.
        pUseTime = pExTime - vTick
        ' frmCheckQ2 reads pExNo, so it continues at question KTotal + 1, that is 8.
        pExNo = KTotal + 1
        frmCheckQ2.Show()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Returns image colPic1 to colPic7 of the current question (vNum 3 reads colPic3); numbers
    ''' outside 1 to 7 or an empty column give Nothing.
    ''' </summary>
    Public Function funDragGetImage(ByVal vNum As Integer) As Image
        Dim vReImage As Image = Nothing
        If vNum > 0 And vNum <= 7 Then
            If Not (IsDBNull(dgViewQu.Table.Rows(vExNow - 1).Item("colPic" & vNum))) Then
                vReImage = funBytetoImage(DirectCast(dgViewQu.Table.Rows(vExNow - 1).Item("colPic" & vNum), Byte()))
            End If
        End If
        Return vReImage
    End Function
    ''' <summary>
    ''' The current answer is saved and the view form closed before the question is asked, so both
    ''' happen even when the user answers No and stays.
    ''' </summary>
    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        '현재 문제 종료
        Call subLastSave()
        Call subExamViewFormClose()
        Select Case MsgBox("리눅스 문제를 종료 합니다. 리눅스 문제를 종료 후에는 다시 이 문제를 실행 할 수 없습니다. 다음 문제로 이동하여 시험을 계속 진행 하시겠습니까?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "리눅스 종료")
            Case MsgBoxResult.Yes '다음문제로 이동
                Call subExamClose()
            Case MsgBoxResult.No
        End Select
    End Sub
    ''' <summary>
    ''' Starts the current tool-based or drag-and-drop question. It writes its images and a
    ''' userinfo.inf file into pExSaveinfo, then opens the drag-and-drop form or launches the
    ''' external program named in colWork.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        Dim vImg As Image
        Dim vPath1 As String = pExSaveinfo & "bmp1.jpg"
        Dim vPath2 As String = pExSaveinfo & "bmp2.jpg"
        Dim vCount As Integer
        ' The shown images are re-encoded as JPEG to bmp1.jpg and bmp2.jpg; when a box is empty,
        ' the old file is deleted so no image from an earlier question remains.
        If Not (IsNothing(picExamView1.Image)) Then
            Dim Stream As New System.IO.MemoryStream(ImageToByteArray(picExamView1.Image))
            vImg = System.Drawing.Image.FromStream(Stream)
            vImg.Save(vPath1, System.Drawing.Imaging.ImageFormat.Jpeg)
        Else
            If IO.File.Exists(vPath1) Then
                IO.File.Delete(vPath1)
            End If
        End If
        If Not (IsNothing(picExamView2.Image)) Then
            Dim Stream As New System.IO.MemoryStream(ImageToByteArray(picExamView2.Image))
            vImg = System.Drawing.Image.FromStream(Stream)
            vImg.Save(vPath2, System.Drawing.Imaging.ImageFormat.Jpeg)
        Else
            If IO.File.Exists(vPath2) Then
                IO.File.Delete(vPath2)
            End If
        End If

        Dim vStyle As String = dgViewQu.Table.Rows(vExNow - 1).Item("colStyle").ToString
        Dim vTemp As String = Trim(Str(vExNow))
        If Len(vTemp) = 1 Then
            vTemp = "0" & vTemp
        End If
        pExNo = vExNow
        Dim vInfo As String = "userinfo.inf"
        Dim vAnsFile As String = pExSaveUser & pExamID & "_" & vTemp & ".ans"
        pExTitle = dgViewQu.Table.Rows(vExNow - 1).Item("colExamText").ToString
        pExTitle = Replace(pExTitle, "없음", "")
        ' colAns2 without "##" is the default answer written when the user has no saved answer
        ' yet.
        Dim vAns2 As String = Replace(dgViewQu.Table.Rows(vExNow - 1).Item("colAns2").ToString, "##", "")
        Dim vAns1 As String = ""
        Dim vAns As String = ""

        If IO.File.Exists(vAnsFile) Then
            ' Emulator questions, under either spelling, store entries that each begin on a line
            ' containing ChrW(16). A line without it is appended to the previous entry after that
            ' entry's CrLf is removed. For example, lines "a<16>b" and "c" give "a<16>bc". Such
            ' lines are dropped while no entry exists yet.
            If vStyle = "에뮬레이터" Or vStyle = "애뮬레이터" Then
                Dim TR As System.IO.TextReader
                TR = New StreamReader(vAnsFile)
                Do
                    vAns1 = TR.ReadLine
                    ' 현재 작업 문서의 마지막 라인이 null(아무것도 없는 상태) 이면 작업 종료
                    If vAns1 Is Nothing Then Exit Do
                    vCount += 1 '한줄 읽을 때마다 카운트 증가
                    If vCount > 1 Then
                        If vAns1 <> "" Then
                            If InStr(vAns1, ChrW(16)) > 0 Then
                                vAns = vAns & vAns1 & vbCrLf
                            ElseIf vAns <> "" Then
                                vAns = Strings.Left(vAns, Len(vAns) - 2) & vAns1 & vbCrLf
                            End If
                        End If
                    End If
                Loop
                TR.Close()
            Else
                Dim TR As System.IO.TextReader
                TR = New StreamReader(vAnsFile)
                Do
                    vAns1 = TR.ReadLine
                    ' 현재 작업 문서의 마지막 라인이 null(아무것도 없는 상태) 이면 작업 종료
                    If vAns1 Is Nothing Then Exit Do
                    vCount += 1 '한줄 읽을 때마다 카운트 증가
                    If vCount > 1 Then
                        If vAns1 <> "" Then
                            vAns = vAns & vAns1 & vbCrLf
                        End If
                    End If
                Loop
                TR.Close()
            End If
        End If
        ' A saved answer takes the place of the colAns2 default.
        If vAns <> "" Then
            vAns2 = vAns
        End If
        vWStyle = dgViewQu.Table.Rows(vExNow - 1).Item("colWork").ToString
        '윈도 실행 프로그램 저장 작업

        Dim vSaveinfo As String = ""
        ' The header matches the .ans header, but its style field holds the colWork program name
        ' for emulators and colStyle for all others, and the title is added with line breaks
        ' turned into "<br>".
        If vStyle = "에뮬레이터" Or vStyle = "애뮬레이터" Then
            vSaveinfo = pUserName & ChrW(16) & pExamID & ChrW(16) & pTitle & ChrW(16) & vTemp & ChrW(16) & pUseTime & ChrW(16) & vWStyle & ChrW(16) & Replace(TagCheck(pExTitle), vbCrLf, "<br>") & vbCrLf
        Else
            vSaveinfo = pUserName & ChrW(16) & pExamID & ChrW(16) & pTitle & ChrW(16) & vTemp & ChrW(16) & pUseTime & ChrW(16) & vStyle & ChrW(16) & Replace(TagCheck(pExTitle), vbCrLf, "<br>") & vbCrLf
        End If
        ' Any failure while clearing the folder is ignored, so userinfo.inf is still written
        ' below.
        Try
            If IO.File.Exists(pExSaveinfo & vInfo) Then
                File.Delete(pExSaveinfo & "*.*")
            End If
        Catch ex As Exception
        End Try
        Dim writer As StreamWriter
        ' The file is overwritten in UTF-8 with the header line followed by the answer text.
        writer = New StreamWriter(pExSaveinfo & vInfo, False, System.Text.Encoding.UTF8)
        writer.WriteLine(vSaveinfo & vAns2)
        writer.Flush()
        writer.Close()
        writer = Nothing
        '에디터 닫기
        Select Case vStyle
            ' Drag-and-drop questions pass the correct answer and the saved answer through the
            ' shared pTemp and pDrag to frmMainQDrag instead of starting a program.
            Case "드래그앤드롭"
                pTemp = dgViewQu.Table.Rows(vExNow - 1).Item("colAns").ToString
                pDrag = vAns
                frmMainQDrag.Show()
            Case Else
                ' Timer2 is stopped and every running process with the tool's name is killed
                ' first, so only the instance started next is running and the form is not
                ' maximized during the restart.
                vWStyleOld = vWStyle
                If vWStyleOld <> "" Then
                    Timer2.Enabled = False
                    Dim tProc() As System.Diagnostics.Process
                    Dim i, n As Integer
                    tProc = funProcesses(vWStyleOld)
                    n = tProc.Length

                    If n > 0 Then
                        For i = 0 To n - 1
                            tProc(i).Kill()
                        Next
                    End If

                End If
                ' The tool must be <colWork>.exe in the application folder. If it is missing,
                ' nothing starts and Timer2 stays off. Started processes are collected in
                ' pToolStarted.
                Dim vWStylePath As String = My.Application.Info.DirectoryPath & "\" & vWStyle & ".exe"
                If File.Exists(vWStylePath) Then
                    pToolStarted.Add(Process.Start(vWStylePath))
                    Timer2.Enabled = True
                End If
        End Select
    End Sub
    Private Sub btnQSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQSave.Click
        Call subbtnQSaveClick(False)
    End Sub
    ''' <summary>
    ''' Saves the multiple-choice selection as a comma list of option numbers. vBEnd = True skips
    ''' only the final message; the overwrite prompt can still appear.
    ''' </summary>
    Private Sub subbtnQSaveClick(ByVal vBEnd As Boolean)
        Dim vAns As String = ""
        Dim ctlControl As Control
        Dim vTotalCtl As Integer = panAns.Controls.Count
        Dim vCount As Integer = 0

        ' Option numbers come from control order: with options 1 and 3 checked, the list is "1,3,"
        ' and becomes "1,3" below.
        For Each ctlControl In panAns.Controls
            If TypeOf ctlControl Is RadioButton Then
                Dim rdo As RadioButton = CType(ctlControl, RadioButton)
                If rdo.Checked = True Then
                    vAns = vAns & (vCount + 1) & ","
                End If
            ElseIf TypeOf ctlControl Is CheckBox Then
                Dim rdo As CheckBox = CType(ctlControl, CheckBox)
                If rdo.Checked = True Then
                    vAns = vAns & (vCount + 1) & ","
                End If
            End If
            vCount = vCount + 1
        Next
        ' With nothing checked, nothing is written and any earlier answer file stays as it is.
        If vAns <> "" Then
            vAns = TagCheck(Strings.Left(vAns, Len(vAns) - 1))
            If vAns = Replace(vOldAns, vbCrLf, "") Then
                '기존 답안지와 같은 답이면 다시 저장 하지 않는다.
                Exit Sub
            Else
                ' The multiple-choice header records the time still remaining.
                pUseTime = vTicksA
                '답안 파일명 작성
                Dim vTemp As String = Trim(Str(vExNow))
                If Len(vTemp) = 1 Then
                    vTemp = "0" & vTemp
                End If
                Dim vFileName As String = pExamID & "_" & vTemp & ".ans"
                ' The user can keep the existing file by answering No, in which case nothing is
                ' written.
                If File.Exists(pExSaveUser & vFileName) Then
                    Dim vAns1 As Integer = MsgBox("이전에 작성한 답안이 존재 합니다. 덮어쓰기를 하시겠습니까?" & vbCrLf & "예(새로운 파일로 덮어쓰기), 아니오(기존 답안 파일 유지)", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "저장")
                    If vAns1 = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If
                ' Header fields are name, exam ID, title, two-digit number, time and style,
                ' separated by ChrW(16) with a trailing separator; the answer goes on the next
                ' line.
                Dim vSaveinfo As String = pUserName & ChrW(16) & pExamID & ChrW(16) & pTitle & ChrW(16) & vTemp & ChrW(16) & pUseTime & ChrW(16) & "다지선다형" & ChrW(16) & vbCrLf
                Dim writer As StreamWriter
                writer = New StreamWriter(pExSaveUser & vFileName, False, System.Text.Encoding.UTF8)
                writer.WriteLine(vSaveinfo & vAns)
                writer.Flush()
                writer.Close()
                writer = Nothing
                If vBEnd = False Then
                    MsgBox("사용자의 답안이 저장 되었습니다.", MsgBoxStyle.Information, "VALRIFEN7")
                End If
            End If
        End If
    End Sub
    Private Sub btnWSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWSave.Click
        Call subExamViewFormClose()
        Call subbtnWSaveClick(False)
    End Sub
    ''' <summary>
    ''' Saves the written answer unless it is empty or equal to the loaded vOldAns; the header and
    ''' prompt follow the same rules as the multiple-choice save.
    ''' </summary>
    Private Sub subbtnWSaveClick(ByVal vBEnd As Boolean)
        Dim vAns As String = TagCheck(Trim(txtAns.Text))
        If vAns = "" Then Exit Sub
        If vAns = vOldAns Then Exit Sub

        ' This header records vTick, the full budget, whereas the multiple-choice save records the
        ' remaining vTicksA.
        pUseTime = vTick
        '답안 파일명 작성
        Dim vTemp As String = Trim(Str(vExNow))
        If Len(vTemp) = 1 Then
            vTemp = "0" & vTemp
        End If
        Dim vFileName As String = pExamID & "_" & vTemp & ".ans"
        If File.Exists(pExSaveUser & vFileName) Then
            Dim vAns1 As Integer = MsgBox("이전에 작성한 답안이 존재 합니다. 덮어쓰기를 하시겠습니까?" & vbCrLf & "예(새로운 파일로 덮어쓰기), 아니오(기존 답안 파일 유지)", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "저장")
            If vAns1 = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        Dim vSaveinfo As String = pUserName & ChrW(16) & pExamID & ChrW(16) & pTitle & ChrW(16) & vTemp & ChrW(16) & pUseTime & ChrW(16) & "서술형" & ChrW(16) & vbCrLf
        Dim writer As StreamWriter
        writer = New StreamWriter(pExSaveUser & vFileName, False, System.Text.Encoding.UTF8)
        writer.WriteLine(vSaveinfo & vAns)
        writer.Flush()
        writer.Close()
        writer = Nothing
        If vBEnd = False Then
            MsgBox("사용자의 답안이 저장 되었습니다.", MsgBoxStyle.Information, "VALRIFEN7")
        End If
    End Sub
    ''' <summary>
    ''' Shows the image of the given box centred in picShow; a click on picShow hides it, and an
    ''' empty box does nothing.
    ''' </summary>
    Private Sub subImageZoom(ByVal vpic As PictureBox)
        If Not (IsNothing(vpic.Image)) Then
            Dim vImgSize As Point = vpic.Image.Size
            picShow.Image = vpic.Image
            picShow.Left = CInt(Math.Round((Me.Width - picShow.Width) / 2, 0))
            picShow.Top = CInt(Math.Round((Me.Height - picShow.Height) / 2, 0))
            picShow.Visible = True
        End If
    End Sub
    Private Sub picExamViewW1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picExamViewW1.MouseDoubleClick
        Call subImageZoom(picExamViewW1)
    End Sub
    Private Sub picExamViewW2_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picExamViewW2.MouseDoubleClick
        Call subImageZoom(picExamViewW2)
    End Sub
    Private Sub picExamViewQ1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picExamViewQ1.MouseDoubleClick
        Call subImageZoom(picExamViewQ1)
    End Sub
    ''' <summary>
    ''' Admin test entry: the typed text is encoded with clsSecure and, if it matches the fixed
    ''' value, an answer file holding colAns is written for every row in the table.
    ''' </summary>
    Private Sub lblTimerA_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblTimerA.MouseDoubleClick
        '초강제변환
        Dim vData As String = InputBox("이 항목은 관리자가 테스트 용도로 사용합니다." & vbCrLf & "관리자 이외에 이 창을 실행하시면 부정행위로 간주됩니다." & vbCrLf & "창을 취소 하십시오.", "관리자 전용", "관리자 테스트")
        Dim vSecure As New securecode.clsSecure
        vData = vSecure.secInCode(pSecCode, vData, pCerCode)
        vSecure = Nothing
        ' Only an exact match of the encoded input runs the loop; any other input, including the
        ' default text, does nothing.
        If vData = "xsIgeM4IxLtuPBM61ux/IIYYNEffgAu4SgUCd+y9tQg=" Then
            Dim vTicks As Long = pUseTime
            '타입 카운터
            Dim vStep As Integer ' 한번 클릭 동작시
            ' The time written into each header starts at pUseTime and drops by vStep per
            ' question; with pPS = "S" and 2000, the values are 1900, 1800, and so on.
            If pPS = "S" Then
                vStep = 100
            Else
                vStep = 10
            End If
            Dim vCount As Integer = dgViewQu.Table.Rows.Count ' 문제 갯수 계산
            Dim i As Integer ' 카운트용 임시변수 선언
            Dim vStyle, vNum, vTitle, vAnsFile As String
            ' This goes over every row, not just the first KTotal, and takes the file number from
            ' colNum rather than from the row index.
            For i = 0 To vCount - 1
                vStyle = dgViewQu.Table.Rows(i).Item("colStyle").ToString
                vNum = dgViewQu.Table.Rows(i).Item("colNum").ToString
                If Len(vNum) = 1 Then
                    vNum = "0" & vNum
                End If
                vAnsFile = pExSaveUser & pExamID & "_" & vNum & ".ans"
                ' This also overwrites the vWStyle field, leaving it set to the last row's
                ' colWork, which Timer2 then watches.
                vWStyle = dgViewQu.Table.Rows(i).Item("colWork").ToString
                vTitle = Replace(dgViewQu.Table.Rows(i).Item("colAns").ToString, "##", "")
                Dim vSaveinfo As String = ""
                vTicks = vTicks - vStep
                If vStyle = "에뮬레이터" Or vStyle = "애뮬레이터" Then
                    vSaveinfo = pUserName & ChrW(16) & pExamID & ChrW(16) & pTitle & ChrW(16) & vNum & ChrW(16) & vTicks & ChrW(16) & vWStyle & ChrW(16) & vbCrLf
                Else
                    vSaveinfo = pUserName & ChrW(16) & pExamID & ChrW(16) & pTitle & ChrW(16) & vNum & ChrW(16) & vTicks & ChrW(16) & vStyle & ChrW(16) & vbCrLf
                End If
                Dim writer As StreamWriter

                ' Rows numbered R1, R2 or R3 get no file.
                If vNum <> "R1" And vNum <> "R2" And vNum <> "R3" Then
                    writer = New StreamWriter(vAnsFile, False, System.Text.Encoding.UTF8)
                    writer.WriteLine(vSaveinfo & vTitle)
                    writer.Flush()
                    writer.Close()
                    writer = Nothing
                End If
                Application.DoEvents()
            Next
            MsgBox("테스트 완료", MsgBoxStyle.Information, "관리자 전용")
        End If
    End Sub
    ''' <summary>
    ''' Silent save used at timeout and at the end button; it picks the routine by the current row's
    ''' colStyle, so tool-based and drag-and-drop questions save nothing here.
    ''' </summary>
    Private Sub subLastSave()
        Dim vStyle As String = dgViewQu.Table.Rows(vExNow - 1).Item("colStyle").ToString
        Select Case vStyle
            Case "서술형"
                Call subbtnWSaveClick(True)
            Case "다지선다형"
                Call subbtnQSaveClick(True)
        End Select
    End Sub

End Class
