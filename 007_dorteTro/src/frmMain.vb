' Runs the exam-taking screen. On load it reads the question table from pExamxmlDS and wires up to
' 21 numbered question buttons. It picks the starting question and remaining time from pKind, pPS
' and pLevels, then starts a countdown timer. Switching questions goes through btnQu_Click, which
' first auto-saves the current multiple-choice ("다지선다형") or written ("서술형") answer and then calls
' subQuChange to recolor the buttons and show the matching panel. Answers live in per-question
' ".ans" files under pExSaveUser: a Chr(16)-separated header line followed by the answer lines,
' and every loader skips that header line. Other question styles are handed to another form or to
' an external tool by btnStart_Click, and the exam ends in subExamClose, which opens frmCheckAns.
Imports System.Xml.XPath
Imports System.Data.SqlTypes

''' <summary>
''' 문제 풀이
''' </summary>
Public Class frmMain
    ''' <summary>
    ''' True only when the photo file was found during load; subUserPhotoShow checks it so a
    ''' double-click shows nothing when there is no photo.
    ''' </summary>
    Dim vPhotoB As Boolean
    ''' <summary>
    ''' Starting time budget chosen in frmMain_Load. vTicksA is the running countdown: funMainTick
    ''' returns it and Timer1_Tick copies it into pUseTime.
    ''' </summary>
    Dim vTick As Integer
    Dim vTicksA As Integer
    ''' <summary>
    ''' First set from the table's row count, then overwritten with pExTotal. Only question numbers
    ''' below this count get a visible button.
    ''' </summary>
    Dim vExamCount As Integer
    ''' <summary>
    ''' vExNow is the 1-based current question number. vOldNo is the number last shown by
    ''' subQuChange, where 0 means none has been shown yet.
    ''' </summary>
    Dim vExNow As Integer
    Dim vOldNo As Integer
    Dim dgViewQu As DataView
    ''' <summary>
    ''' Indexed by question number minus one. subQuChange sets an entry when leaving a question,
    ''' according to whether its ".ans" file existed.
    ''' </summary>
    Dim vQOK() As Boolean
    ''' <summary>
    ''' vWStyle holds the colWork tool name of the current question, set by btnStart_Click and
    ''' polled by Timer2. vWStyleOld holds the name whose processes are killed.
    ''' </summary>
    Dim vWStyle As String
    Dim vWStyleOld As String
    ''' <summary>
    ''' vExStyle is the colStyle of the question now shown. vExStyleOld keeps it after subQuChange
    ''' so btnQu_Click knows which save routine to run before switching.
    ''' </summary>
    Dim vExStyle As String
    Dim vExStyleOld As String
    ''' <summary>
    ''' Answer as loaded from disk. The save routines compare the new answer with it and skip the
    ''' write when nothing changed.
    ''' </summary>
    Dim vOldAns As String

    ''' <summary>
    ''' The Size values are stored as Points whose X and Y are width and height. All four are
    ''' computed once in frmMain_Load.
    ''' </summary>
    Dim vQuViewLocation As Point
    Dim vQuViewSize As Point
    Dim vQuSelLocation As Point
    Dim vQuSelSize As Point

    ''' <summary>
    ''' Alt+F4 ends the program through subProgramEnd, whether the key reaches the form or panBack.
    ''' </summary>
    Private Sub frmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Alt = True Then
            If e.KeyCode = Keys.F4 Then
                subProgramEnd()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Attached to panBack in frmMain_Load, because panBack is given focus and would otherwise
    ''' receive the key instead of the form.
    ''' </summary>
    Private Sub panKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.Alt = True Then
            If e.KeyCode = Keys.F4 Then
                subProgramEnd()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the seconds still left on the countdown.
    ''' </summary>
    Public Function funMainTick() As Integer
        Return vTicksA
    End Function

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim vFile As String
        ' Focus goes to panBack so that its KeyDown handler, added on the next line, receives
        ' keystrokes.
        Me.ActiveControl = panBack
        AddHandler panBack.KeyDown, AddressOf panKeyDown '화면 최대화
        Me.WindowState = FormWindowState.Maximized
        ' Centering uses the size after maximizing, so panBack and the photo sit in the middle of
        ' the screen.
        panBack.Left = (Me.Width - panBack.Width) / 2
        panBack.Top = (Me.Height - panBack.Height) / 2
        picUserPhoto.Left = (Me.Width - picUserPhoto.Width) / 2
        picUserPhoto.Top = (Me.Height - picUserPhoto.Height) / 2
        dgViewQu = pExamxmlDS.Tables(0).DefaultView
        vExamCount = dgViewQu.Table.Rows.Count
        lblExamID.Text = pExamID
        lblName.Text = pUserName
        ' Strips the placeholder "없음" so that an empty title shows as blank.
        lblTitle.Text = Replace(pTitle, "없음", "")

        '사용자의 사진이 있으면...
        vFile = pExSaveinfo & pExamID & "jpg"
        ' The photo is shown on request only. picUserPhoto is filled here, but subUserPhotoShow
        ' makes it visible later.
        If System.IO.File.Exists(vFile) Then
            Dim fs As New System.IO.FileStream(vFile, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Dim dimg As System.Drawing.Image = funStreamToImage(fs)
            picUserPhoto.Image = dimg
            fs.Close()
            vPhotoB = True
        Else
            picUserPhoto.Image = Nothing
            vPhotoB = False
        End If
        vExamCount = pExTotal
        ' Index i of this array is the button for question i+1. The same table is rebuilt in
        ' subQuChange, and both must stay in this order.
        Dim MyControls(20) As Button
        ReDim vQOK(20)
        MyControls(0) = btnQu1
        MyControls(1) = btnQu2
        MyControls(2) = btnQu3
        MyControls(3) = btnQu4
        MyControls(4) = btnQu5
        MyControls(5) = btnQu6
        MyControls(6) = btnQu7
        MyControls(7) = btnQu8
        MyControls(8) = btnQu9
        MyControls(9) = btnQu10
        MyControls(10) = btnQu11
        MyControls(11) = btnQu12
        MyControls(12) = btnQu13
        MyControls(13) = btnQu14
        MyControls(14) = btnQu15
        MyControls(15) = btnQu16
        MyControls(16) = btnQu17
        MyControls(17) = btnQu18
        MyControls(18) = btnQu19
        MyControls(19) = btnQu20
        MyControls(20) = btnQu21
        Dim vNo As Integer
        Dim i As Integer
        ' Each button's Tag becomes its 1-based number, which btnQu_Click reads. For example, with
        ' 5 questions btnQu1 to btnQu5 show the colNum text and get the click handler, while
        ' btnQu6 to btnQu21 are hidden.
        For Each c As Button In MyControls
            i = i + 1
            c.Tag = i
            vNo = i - 1
            If vNo < vExamCount Then
                AddHandler c.Click, AddressOf btnQu_Click
                c.Text = dgViewQu.Table.Rows(vNo)("colNum").ToString
                c.BackColor = Color.DarkOrange
                c.Visible = True
            Else
                c.Visible = False
            End If
        Next
        ' Resetting vOldNo to 0 makes the first subQuChange load the question's images and skip
        ' recoloring a previous button.
        vOldNo = 0
        ' The SA and VI kinds always resume at pExNo with the saved pUseTime. NT and PC with pPS
        ' "S" resume too, unless pLevels is "1". Every other case starts at question 1 with the
        ' full pExTime.
        If pKind = "SA" Then
            vExNow = pExNo
            vTick = pUseTime
        ElseIf pKind = "VI" Then
            vExNow = pExNo
            vTick = pUseTime
        ElseIf (pKind = "NT" Or pKind = "PC") And pPS = "S" Then
            If pLevels = "1" Then
                vExNow = 1
                vTick = pExTime
            Else
                vExNow = pExNo
                vTick = pUseTime
            End If
        Else
            vExNow = 1
            vTick = pExTime
        End If
        ' Locks already-passed questions by disabling and greying their buttons: the first 7 for
        ' SA, the first 3 for VI, and the first one for NT or PC with pPS "S". The empty pLevels
        ' "1" branch keeps all buttons enabled for kinds other than SA and VI.
        If pKind = "SA" Then
            For i = 0 To 6
                MyControls(i).Enabled = False
                MyControls(i).Cursor = Cursors.Default
                MyControls(i).BackColor = Color.Gainsboro
            Next
        ElseIf pKind = "VI" Then
            For i = 0 To 2
                MyControls(i).Enabled = False
                MyControls(i).Cursor = Cursors.Default
                MyControls(i).BackColor = Color.Gainsboro
            Next
        ElseIf pLevels = "1" Then
        ElseIf pKind = "NT" And pPS = "S" Then
            MyControls(0).Enabled = False
            MyControls(0).Cursor = Cursors.Default
            MyControls(0).BackColor = Color.Gainsboro
        ElseIf pKind = "PC" And pPS = "S" Then
            MyControls(0).Enabled = False
            MyControls(0).Cursor = Cursors.Default
            MyControls(0).BackColor = Color.Gainsboro
        End If
        picExamView1.Image = Nothing
        picExamView2.Image = Nothing
        vWStyle = ""

        picExamViewQ1.Image = Nothing
        picExamViewW1.Image = Nothing
        picExamViewW2.Image = Nothing

        ' The question panels take the places of the full view panel (as in frmMainQ1) and of the choices panel,
        ' in the scale the form was laid out in (panBack is 1000x750 in the designer).
        Dim vSX As Single = panBack.Width / 1000, vSY As Single = panBack.Height / 750
        vQuViewLocation = New Point(100 * vSX, 195 * vSY)
        vQuViewSize = New Point(820 * vSX, 439 * vSY)
        vQuSelLocation = New Point(27 * vSX, 160 * vSY)
        vQuSelSize = New Point(949 * vSX, 541 * vSY)
        ' panExamView and panExamViewW share one rectangle, and subQuChange keeps only one of the
        ' three panels visible.
        panExamView.Size = vQuViewSize
        panExamView.Location = vQuViewLocation

        panExamViewQ.Size = vQuSelSize
        panExamViewQ.Location = vQuSelLocation

        panExamViewW.Size = vQuViewSize
        panExamViewW.Location = vQuViewLocation

        ' The progress bar's maximum is the starting budget, so it drains to zero as the countdown
        ' runs.
        vTicksA = vTick
        pbar1.Maximum = vTick
        pbar1.Value = pbar1.Maximum
        lblTimerA.Text = TimeConvert(vTicksA)
        Timer1.Enabled = True '타이머 시계 돌림

        vExStyleOld = ""
        vOldAns = ""

        subQuChange()
    End Sub
    ''' <summary>
    ''' Shows the photo only if one was loaded. Clicking the photo hides it again.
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
    ''' Refreshes the screen for vExNow. It reloads images only when the number changed, but it
    ''' reloads the saved answer into the multiple-choice or written panel on every call.
    ''' </summary>
    Private Sub subQuChange()
        Dim MyControls(20) As Button
        MyControls(0) = btnQu1
        MyControls(1) = btnQu2
        MyControls(2) = btnQu3
        MyControls(3) = btnQu4
        MyControls(4) = btnQu5
        MyControls(5) = btnQu6
        MyControls(6) = btnQu7
        MyControls(7) = btnQu8
        MyControls(8) = btnQu9
        MyControls(9) = btnQu10
        MyControls(10) = btnQu11
        MyControls(11) = btnQu12
        MyControls(12) = btnQu13
        MyControls(13) = btnQu14
        MyControls(14) = btnQu15
        MyControls(15) = btnQu16
        MyControls(16) = btnQu17
        MyControls(17) = btnQu18
        MyControls(18) = btnQu19
        MyControls(19) = btnQu20
        MyControls(20) = btnQu21
        ' The current question's button turns cyan. vExNow must be between 1 and 21 here.
        MyControls(vExNow - 1).BackColor = Color.Cyan

        Dim vTmp As String
        Dim vNo As Integer
        ' When moving away from a question, its button turns LimeGreen if an answer file exists
        ' and DarkOrange if not. The number is padded to two digits, so question 7 checks
        ' "<pExamID>_07.ans" and question 12 checks "<pExamID>_12.ans".
        If vOldNo > 0 And vOldNo <> vExNow Then
            vTmp = Trim(Str(vOldNo))
            If Len(vTmp) = 1 Then
                vTmp = "0" & vTmp
            End If
            If System.IO.File.Exists(pExSaveUser & pExamID & "_" & vTmp & ".ans") Then
                vQOK(vOldNo - 1) = True
                MyControls(vOldNo - 1).BackColor = Color.LimeGreen
            Else
                vQOK(vOldNo - 1) = False
                MyControls(vOldNo - 1).BackColor = Color.DarkOrange
            End If
        End If
        ' All five picture boxes are cleared before loading, so a picture from the previous
        ' question never lingers.
        If vOldNo <> vExNow Then

            picExamView1.Image = Nothing
            picExamView2.Image = Nothing
            picExamViewW1.Image = Nothing
            picExamViewW2.Image = Nothing
            picExamViewQ1.Image = Nothing

            vNo = vExNow - 1
            ' pExTitle is shared state that btnStart_Click also rewrites. The label gets a
            ' DeTagCheck version with "<br>" turned into line breaks.
            pExTitle = dgViewQu.Table.Rows(vExNow - 1)("colExamText").ToString
            pExTitle = Replace(pExTitle, "없음", "")
            vExStyle = dgViewQu.Table.Rows(vExNow - 1)("colStyle")

            lblExNo.Text = "[문제" & vExNow & "]"
            lblExTitle.Text = Replace(DeTagCheck(dgViewQu.Table.Rows(vExNow - 1)("colExamText").ToString), "<br>", vbCrLf)

            If vExNow <= dgViewQu.Table.Rows.Count Then
                Dim img As Image

                ' colPic1 goes to the picture box of whichever panel this style uses.
                If Not IsDBNull(dgViewQu.Table.Rows(vExNow - 1)("colPic1")) Then
                    img = funBytetoImage(dgViewQu.Table.Rows(vExNow - 1)("colPic1"))

                    If vExStyle = "다지선다형" Then
                        picExamViewQ1.Image = img
                    Else
                        If vExStyle = "서술형" Then
                            picExamViewW1.Image = img
                        Else
                            picExamView1.Image = img
                        End If
                    End If
                End If
                ' colPic2 is skipped for "드래그앤드롭", and for "다지선다형" the branch leaves it unshown.
                If Not IsDBNull(dgViewQu.Table.Rows(vExNow - 1)("colPic2")) And vExStyle <> "드래그앤드롭" Then
                    img = funBytetoImage(dgViewQu.Table.Rows(vExNow - 1)("colPic2"))
                    If vExStyle = "다지선다형" Then

                    Else
                        If vExStyle = "서술형" Then
                            picExamViewW2.Image = img
                        Else
                            picExamView2.Image = img
                        End If
                    End If
                End If
            End If
        End If
        vOldNo = vExNow
        ' Only styles other than the two answered in-form get the start button, which hands the
        ' question to a separate form or tool.
        If vExStyle = "다지선다형" Then
            subMultiSel(vExStyle)
            panExamView.Visible = False
            panExamViewW.Visible = False
            panExamViewQ.Visible = True
            btnStart.Visible = False
        ElseIf vExStyle = "서술형" Then
            subWriteSel()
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
        vExStyleOld = vExStyle
    End Sub

    ''' <summary>
    ''' Loads the saved multiple-choice answer and builds a Chr(16)-joined string of question text,
    ''' colExamSub choices and the decoded answer for subSelectSet. It also sets pExNo, which the
    ''' panel label uses.
    ''' </summary>
    Private Sub subMultiSel(ByVal vStyle As String)
        Dim vNo As String
        vNo = Trim(Str(vExNow))
        If Len(vNo) = 1 Then
            vNo = "0" & vNo
        End If
        pExNo = vExNow
        Dim vPath As String
        vPath = pExSaveUser & pExamID & "_" & vNo & ".ans"
        Dim vTag, vAns As String
        Dim i As Integer
        vTag = ""
        vAns = ""
        If System.IO.File.Exists(vPath) Then
            Dim vReader As System.IO.TextReader = New System.IO.StreamReader(vPath)
            ' vTag starts as "" so the loop runs. The first line read is the header and is
            ' skipped, and each later non-blank line is added with a CRLF.
            Do While vTag IsNot Nothing
                vTag = vReader.ReadLine
                If vTag IsNot Nothing Then
                    i = i + 1
                    If i > 1 Then
                        If vTag <> "" Then
                            vAns = vAns & vTag & vbCrLf
                        End If
                    End If
                End If
            Loop
            vReader.Close()
        End If
        Dim vTemp As String = dgViewQu.Table.Rows(vExNow - 1)("colExamText").ToString
        vTemp = vTemp & Chr(16) & dgViewQu.Table.Rows(vExNow - 1)("colExamSub").ToString & Chr(16) & DeTagCheck(vAns)

        subSelectSet(vTemp, vStyle)
    End Sub
    ''' <summary>
    ''' Splits its input into question text (part 0), "|"-separated choices (part 1) and a
    ''' comma-separated saved answer (part 2), then builds one control per choice. Controls are
    ''' added in choice order, so panAns.Controls index k is choice k+1; both the restore step here
    ''' and subbtnQSaveClick rely on that.
    ''' </summary>
    Private Sub subSelectSet(ByVal vTemp As String, ByVal vStyle As String)

        Dim vArr As String() = Split(vTemp, Chr(16))
        Dim i, j, iMax As Integer
        Dim vArrSub(), vArrAns() As String
        Dim c As CheckBox
        Dim r As RadioButton
        lblExNoQ.Text = "[문제" & pExNo & "]"
        txtQuest.Text = vArr(0)

        vArrSub = Split(vArr(1), "|")

        Dim vLoc As Point = New Point(3, 12)
        Dim vSpace As Integer = 20
        iMax = vArrSub.Length
        ' Old controls are removed so that choices from the previous question don't remain.
        panAns.Controls.Clear()
        ' Check boxes allow several answers. In this file subSelectSet is reached only through
        ' subMultiSel, which is called with "다지선다형", so check boxes are built.
        If vStyle = "다지선다형" Then
            For i = 0 To iMax - 1
                ' Building stops at the first empty choice, so "A|B|" gives two controls rather
                ' than three.
                If vArrSub(i) = "" Then
                    Exit For
                End If
                c = New CheckBox
                c.Name = "c" & i + 1
                c.AutoSize = True
                c.Checked = False
                c.Text = "보기" & i + 1 & ")"
                panAns.Controls.Add(c)
                c.Location = vLoc
                ' Controls flow left to right: each one is placed 20 pixels after the previous
                ' one's auto-sized width.
                vLoc.X = vLoc.X + c.Width + vSpace
                ' A leading CRLF is dropped before the choice is prefixed with its number label
                ' for the text box.
                If Microsoft.VisualBasic.Left(vArrSub(i), 2) = vbCrLf Then
                    vArrSub(i) = Mid(vArrSub(i), 3)
                End If
                vArrSub(i) = "보기" & i + 1 & ") " & Trim(vArrSub(i))
            Next
        Else
            For i = 0 To iMax - 1
                If vArrSub(i) = "" Then
                    Exit For
                End If
                r = New RadioButton
                r.Name = "c" & i + 1
                r.AutoSize = True
                r.Checked = False
                r.Text = "보기" & i + 1 & ")"
                panAns.Controls.Add(r)
                r.Location = vLoc
                vLoc.X = vLoc.X + r.Width + vSpace
                If Microsoft.VisualBasic.Left(vArrSub(i), 2) = vbCrLf Then
                    vArrSub(i) = Mid(vArrSub(i), 3)
                End If
                vArrSub(i) = "보기" & i + 1 & ") " & Trim(vArrSub(i))
            Next
        End If

        ' Restores the saved ticks. For example, "1,3" checks the first and third controls. Val
        ' reads the leading digits, and a number above the control count is ignored.
        If vArr(2) <> "" Then
            vArrAns = Split(vArr(2), ",")
            iMax = vArrAns.Length
            For i = 0 To iMax - 1
                j = Val(vArrAns(i))
                If j <= panAns.Controls.Count Then
                    If TypeOf (panAns.Controls(j - 1)) Is RadioButton Then
                        r = panAns.Controls(j - 1)
                        r.Checked = True
                    ElseIf TypeOf (panAns.Controls(j - 1)) Is CheckBox Then
                        c = panAns.Controls(j - 1)
                        c.Checked = True
                    End If
                End If
            Next
            ' vOldAns keeps the TagCheck form so subbtnQSaveClick can compare it with the newly
            ' built answer after removing line breaks.
            vOldAns = TagCheck(vArr(2))
        Else
            vOldAns = ""
        End If

        ' Shows each labelled choice separated by a blank line.
        txtSub.Text = Replace(Join(vArrSub, "|"), "|", vbCrLf & vbCrLf)
    End Sub
    ''' <summary>
    ''' Loads the saved written answer, with the header line skipped as in subMultiSel. vOldAns
    ''' keeps the stored text, and txtAns shows the DeTagCheck version.
    ''' </summary>
    Private Sub subWriteSel()
        Dim i As Integer
        Dim vNo As String
        vNo = Trim(Str(vExNow))
        If Len(vNo) = 1 Then
            vNo = "0" & vNo
        End If
        pExNo = vExNow
        Dim vPath As String

        vPath = pExSaveUser & pExamID & "_" & vNo & ".ans"
        lblExNoW.Text = "[문제" & pExNo & "]"
        txtQuestW.Text = dgViewQu.Table.Rows(vExNow - 1)("colExamText").ToString

        Dim vAns As String = ""
        If System.IO.File.Exists(vPath) Then
            Dim vReader As System.IO.TextReader = New System.IO.StreamReader(vPath)
            Dim vTag As String = ""

            Do While vTag IsNot Nothing
                vTag = vReader.ReadLine
                If vTag IsNot Nothing Then
                    i = i + 1
                    If i > 1 Then
                        If vTag <> "" Then
                            vAns = vAns & vTag & vbCrLf
                        End If
                    End If
                End If
            Loop
            vReader.Close()
        End If
        vOldAns = vAns
        txtAns.Text = DeTagCheck(vAns)
    End Sub
    ''' <summary>
    ''' On Error Resume Next lets navigation continue even if saving fails. Calling the click
    ''' handlers with Nothing gives the non-silent save, so a confirmation box can appear when
    ''' switching.
    ''' </summary>
    Private Sub btnQu_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        On Error Resume Next
        Select Case Me.vExStyleOld
            Case "다지선다형"
                btnQSave_Click(Nothing, Nothing)
            Case "서술형"
                btnWSave_Click(Nothing, Nothing)
            Case Else
        End Select
        ' The button's Tag is its 1-based question number set in frmMain_Load. A Tag below 1
        ' cancels the switch.
        Dim vNum As Integer = Val(sender.tag)
        If vNum < 1 Then Exit Sub
        vExNow = vNum
        subQuChange()
    End Sub

    ''' <summary>
    ''' Loads a picture file into the given box through a stream that is closed once
    ''' funStreamToImage returns. A missing file clears the box.
    ''' </summary>
    Private Sub subimgOpen(ByVal vpic As PictureBox, ByVal vFile As String)

        If System.IO.File.Exists(vFile) Then
            Dim fs As New System.IO.FileStream(vFile, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Dim dimg As System.Drawing.Image = funStreamToImage(fs)
            vpic.Image = dimg
            fs.Close()
        Else
            vpic.Image = Nothing

        End If
    End Sub

    ''' <summary>
    ''' Each tick lowers the countdown by one, never below zero, and mirrors it into the bar and
    ''' into pUseTime, which saved answers record. At zero the timer stops, the current answer is
    ''' saved silently and the exam is closed. When exactly 300 remain, the clock turns red. Any
    ''' exception is swallowed so the timer keeps running.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            vTicksA = vTicksA - 1
            If vTicksA <= 0 Then
                vTicksA = 0
            End If
            pbar1.Value = vTicksA
            pUseTime = vTicksA
            Application.DoEvents()

            lblTimerA.Text = TimeConvert(vTicksA)
            Application.DoEvents()
            If vTicksA = 0 Then
                Timer1.Enabled = False
                lblTimerA.Text = "00:00:00"
                subLastSave()
                subExamViewFormClose()
                subExamClose()
            ElseIf vTicksA = 300 Then
                lblTimerA.ForeColor = Color.Red
                pbar1.ForeColor = Color.Red
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Formats a second count as mm:ss, or as hh:mm:ss once there is at least an hour, with each
    ''' part padded by StrDup. For example, 3725 gives 62 minutes and 5 seconds, then 1 hour and 2
    ''' minutes, so "01:02:05"; 59 gives "00:59"; 360000 gives 100 hours, which is left unpadded as
    ''' "100:00:00".
    ''' </summary>
    Private Function TimeConvert(ByVal sec As Integer) As String
        On Error Resume Next
        Dim vHour, vMinute, vSecond As Integer

        If sec >= 60 Then
            vHour = 0
            vMinute = Math.Truncate(sec / 60)
            vSecond = sec Mod 60
            If vMinute >= 60 Then
                vHour = Math.Truncate(vMinute / 60)
                vMinute = vMinute Mod 60
            End If
        Else
            vHour = 0
            vMinute = 0
            vSecond = sec
        End If
        If vHour > 0 Then
            If vHour > 99 Then
                TimeConvert = vHour & ":" & StrDup(2 - Len(CStr(vMinute)), "0") & vMinute & ":" & StrDup(2 - Len(CStr(vSecond)), "0") & vSecond
            Else
                TimeConvert = StrDup(2 - Len(CStr(vHour)), "0") & vHour & ":" & StrDup(2 - Len(CStr(vMinute)), "0") & vMinute & ":" & StrDup(2 - Len(CStr(vSecond)), "0") & vSecond
            End If
        Else
            TimeConvert = StrDup(2 - Len(CStr(vMinute)), "0") & vMinute & ":" & StrDup(2 - Len(CStr(vSecond)), "0") & vSecond
        End If
    End Function

    Private Sub picShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picShow.Click
        picShow.Visible = False
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' funProcesses takes the name without ".exe". Once no process with the tool's name
        ' is left, the form is maximized again and polling stops.
        Dim vCnt As Integer = funProcesses(vWStyle).Length
        If vCnt < 1 Then
            Timer2.Enabled = False
            Me.WindowState = FormWindowState.Maximized

        End If
    End Sub
    ''' <summary>
    ''' Stops both timers before closing. For each row whose colWork names an existing ".exe" in the
    ''' application folder, it kills every process named by vWStyleOld. Errors in that loop are
    ''' ignored, so frmCheckAns always opens and this form closes.
    ''' </summary>
    Private Sub subExamClose()
        Dim iCnt, i, j As Integer
        iCnt = dgViewQu.Table.Rows.Count
        Timer1.Enabled = False
        Timer2.Enabled = False
        Dim vPath As String
        Dim vCnt As Integer
        Dim MyProc() As System.Diagnostics.Process
        Dim vWork As String
        Try
            For i = 0 To iCnt - 1
                vWork = dgViewQu.Table.Rows(i)("colWork").ToString
                If vWork <> "" Then
                    vPath = My.Application.Info.DirectoryPath & "\" & vWork & ".exe"
                    If System.IO.File.Exists(vPath) Then
                        'kill
                        MyProc = funProcesses(vWStyleOld)
                        vCnt = MyProc.Length
                        If vCnt > 0 Then
                            For j = 0 To vCnt - 1
                                MyProc(j).Kill()
                            Next j
                        End If

                    End If
                End If
            Next i
        Catch ex As Exception

        End Try

        frmCheckAns.Show()
        Me.Close()

    End Sub


    ''' <summary>
    ''' Returns image column colPic1 to colPic7 of the current question. It returns Nothing for a
    ''' number outside 1 to 7 or a null cell.
    ''' </summary>
    Public Function funDragGetImage(ByVal vNum As Integer) As Image
        Dim img As Image = Nothing
        If vNum > 0 And vNum <= 7 Then
            If Not IsDBNull(dgViewQu.Table.Rows(vExNow - 1)("colPic" & vNum)) Then
                img = funBytetoImage(dgViewQu.Table.Rows(vExNow - 1)("colPic" & vNum))
                Return img
            End If

        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' The answer is saved and the view form closed before the question is asked, so the answer
    ''' stays on disk even if the user chooses No. Yes ends the exam.
    ''' </summary>
    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        subLastSave()
        subExamViewFormClose()
        Dim vResult As Integer = MsgBox("프로그램을 종료하면 시험이 종료 됩니다. 정말 종료 하시겠습니까?", vbYesNo + vbCritical + vbQuestion, "종료")
        If vResult = vbYes Then
            subExamClose()
        End If

    End Sub

    ''' <summary>
    ''' Prepares a hand-off for questions answered outside this form. It writes the current pictures
    ''' to bmp1.jpg and bmp2.jpg and writes userinfo.inf with a header and the prior answer. It then
    ''' opens the drag, analysis or video form, or launches the colWork tool.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        Dim vPath As String
        Dim vNo As String
        Dim i As Integer

        Dim vPic1, vPic2 As String
        vPic1 = pExSaveinfo & "bmp1.jpg"
        vPic2 = pExSaveinfo & "bmp2.jpg"

        ' The image is copied through a byte array into a new Image before being saved as JPEG.
        ' When the box is empty, any stale file from an earlier question is deleted.
        If Not IsNothing(picExamView1.Image) Then
            Dim dimg As System.IO.MemoryStream = New System.IO.MemoryStream(ImageToByteArray(picExamView1.Image))
            Dim tImg As System.Drawing.Image = System.Drawing.Image.FromStream(dimg)
            tImg.Save(vPic1, System.Drawing.Imaging.ImageFormat.Jpeg)
        Else
            If System.IO.File.Exists(vPic1) Then
                System.IO.File.Delete(vPic1)
            End If
        End If
        If Not IsNothing(picExamView2.Image) Then
            Dim dimg As System.IO.MemoryStream = New System.IO.MemoryStream(ImageToByteArray(picExamView2.Image))
            Dim tImg As System.Drawing.Image = System.Drawing.Image.FromStream(dimg)
            tImg.Save(vPic2, System.Drawing.Imaging.ImageFormat.Jpeg)
        Else
            If System.IO.File.Exists(vPic2) Then
                System.IO.File.Delete(vPic2)
            End If

        End If

        Dim vStyle As String
        vStyle = dgViewQu.Table.Rows(vExNow - 1)("colStyle").ToString

        vNo = Trim(Str(vExNow))
        If Len(vNo) = 1 Then
            vNo = "0" & vNo
        End If
        pExNo = vExNow
        vPath = pExSaveUser & pExamID & "_" & vNo & ".ans"
        Dim vFile As String
        Dim vTmp, vInfo, vAns As String
        Dim vCnt, j As Integer
        Dim MyProc() As System.Diagnostics.Process
        vFile = "userinfo.inf"
        pExTitle = dgViewQu.Table.Rows(vExNow - 1)("colExamText").ToString

        vInfo = Replace(dgViewQu.Table.Rows(vExNow - 1)("colAns2").ToString, "##", "")
        pExTitle = Replace(pExTitle, "없음", "")
        vTmp = ""
        vAns = ""
        If System.IO.File.Exists(vPath) Then
            ' For the emulator styles, a line containing Chr(16) starts a new entry. A line
            ' without it is joined to the end of the previous entry by cutting that entry's
            ' trailing CRLF, so lines "a<Chr16>b" and "c" become "a<Chr16>bc" plus CRLF.
            ' Continuation lines before the first entry are dropped.
            If vStyle = "에뮬레이터" Or vStyle = "애뮬레이터" Then
                Dim vReader As System.IO.TextReader = New System.IO.StreamReader(vPath)
                Do While vTmp IsNot Nothing
                    vTmp = vReader.ReadLine
                    If vTmp IsNot Nothing Then
                        i = i + 1
                        If i > 1 Then
                            If vTmp <> "" Then
                                If InStr(vTmp, Chr(16)) > 0 Then
                                    vAns = vAns & vTmp & vbCrLf
                                ElseIf vAns <> "" Then
                                    vAns = Microsoft.VisualBasic.Left(vAns, Len(vAns) - 2) & vTmp & vbCrLf
                                End If
                            End If
                        End If
                    End If
                Loop
                vReader.Close()
            Else
                Dim vReader As System.IO.TextReader = New System.IO.StreamReader(vPath)
                Do While vTmp IsNot Nothing
                    vTmp = vReader.ReadLine
                    If vTmp IsNot Nothing Then
                        i = i + 1
                        If i > 1 Then
                            If vTmp <> "" Then
                                vAns = vAns & vTmp & vbCrLf
                            End If
                        End If
                    End If
                Loop
                vReader.Close()
            End If
        End If
        ' A saved answer replaces the colAns2 default (with "##" removed) as the body of
        ' userinfo.inf.
        If vAns <> "" Then
            vInfo = vAns
        End If

        vWStyle = dgViewQu.Table.Rows(vExNow - 1)("colWork").ToString

        vTmp = ""
        ' The header is Chr(16)-joined: user name, exam ID, title, two-digit number, remaining
        ' time, then the tool name for emulators or the style otherwise, then the question text
        ' with CRLF turned into "<br>".
        If vStyle = "에뮬레이터" Or vStyle = "애뮬레이터" Then
            vTmp = pUserName & Chr(16) & pExamID & Chr(16) & pTitle _
                & Chr(16) & vNo & Chr(16) & pUseTime & Chr(16) & vWStyle _
                & Chr(16) & Replace(TagCheck(pExTitle), vbCrLf, "<br>") & vbCrLf
        Else
            vTmp = pUserName & Chr(16) & pExamID & Chr(16) & pTitle _
                & Chr(16) & vNo & Chr(16) & pUseTime & Chr(16) & vStyle _
                & Chr(16) & Replace(TagCheck(pExTitle), vbCrLf, "<br>") & vbCrLf
        End If
        Dim w As System.IO.TextWriter
        ' The file is rewritten in UTF-8 on every start, so it describes only the latest question.
        w = New System.IO.StreamWriter(pExSaveinfo & vFile, False, System.Text.Encoding.UTF8)
        w.WriteLine(vTmp & vInfo)
        w.Flush()
        w.Close()
        w = Nothing

        ' The drag, analysis and video forms receive the question data in pTemp and the saved
        ' answer in pDrag. Any other style launches "<colWork>.exe" from the application folder
        ' after killing running copies of it. Timer2 then waits until that process is gone before
        ' maximizing this form again.
        Select Case vStyle
            Case "드래그앤드롭"
                pTemp = dgViewQu.Table.Rows(vExNow - 1)("colAns").ToString
                pDrag = vAns
                frmMainQDrag.Show()
            Case "분석"
                pTemp = dgViewQu.Table.Rows(vExNow - 1)("colExamSub").ToString
                pDrag = vAns
                frmMainQAnaly.Show()
            Case "영상"
                pTemp = dgViewQu.Table.Rows(vExNow - 1)("colExamSub").ToString
                pDrag = vAns
                frmMainQCam.Show()
            Case Else
                vWStyleOld = vWStyle
                If vWStyleOld <> "" Then
                    Timer2.Enabled = False
                    'kill
                    MyProc = funProcesses(vWStyleOld)
                    vCnt = MyProc.Length
                    If vCnt > 0 Then
                        For j = 0 To vCnt - 1
                            MyProc(j).Kill()
                        Next j
                    End If
                End If

                vPath = My.Application.Info.DirectoryPath & "\" & vWStyle & ".exe"
                If System.IO.File.Exists(vPath) = True Then
                    pToolStarted.Add(System.Diagnostics.Process.Start(vPath))
                    Timer2.Enabled = True
                End If

        End Select

    End Sub

    Private Sub btnQSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQSave.Click
        subbtnQSaveClick(False)
    End Sub
    ''' <summary>
    ''' Collects the 1-based positions of checked controls. For example, boxes 1 and 3 give "1,3,"
    ''' and then "1,3" after the trailing comma is cut. Nothing is written when no box is checked or
    ''' when the answer equals vOldAns. An existing file is overwritten only if the user says Yes.
    ''' vBEnd True suppresses the final confirmation box.
    ''' </summary>
    Private Sub subbtnQSaveClick(ByVal vBEnd As Boolean)
        Dim i, iMax As Integer
        Dim vStr As String = ""
        iMax = panAns.Controls.Count
        For i = 0 To iMax - 1
            Dim c As CheckBox
            Dim r As RadioButton
            If TypeOf (panAns.Controls(i)) Is RadioButton Then
                r = panAns.Controls(i)
                If r.Checked Then
                    vStr = vStr & i + 1 & ","
                End If
            ElseIf TypeOf (panAns.Controls(i)) Is CheckBox Then
                c = panAns.Controls(i)
                If c.Checked Then
                    vStr = vStr & i + 1 & ","
                End If
            End If
        Next
        If vStr <> "" Then
            vStr = TagCheck(Microsoft.VisualBasic.Left(vStr, Len(vStr) - 1))
            If vStr = Replace(vOldAns, vbCrLf, "") Then
            Else
                pUseTime = vTicksA

                Dim vNo As String
                vNo = Trim(Str(vExNow))
                If Len(vNo) = 1 Then
                    vNo = "0" & vNo
                End If
                Dim vPath As String
                Dim vFile As String
                vFile = pExamID & "_" & vNo & ".ans"
                vPath = pExSaveUser & vFile
                If System.IO.File.Exists(vPath) = True Then
                    Dim vResult As Integer = MsgBox("이전에 작성한 답안이 존재 합니다. 덮어쓰기를 하시겠습니까?" & vbCrLf & "예(새로운 파일로 덮어쓰기), 아니오(기존 답안 파일 유지)", vbYesNo + vbCritical + vbQuestion, "저장")
                    If vResult = vbNo Then
                        Exit Sub
                    End If
                End If

                Dim vTmp As String

                ' The header line mirrors the one in userinfo.inf, with the style fixed. The
                ' answer goes on the following line, which is why the loaders skip line one.
                vTmp = pUserName & Chr(16) & pExamID & Chr(16) & pTitle _
                    & Chr(16) & vNo & Chr(16) & pUseTime & Chr(16) & "다지선다형" & Chr(16) & vbCrLf

                Dim w As System.IO.TextWriter
                w = New System.IO.StreamWriter(vPath, False, System.Text.Encoding.UTF8)
                w.WriteLine(vTmp & vStr)

                w.Flush()
                w.Close()
                w = Nothing
                If vBEnd = False Then
                    MsgBox("사용자의 답안이 저장 되었습니다.", vbInformation, "VALRIFEN7")
                End If
            End If
        End If
    End Sub

    Private Sub btnWSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWSave.Click
        subExamViewFormClose()
        subbtnWSaveClick(False)
    End Sub
    ''' <summary>
    ''' Saves the trimmed, TagCheck-encoded essay text. An empty or unchanged answer writes nothing.
    ''' It uses the same overwrite prompt, header layout and vBEnd behaviour as the multiple-choice
    ''' save.
    ''' </summary>
    Private Sub subbtnWSaveClick(ByVal vBEnd As Boolean)
        Dim vStr As String = TagCheck(Trim(txtAns.Text))
        If vStr = "" Then Exit Sub
        If vStr = vOldAns Then Exit Sub
        pUseTime = vTicksA
        Dim vNo As String
        vNo = Trim(Str(vExNow))
        If Len(vNo) = 1 Then
            vNo = "0" & vNo
        End If
        Dim vPath As String
        Dim vFile As String
        vFile = pExamID & "_" & vNo & ".ans"
        vPath = pExSaveUser & vFile
        If System.IO.File.Exists(vPath) = True Then
            Dim vResult As Integer = MsgBox("이전에 작성한 답안이 존재 합니다. 덮어쓰기를 하시겠습니까?" & vbCrLf & "예(새로운 파일로 덮어쓰기), 아니오(기존 답안 파일 유지)", vbYesNo + vbCritical + vbQuestion, "저장")
            If vResult = vbNo Then
                Exit Sub
            End If
        End If
        Dim vTmp As String

        vTmp = pUserName & Chr(16) & pExamID & Chr(16) & pTitle _
            & Chr(16) & vNo & Chr(16) & pUseTime & Chr(16) & "서술형" & Chr(16) & vbCrLf
        Dim w As System.IO.TextWriter
        w = New System.IO.StreamWriter(vPath, False, System.Text.Encoding.UTF8)
        w.WriteLine(vTmp & vStr)

        w.Flush()
        w.Close()
        w = Nothing
        If vBEnd = False Then
            MsgBox("사용자의 답안이 저장 되었습니다.", vbInformation, "VALRIFEN7")
        End If
    End Sub

    ''' <summary>
    ''' Shows an enlarged copy of a question picture centered on the form. Clicking picShow hides
    ''' it.
    ''' </summary>
    Private Sub subImageZoom(ByVal vpic As PictureBox)
        If Not IsNothing(vpic.Image) Then
            picShow.Image = vpic.Image
            picShow.Left = (Me.Width - picShow.Width) / 2
            picShow.Top = (Me.Height - picShow.Height) / 2
            picShow.Visible = True
        End If
    End Sub

    Private Sub picExamViewW1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picExamViewW1.MouseDoubleClick
        subImageZoom(picExamViewW1)
    End Sub

    Private Sub picExamViewW2_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picExamViewW2.MouseDoubleClick
        subImageZoom(picExamViewW2)
    End Sub

    Private Sub picExamViewQ1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picExamViewQ1.MouseDoubleClick
        subImageZoom(picExamViewQ1)
    End Sub

    ''' <summary>
    ''' Silent save used before closing. Only the two in-form styles have anything to save here, and
    ''' other styles fall through.
    ''' </summary>
    Private Sub subLastSave()
        Dim vStyle As String
        vStyle = dgViewQu.Table.Rows(vExNow - 1)("colStyle").ToString
        Select Case vStyle
            Case "서술형"
                subbtnWSaveClick(True)
            Case "다지선다형"
                subbtnQSaveClick(True)
        End Select
    End Sub

    ''' <summary>
    ''' Returns the current question's colPic3 image, or Nothing when that cell is null.
    ''' </summary>
    Public Function funAnalyGetImage() As Image
        Dim img As Image = Nothing
        If Not IsDBNull(dgViewQu.Table.Rows(vExNow - 1)("colPic3")) Then
            img = funBytetoImage(dgViewQu.Table.Rows(vExNow - 1)("colPic3"))
        End If
        Return img
    End Function
End Class
