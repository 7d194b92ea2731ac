' Runs one timed part of an exam: it loads question rows from the shared exam DataSet, shows a
' numbered button for each question, and switches between three panels according to each row's
' colStyle. subQuChange is the central routine. Load and every question-button click call it. It
' colours the question being left by whether its .ans file exists, then hands off to subMultiSel
' or subWriteSel, which read the saved answer back into the controls. Answers are written to
' pExSaveUser as .ans files, each made of a header line of Chr(&H10)-separated fields followed by
' the answer, and vOldAns is used to skip saving an unchanged answer. Timer1 counts the remaining
' time down. At zero, or when the candidate ends the part, the current answer is saved and
' subExamClose passes control to frmCheckQ2; other task styles are started from btnStart through
' userinfo.inf and a helper form or an external program that Timer2 watches.
Imports System.IO

Public Class frmMainVI
    ''' <summary>
    ''' Set to True in Load only when the photo file was found; subUserPhotoShow shows the photo
    ''' only when this is True.
    ''' </summary>
    Private vPhotoB As Boolean
    ''' <summary>
    ''' Starting time budget in timer ticks: on restart it is the saved pUseTime, otherwise the
    ''' colTime total of the first KTotal rows times 60. subExamClose subtracts it from pExTime.
    ''' </summary>
    Private vTick As Integer
    ''' <summary>
    ''' Remaining count that Timer1 lowers; the save routines copy it into pUseTime so it is written
    ''' in each answer header.
    ''' </summary>
    Private vTicksA As Integer
    ''' <summary>
    ''' Number of question buttons made visible; Load first sets it from the row count and then
    ''' replaces it with pExTotal.
    ''' </summary>
    Private vExamCount As Integer
    ''' <summary>
    ''' 1-based number of the current question; rows and buttons are indexed with vExNow - 1.
    ''' </summary>
    Private vExNow As Integer
    ''' <summary>
    ''' Question shown before the current subQuChange call; 0 means none yet, so the first call
    ''' skips the saved/unsaved colouring and always loads the images.
    ''' </summary>
    Private vOldNo As Integer

    ''' <summary>
    ''' Default view of the first exam table; all reads go through .Table.Rows, so rows are taken in
    ''' table order and the view's sort or filter does not change which row a number refers to.
    ''' </summary>
    Private dgViewQu As DataView
    Private vQOK() As Boolean
    ''' <summary>
    ''' colWork of the task last started; btnStart uses it as the exe name and Timer2 uses it as the
    ''' process to look for.
    ''' </summary>
    Private vWStyle As String
    ''' <summary>
    ''' Copy of vWStyle taken in btnStart so that processes of the previous tool can be killed
    ''' before a new one is launched.
    ''' </summary>
    Private vWStyleOld As String
    Private vExStyle As String
    ''' <summary>
    ''' Style of the question shown before a button click; btnQu_Click uses it to decide which save
    ''' routine to run for the question being left.
    ''' </summary>
    Private vExStyleOld As String
    ''' <summary>
    ''' Answer text as last read from or compared with the .ans file; the save routines compare the
    ''' new answer with it and write nothing when they match.
    ''' </summary>
    Private vOldAns As String

    ''' <summary>
    ''' Panel positions and sizes computed once in Load from the scale of panBack; a Point is used
    ''' for the size values too.
    ''' </summary>
    Private vQuViewLocation As Point
    Private vQuViewSize As Point
    Private vQuSelLocation As Point
    Private vQuSelSize As Point
    ''' <summary>
    ''' Number of questions enabled in this part; subExamClose also sets pExNo to KTotal + 1 from
    ''' it.
    ''' </summary>
    Private KTotal As Integer

    ''' <summary>
    ''' Alt+F4 on the form goes to subProgramEnd instead of closing only this form.
    ''' </summary>
    Private Sub frmMainvi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Alt = True Then
            If e.KeyCode = Keys.F4 Then
                Call subProgramEnd()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same Alt+F4 handling, attached to panBack in Load because panBack is made the active control
    ''' and receives the key events.
    ''' </summary>
    Private Sub panKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.Alt = True Then
            If e.KeyCode = Keys.F4 Then
                Call subProgramEnd()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stops Timer1 first so that no tick runs against a form that is being disposed.
    ''' </summary>
    Private Sub frmMainvi_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Timer1.Enabled = False
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Load builds the button strip, restores or starts the clock, lays out the panels and shows
    ''' the first question; the clock starts before subQuChange runs.
    ''' </summary>
    Private Sub frmMainVI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.ActiveControl = panBack
        AddHandler panBack.KeyDown, AddressOf panKeyDown
        Me.WindowState = FormWindowState.Maximized

        ' Centring uses the form size after WindowState was set to Maximized just above, so the
        ' order of these lines matters.
        panBack.Left = CType(((Me.Width - panBack.Width) / 2), Integer)
        panBack.Top = CType(((Me.Height - panBack.Height) / 2), Integer)
        picUserPhoto.Left = CType(((Me.Width - picUserPhoto.Width) / 2), Integer)
        picUserPhoto.Top = CType(((Me.Height - picUserPhoto.Height) / 2), Integer)
        dgViewQu = pExamxmlDS.Tables(0).DefaultView

        vExamCount = dgViewQu.Table.Rows.Count

        lblExamID.Text = pExamID
        lblName.Text = pUserName
        lblTitle.Text = Replace(pTitle, "없음", "")

        ' The photo path is pExSaveinfo, pExamID and "jpg" joined exactly as written; vPhotoB
        ' records the result for the double-click handlers.
        If System.IO.File.Exists(pExSaveinfo + pExamID + "jpg") Then
            Dim fs As New System.IO.FileStream(pExSaveinfo + pExamID + "jpg", IO.FileMode.Open, IO.FileAccess.Read)
            Dim img As Image = funStreamToImage(fs)

            picUserPhoto.Image = img
            fs.Close()

            vPhotoB = True
        Else
            picUserPhoto.Image = Nothing
            vPhotoB = False
        End If

        vExamCount = pExTotal
        ' This part holds the first 3 questions (frmCheckQ2 then asks for the 4th); vQOK keeps one flag a button.
        KTotal = 3
        ReDim vQOK(20)

        ' Maps the 21 designer buttons to indexes 0 to 20; each Tag is set to the 1-based number
        ' that btnQu_Click reads back.
        Dim btnQuA(20) As Button
        btnQuA(0) = btnQu1
        btnQuA(1) = btnQu2
        btnQuA(2) = btnQu3
        btnQuA(3) = btnQu4
        btnQuA(4) = btnQu5
        btnQuA(5) = btnQu6
        btnQuA(6) = btnQu7
        btnQuA(7) = btnQu8
        btnQuA(8) = btnQu9
        btnQuA(9) = btnQu10
        btnQuA(10) = btnQu11
        btnQuA(11) = btnQu12
        btnQuA(12) = btnQu13
        btnQuA(13) = btnQu14
        btnQuA(14) = btnQu15
        btnQuA(15) = btnQu16
        btnQuA(16) = btnQu17
        btnQuA(17) = btnQu18
        btnQuA(18) = btnQu19
        btnQuA(19) = btnQu20
        btnQuA(20) = btnQu21
        ' With vExamCount = 5, btnQu1 to btnQu5 get the click handler, the colNum caption and an
        ' orange, disabled look, and btnQu6 to btnQu21 are hidden. Rows(ct) expects at least
        ' vExamCount table rows.
        For ct As Integer = 0 To btnQuA.Length - 1
            btnQuA(ct).Tag = ct + 1
            If ct < vExamCount Then
                AddHandler btnQuA(ct).Click, AddressOf btnQu_Click
                btnQuA(ct).Text = dgViewQu.Table.Rows(ct).Item("colNum").ToString
                btnQuA(ct).BackColor = Color.DarkOrange
                btnQuA(ct).Visible = True
                btnQuA(ct).Enabled = False
            Else
                btnQuA(ct).Visible = False
            End If
        Next
        vOldNo = 0

        Dim vTempNo As Integer
        ' Restart resumes at the saved pExNo, enables the first KTotal buttons and rebuilds the
        ' saved/unsaved state from the .ans files on disk.
        If pReStart = True Then
            vExNow = pExNo
            For ct As Integer = 0 To KTotal - 1
                btnQuA(ct).Enabled = True
            Next

            Dim objDir As New DirectoryInfo(pExSaveUser) '//지정 경로 
            Dim objFl() As FileInfo = objDir.GetFiles("*.ans") '//모든 파일 검색.  
            If objFl.Length > 0 Then
                For ct As Integer = 0 To objFl.Length - 1
                    If InStr(objFl(ct).Name, pExamID + "_") > 0 Then
                        ' The number is taken from the file name: with pExamID "A", a file
                        ' "A_03.ans" gives Val("03") = 3, which sets vQOK(2) and colours button 3
                        ' cyan if it is the current question, otherwise lime green.
                        vTempNo = Val(Trim(Replace(objFl(ct).Name, ".ans", "").Replace(pExamID + "_", "")))
                        vQOK(vTempNo - 1) = True
                        If vTempNo = vExNow Then
                            btnQuA(vTempNo - 1).BackColor = Color.Cyan
                        Else
                            btnQuA(vTempNo - 1).BackColor = Color.LimeGreen
                        End If
                    End If
                Next
            End If
            ' The remaining time saved in pUseTime becomes the new budget, so the clock continues
            ' from where it stopped.
            vTick = pUseTime

        Else
            ' Fresh start: colTime values of 10, 15 and 20 for the first three rows give 45, so
            ' vTick = 2700, which TimeConvert shows as "45:00".
            Dim vTotalTime As Integer = 0
            For ct As Integer = 0 To KTotal - 1
                btnQuA(ct).Enabled = True
                vTotalTime = vTotalTime + Val(dgViewQu.Table.Rows(ct).Item("colTime").ToString)
            Next
            ' Buttons from KTotal onward stay disabled from the loop above and are greyed out with
            ' a default cursor.
            For ct As Integer = KTotal To btnQuA.Length - 1
                btnQuA(ct).Cursor = Cursors.Default
                btnQuA(ct).BackColor = Color.Gainsboro
            Next
            vExNow = 1
            vTick = vTotalTime * 60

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
        ' panExamView and panExamViewW share one rectangle and panExamViewQ uses the larger one;
        ' subQuChange keeps only one of them visible at a time.
        panExamView.Size = vQuViewSize
        panExamView.Location = vQuViewLocation
        panExamViewQ.Size = vQuSelSize
        panExamViewQ.Location = vQuSelLocation
        panExamViewW.Size = vQuViewSize
        panExamViewW.Location = vQuViewLocation

        ' The progress bar maximum equals the starting count, so the bar empties as Timer1 lowers
        ' vTicksA to 0.
        vTicksA = vTick
        pbar1.Maximum = vTick
        pbar1.Value = pbar1.Maximum
        lblTimerA.Text = TimeConvert(vTicksA)
        Timer1.Enabled = True

        ' Clearing vExStyleOld means the first button click has no previous style and saves
        ' nothing.
        vExStyleOld = ""
        vOldAns = ""
        Call subQuChange()
    End Sub

    Private Sub subUserPhotoShow()
        If vPhotoB = True Then
            picUserPhoto.Visible = True
        End If
    End Sub

    Private Sub lblExamID_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblExamID.MouseDoubleClick
        Call subUserPhotoShow()
    End Sub

    Private Sub lblName_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblName.MouseDoubleClick
        Call subUserPhotoShow()
    End Sub

    Private Sub picUserPhoto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picUserPhoto.Click
        picUserPhoto.Visible = False
    End Sub


    ''' <summary>
    ''' Switches the display to question vExNow: it marks the button, settles the state of the
    ''' question being left, reloads text and images only when the number changed, then shows the
    ''' panel for the style.
    ''' </summary>
    Private Sub subQuChange()

        Dim btnQuA(20) As Button
        btnQuA(0) = btnQu1
        btnQuA(1) = btnQu2
        btnQuA(2) = btnQu3
        btnQuA(3) = btnQu4
        btnQuA(4) = btnQu5
        btnQuA(5) = btnQu6
        btnQuA(6) = btnQu7
        btnQuA(7) = btnQu8
        btnQuA(8) = btnQu9
        btnQuA(9) = btnQu10
        btnQuA(10) = btnQu11
        btnQuA(11) = btnQu12
        btnQuA(12) = btnQu13
        btnQuA(13) = btnQu14
        btnQuA(14) = btnQu15
        btnQuA(15) = btnQu16
        btnQuA(16) = btnQu17
        btnQuA(17) = btnQu18
        btnQuA(18) = btnQu19
        btnQuA(19) = btnQu20
        btnQuA(20) = btnQu21

        ' The current button is cyan; the colour is replaced by green or orange when another
        ' question is chosen.
        btnQuA(vExNow - 1).BackColor = Color.Cyan

        Dim vTemp As String
        ' Question 7 gives " 7" from Str, then "7", then "07", so the file checked is
        ' pExamID_07.ans; numbers of two digits or more are not padded.
        If vOldNo > 0 And vOldNo <> vExNow Then
            vTemp = Trim(Str(vOldNo))
            If Len(vTemp) = 1 Then vTemp = "0" & vTemp
            If System.IO.File.Exists(pExSaveUser & pExamID + "_" + vTemp + ".ans") Then
                vQOK(vOldNo - 1) = True
                btnQuA(vOldNo - 1).BackColor = Color.LimeGreen
            Else
                vQOK(vOldNo - 1) = False
                btnQuA(vOldNo - 1).BackColor = Color.DarkOrange
            End If
        End If
        ' Choosing the same question again skips clearing and reloading, so the images and title
        ' stay as they are.
        If vOldNo <> vExNow Then
            picExamView1.Image = Nothing
            picExamView2.Image = Nothing
            picExamViewW1.Image = Nothing
            picExamViewW2.Image = Nothing
            picExamViewQ1.Image = Nothing

            ' pExTitle is a shared value that btnStart also rebuilds from colExamText with the
            ' same removal.
            pExTitle = dgViewQu.Table.Rows(vExNow - 1).Item("colExamText").ToString
            pExTitle = Replace(pExTitle, "없음", "")
            vExStyle = dgViewQu.Table.Rows(vExNow - 1).Item("colStyle")

            lblExNo.Text = "[문제" & vExNow & "]"
            lblExTitle.Text = Replace(DeTagCheck(dgViewQu.Table.Rows(vExNow - 1).Item("colExamText").ToString), "<br>", vbNewLine)


            Dim strBMPone As String = pExSaveinfo + "bmp1.jpg"
            Dim strBMPtwo As String = pExSaveinfo + "bmp2.jpg"


            If vExNow <= dgViewQu.Table.Rows.Count Then
                ' colPic1 goes to the picture box of the panel that this style shows.
                If Not IsDBNull(dgViewQu.Table.Rows(vExNow - 1).Item("colPic1")) Then
                    Dim arrImage As Byte() = dgViewQu.Table.Rows(vExNow - 1).Item("colPic1")
                    Dim img As Image = funBytetoImage(arrImage)
                    If vExStyle = "다지선다형" Then
                        picExamViewQ1.Image = img
                    ElseIf vExStyle = "서술형" Then
                        picExamViewW1.Image = img
                    Else
                        picExamView1.Image = img
                    End If
                End If

                ' colPic2 is not read for the 드래그앤드롭 style, and the 다지선다형 branch assigns it
                ' nowhere.
                If Not IsDBNull(dgViewQu.Table.Rows(vExNow - 1).Item("colPic2")) And vExStyle <> "드래그앤드롭" Then
                    Dim arrImage As Byte() = dgViewQu.Table.Rows(vExNow - 1).Item("colPic2")
                    Dim img As Image = funBytetoImage(arrImage)
                    If vExStyle = "다지선다형" Then
                    ElseIf vExStyle = "서술형" Then
                        picExamViewW2.Image = img
                    Else
                        picExamView2.Image = img
                    End If
                End If
            End If
        End If
        ' Updated before the panel routing so that the next call knows which question is being
        ' left.
        vOldNo = vExNow

        ' 다지선다형 fills the choice panel, 서술형 fills the text-answer panel, and any other style shows
        ' the view panel together with btnStart.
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

        vExStyleOld = vExStyle

    End Sub

    ''' <summary>
    ''' Reads the saved selection of the current question and passes subSelectSet one string of
    ''' three Chr(&amp;H10)-separated parts: colExamText, colExamSub and the selection.
    ''' </summary>
    Private Sub subMultiSel()
        Dim vTemp As String = Trim(Str(vExNow))
        If Len(vTemp) = 1 Then vTemp = "0" & vTemp
        Dim vReadStr As String
        Dim vFileG As String
        Dim vStrSelect As String
        Dim objRead As TextReader
        Dim vReadLine As Integer
        ' pExNo is set here because subSelectSet shows pExNo, not vExNow, in its label.
        pExNo = vExNow
        vFileG = pExSaveUser & pExamID & "_" + vTemp & ".ans"
        vReadStr = ""
        vStrSelect = ""
        If IO.File.Exists(vFileG) = True Then
            objRead = New StreamReader(vFileG)
            ' The first line of an .ans file is the header, so only later non-blank lines are
            ' kept; a file holding a header and "2,4" yields "2,4" plus CRLF.
            Do While True
                vReadStr = objRead.ReadLine
                If Not vReadStr Is Nothing Then
                    vReadLine = vReadLine + 1
                    If vReadLine > 1 Then
                        If vReadStr <> "" Then
                            vStrSelect = vStrSelect & vReadStr & Chr(13) & Chr(10)
                        End If
                    End If
                Else
                    Exit Do
                End If
            Loop
            objRead.Close()
        End If

        Dim vStrTotal As String
        vStrTotal = dgViewQu.Table.Rows(vExNow - 1).Item("colExamText").ToString & Chr(&H10) _
                        & dgViewQu.Table.Rows(vExNow - 1).Item("colExamSub").ToString & Chr(&H10) _
                        & DeTagCheck(vStrSelect)
        Call subSelectSet(vStrTotal)

    End Sub

    ''' <summary>
    ''' Builds one check box for each choice when pPS is "S" and one radio button for each choice
    ''' otherwise, so "S" allows several answers. It then ticks the saved ones and fills the
    ''' question and choice text boxes.
    ''' </summary>
    Private Sub subSelectSet(ByVal vTemp As String)
        Dim vStrSplit() As String
        Dim vSubSplit() As String

        Dim vtempA As Integer
        Dim vTotalCount As Integer
        Dim vRadio As RadioButton
        Dim vCheck As CheckBox

        ' Part 0 is the question text, part 1 the "|"-separated choices and part 2 the saved
        ' selection; all three parts are always present because subMultiSel builds them.
        vStrSplit = Split(vTemp, Chr(&H10))
        lblExNoQ.Text = "[문제" & pExNo & "]"
        txtQuest.Text = vStrSplit(0)
        vSubSplit = Split(vStrSplit(1), "|")

        Dim vPos As Point
        Dim nSpace As Integer
        ' Controls are placed left to right from (3, 12) with 20 pixels between them.
        vPos = New Point(3, 12) '선택지 보기 위치 설정
        nSpace = 20

        vTotalCount = vSubSplit.Length
        panAns.Controls.Clear()
        If pPS = "S" Then
            For vtempA = 0 To vTotalCount - 1
                ' The loop stops at the first empty choice, so "a|b|c|" produces three controls
                ' and a trailing "|" adds none.
                If vSubSplit(vtempA) = "" Then Exit For
                vCheck = New CheckBox
                vCheck.Name = "c" + CStr(vtempA + 1)
                vCheck.AutoSize = True
                vCheck.Checked = False
                vCheck.Text = "보기" + CStr(vtempA + 1) + ")"
                panAns.Controls.Add(vCheck)
                vCheck.Location = New Point(vPos.X, vPos.Y)
                vPos.X = vPos.X + vCheck.Width + nSpace
                ' A leading CRLF is dropped before the "보기n) " prefix is added, so each choice
                ' text starts with its number.
                If Strings.Left(vSubSplit(vtempA), 2) = Chr(13) & Chr(10) Then
                    vSubSplit(vtempA) = Mid(vSubSplit(vtempA), 3)
                End If
                vSubSplit(vtempA) = "보기" + CStr(vtempA + 1) + ") " + Trim(vSubSplit(vtempA))
            Next
        Else
            For vtempA = 0 To vTotalCount - 1
                If vSubSplit(vtempA) = "" Then Exit For
                vRadio = New RadioButton
                vRadio.Name = "c" + CStr(vtempA + 1)
                vRadio.AutoSize = True
                vRadio.Checked = False
                vRadio.Text = "보기" + CStr(vtempA + 1) + ")"
                panAns.Controls.Add(vRadio)
                vRadio.Location = New Point(vPos.X, vPos.Y)
                vPos.X = vPos.X + vRadio.Width + nSpace
                If Strings.Left(vSubSplit(vtempA), 2) = Chr(13) & Chr(10) Then
                    vSubSplit(vtempA) = Mid(vSubSplit(vtempA), 3)
                End If
                vSubSplit(vtempA) = "보기" + CStr(vtempA + 1) + ") " + Trim(vSubSplit(vtempA))
            Next
        End If

        ' Controls were added in choice order, so a saved "2,4" ticks the controls at indexes 1
        ' and 3; numbers above the control count are ignored.
        If vStrSplit(2) <> "" Then
            Dim vSplitSelect() As String
            vSplitSelect = Split(vStrSplit(2), ",")
            vTotalCount = vSplitSelect.Length
            Dim vOpenNo As Integer
            For vtempA = 0 To vTotalCount - 1
                vOpenNo = Val(vSplitSelect(vtempA))
                If vOpenNo <= panAns.Controls.Count Then
                    If TypeOf panAns.Controls(vOpenNo - 1) Is RadioButton Then
                        vRadio = panAns.Controls(vOpenNo - 1)
                        vRadio.Checked = True
                    ElseIf TypeOf panAns.Controls(vOpenNo - 1) Is CheckBox Then
                        vCheck = panAns.Controls(vOpenNo - 1)
                        vCheck.Checked = True
                    End If
                End If
            Next
            ' The selection still ends in CRLF here; subbtnQSaveClick removes CRLF from vOldAns
            ' before comparing.
            vOldAns = TagCheck(vStrSplit(2))
        Else
            vOldAns = ""
        End If

        ' Shows the numbered choices in txtSub separated by a blank line.
        txtSub.Text = Replace(Join(vSubSplit, "|"), "|", vbNewLine & vbNewLine)


    End Sub

    ''' <summary>
    ''' Shows the question text and any saved written answer; vOldAns keeps the text as read from
    ''' the file, and txtAns shows it after DeTagCheck.
    ''' </summary>
    Private Sub subWriteSel()
        Dim vFileG As String
        Dim vTemp As String = Trim(Str(vExNow))
        If Len(vTemp) = 1 Then vTemp = "0" & vTemp
        Dim vReadStr As String
        Dim vStrSelect As String
        Dim objRead As TextReader
        Dim vReadLine As Integer
        pExNo = vExNow
        vFileG = pExSaveUser & pExamID & "_" + vTemp & ".ans"


        lblExNoW.Text = "[문제" & pExNo & "]"
        txtQuestW.Text = dgViewQu.Table.Rows(vExNow - 1).Item("colExamText").ToString

        vReadStr = ""
        vStrSelect = ""
        If IO.File.Exists(vFileG) = True Then
            objRead = New StreamReader(vFileG)
            Do While True
                vReadStr = objRead.ReadLine
                If Not vReadStr Is Nothing Then
                    vReadLine = vReadLine + 1
                    If vReadLine > 1 Then
                        If vReadStr <> "" Then
                            vStrSelect = vStrSelect & vReadStr & Chr(13) & Chr(10)
                        End If
                    End If
                Else
                    Exit Do
                End If
            Loop
            objRead.Close()
        End If
        vOldAns = vStrSelect
        txtAns.Text = DeTagCheck(vStrSelect)


    End Sub
    ''' <summary>
    ''' Saves the answer of the question being left, using the style it was shown with, then shows
    ''' the question numbered by the clicked button's Tag. The save handlers are called directly, so
    ''' their confirmation message appears.
    ''' </summary>
    Private Sub btnQu_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Any error in the save step is passed over and the switch still happens.
        On Error Resume Next

        Select Case vExStyleOld
            Case "다지선다형"
                btnQSave_Click(Nothing, Nothing)
            Case "서술형"
                btnWSave_Click(Nothing, Nothing)
        End Select

        Dim vTemp As Integer = Val(sender.tag)
        ' A Tag that does not give a number of 1 or more leaves the current question unchanged.
        If vTemp < 1 Then Exit Sub
        vExNow = vTemp

        Call subQuChange()

    End Sub

    ''' <summary>
    ''' Loads a picture file into the given box, or clears the box when the file is missing.
    ''' </summary>
    Private Sub subimgOpen(ByVal vpic As PictureBox, ByVal vFile As String)
        If System.IO.File.Exists(vFile) Then
            Dim fs As New System.IO.FileStream(vFile, IO.FileMode.Open, IO.FileAccess.Read)
            Dim img As Image = funStreamToImage(fs)

            vpic.Image = img
            fs.Close()
        Else
            vpic.Image = Nothing
        End If
    End Sub


    ''' <summary>
    ''' Each tick lowers the count by one, clamped at 0, and mirrors it into the bar, pUseTime and
    ''' the label; DoEvents keeps the form responsive between updates.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            vTicksA = vTicksA - 1
            If vTicksA <= 0 Then vTicksA = 0
            pbar1.Value = vTicksA
            pUseTime = vTicksA

            Application.DoEvents()

            lblTimerA.Text = TimeConvert(vTicksA)

            Application.DoEvents()

            ' At zero the timer stops, the current answer is saved without messages, task windows
            ' are closed and the part ends; any exception in a tick is caught and ignored.
            If vTicksA = 0 Then

                Timer1.Enabled = False
                lblTimerA.Text = "00:00:00"
                Call subLastSave()
                Call subExamViewFormClose()
                Call subExamClose()
            ElseIf vTicksA = 300 Then '5분 남은 경우
                lblTimerA.ForeColor = Color.Red
                pbar1.ForeColor = Color.Red

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Formats a count of seconds as MM:SS under an hour and as HH:MM:SS from an hour on. For
    ''' example, 59 gives "00:59", and 3725 gives 62 minutes and 5 seconds, then 1 hour and 2
    ''' minutes, so "01:02:05". Hours above 99 are written without padding.
    ''' </summary>
    Private Function TimeConvert(ByVal sec As Integer) As String
        On Error Resume Next

        Dim vTh, vT, vSec As Integer
        If sec >= 60 Then 'sec 는 초 이다.
            vTh = 0
            vT = Math.Truncate(sec / 60) '시간 계산
            vSec = Convert.ToInt32(Math.Truncate(sec Mod 60)) '분, 초
            If vT >= 60 Then
                vTh = Math.Truncate(vT / 60) '시간 계산
                vT = Convert.ToInt32(Math.Truncate(vT Mod 60)) '분, 초
            End If
        Else
            vTh = 0
            vT = 0
            vSec = sec
        End If
        If vTh > 0 Then
            If vTh > 99 Then
                TimeConvert = vTh & ":" & StrDup(2 - Len(CStr(vT)), "0") & vT & ":" & StrDup(2 - Len(CStr(vSec)), "0") & vSec
            Else
                TimeConvert = StrDup(2 - Len(CStr(vTh)), "0") & vTh & ":" & StrDup(2 - Len(CStr(vT)), "0") & vT & ":" & StrDup(2 - Len(CStr(vSec)), "0") & vSec
            End If
        Else
            TimeConvert = StrDup(2 - Len(CStr(vT)), "0") & vT & ":" & StrDup(2 - Len(CStr(vSec)), "0") & vSec
        End If

    End Function

    ''' <summary>
    ''' Hides the zoomed picture that subImageZoom showed.
    ''' </summary>
    Private Sub picShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picShow.Click
        picShow.Visible = False
    End Sub

    ''' <summary>
    ''' Polls for the external tool named by vWStyle; once funProcesses returns no process, polling
    ''' stops and the form is maximized again.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Dim pList() As Process = funProcesses(vWStyle)
        Dim nCount As Integer = pList.Length

        If nCount < 1 Then
            Timer2.Enabled = False
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    ''' <summary>
    ''' Ends this part: both timers stop, and pUseTime and pExNo are set before frmCheckQ2 is shown
    ''' and this form closes.
    ''' </summary>
    Private Sub subExamClose()
        Timer1.Enabled = False
        Timer2.Enabled = False
        pUseTime = pExTime - vTick
        pExNo = KTotal + 1
        frmCheckQ2.Show()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Returns the picture from column colPic1 to colPic7 of the current row for a number from 1 to
    ''' 7, for example colPic3 for 3; it returns Nothing when the number is out of range or the cell
    ''' is DBNull.
    ''' </summary>
    Public Function funDragGetImage(ByVal vNum As Integer) As Image
        Dim vImage As Image = Nothing
        If vNum > 0 And vNum <= 7 Then
            If Not IsDBNull(dgViewQu.Table.Rows(vExNow - 1).Item("colPic" + CType(vNum, String))) Then
                Dim arrImage As Byte() = dgViewQu.Table.Rows(vExNow - 1).Item("colPic" + CType(vNum, String))
                vImage = funBytetoImage(arrImage)
            End If
        End If
        Return vImage
    End Function

    ''' <summary>
    ''' Only Yes moves on to the next part; with No the form stays open and the clock keeps running.
    ''' </summary>
    Private Sub btnEnd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        Call subLastSave()
        Call subExamViewFormClose()
        Dim vAnswer As Integer
        vAnswer = MsgBox("첫 번째 파트를 종료 합니다. 파트 종료 후에는 다시 이 문제를 실행 할 수 없습니다. 다음 파트로 이동하여 시험을 계속 진행 하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question, "파트 종료")
        ' The answer is saved and task windows closed before
        ' asking, so both happen even when the candidate chooses No.
        If vAnswer = vbYes Then
            Call subExamClose()
        End If
    End Sub

    ''' <summary>
    ''' Prepares and starts a task-type question: it writes the pictures and a userinfo.inf file to
    ''' pExSaveinfo, then opens the matching helper form or launches the external tool.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStart.Click
        Dim strBMPone As String = pExSaveinfo + "bmp1.jpg"
        Dim strBMPtwo As String = pExSaveinfo + "bmp2.jpg"
        Dim img As Image
        Dim vLine As Integer

        ' Each view picture is saved as bmp1.jpg or bmp2.jpg; when a picture is absent, the old
        ' file is deleted so that an image from an earlier question is not left behind.
        If Not IsNothing(picExamView1.Image) Then
            Dim ms As New MemoryStream(ImageToByteArray(picExamView1.Image))
            img = Image.FromStream(ms)
            img.Save(strBMPone, Imaging.ImageFormat.Jpeg)
        Else
            If System.IO.File.Exists(strBMPone) Then
                System.IO.File.Delete(strBMPone)
            End If
        End If

        If Not IsNothing(picExamView2.Image) Then
            Dim ms As New MemoryStream(ImageToByteArray(picExamView2.Image))
            img = Image.FromStream(ms)
            img.Save(strBMPtwo, Imaging.ImageFormat.Jpeg)
        Else
            If System.IO.File.Exists(strBMPtwo) Then
                System.IO.File.Delete(strBMPtwo)
            End If
        End If


        Dim vStyle As String = dgViewQu.Table.Rows(vExNow - 1).Item("colStyle").ToString
        Dim vTemp As String = Trim(Str(vExNow))
        If Len(vTemp) = 1 Then vTemp = "0" & vTemp
        pExNo = vExNow

        Dim vFileInfo As String = "userinfo.inf"
        Dim vFileG As String = pExSaveUser & pExamID & "_" + vTemp & ".ans"
        pExTitle = dgViewQu.Table.Rows(vExNow - 1).Item("colExamText").ToString
        pExTitle = Replace(pExTitle, "없음", "")
        ' colAns2 with "##" removed is the default content; a saved answer read below replaces it.
        Dim vStrExamMain As String = Replace(dgViewQu.Table.Rows(vExNow - 1).Item("colAns2").ToString, "##", "")
        Dim vStrESelect As String = ""
        Dim vStrSelect As String = ""

        Dim vReadStr As String
        Dim objRead As TextReader

        Dim vReadLine As Integer
        ' For the 에뮬레이터 and 애뮬레이터 styles, a line containing Chr(&H10) starts a record and any
        ' other line is joined to the previous record. For example, "a"+Chr(&H10)+"b" followed by
        ' "more" gives "a"+Chr(&H10)+"bmore" plus CRLF; continuation lines before the first record
        ' are dropped.
        If System.IO.File.Exists(vFileG) = True Then
            If vStyle = "에뮬레이터" Or vStyle = "애뮬레이터" Then
                objRead = New StreamReader(vFileG)
                Do While True
                    vReadStr = objRead.ReadLine
                    If Not vReadStr Is Nothing Then
                        vReadLine = vReadLine + 1
                        If vReadLine > 1 Then
                            If vReadStr <> "" Then
                                If InStr(vReadStr, Chr(&H10)) > 0 Then
                                    vStrESelect = vStrESelect & vReadStr & Chr(13) & Chr(10)
                                ElseIf vStrESelect <> "" Then
                                    vStrESelect = Strings.Left(vStrESelect, Len(vStrESelect) - 2) & vReadStr & Chr(13) & Chr(10)
                                End If

                            End If
                        End If
                    Else
                        Exit Do
                    End If
                Loop
                objRead.Close()
            Else
                objRead = New StreamReader(vFileG)
                Do While True
                    vReadStr = objRead.ReadLine
                    If Not vReadStr Is Nothing Then
                        vReadLine = vReadLine + 1
                        If vReadLine > 1 Then
                            If vReadStr <> "" Then
                                vStrESelect = vStrESelect & vReadStr & Chr(13) & Chr(10)
                            End If
                        End If
                    Else
                        Exit Do
                    End If
                Loop
                objRead.Close()
            End If
        End If
        If vStrESelect <> "" Then
            vStrExamMain = vStrESelect
        End If
        vWStyle = dgViewQu.Table.Rows(vExNow - 1).Item("colWork").ToString

        vStrSelect = ""
        ' Header line for the task: for the emulator styles the sixth field is colWork, otherwise
        ' colStyle; line breaks in the title become <br> so the header stays on one line.
        If vStyle = "에뮬레이터" Or vStyle = "애뮬레이터" Then
            vStrSelect = pUserName & Chr(&H10) _
                            & pExamID & Chr(&H10) _
                            & pTitle & Chr(&H10) _
                            & vTemp & Chr(&H10) _
                            & pUseTime & Chr(&H10) _
                            & vWStyle & Chr(&H10) _
                            & Replace(TagCheck(pExTitle), Chr(13) & Chr(10), "<br>") & Chr(13) & Chr(10)
        Else
            vStrSelect = pUserName & Chr(&H10) _
                            & pExamID & Chr(&H10) _
                            & pTitle & Chr(&H10) _
                            & vTemp & Chr(&H10) _
                            & pUseTime & Chr(&H10) _
                            & vStyle & Chr(&H10) _
                            & Replace(TagCheck(pExTitle), Chr(13) & Chr(10), "<br>") & Chr(13) & Chr(10)
        End If

        ' Errors during this cleanup of pExSaveinfo are ignored.
        Try
            If System.IO.File.Exists(pExSaveinfo + vFileInfo) Then
                System.IO.File.Delete(pExSaveinfo + "*.*")
            End If
        Catch ex As Exception

        End Try
        Dim objWrite As TextWriter
        ' userinfo.inf is overwritten, not appended to, with the header followed by the answer or
        ' default content, in UTF-8.
        objWrite = New StreamWriter(pExSaveinfo + vFileInfo, False, System.Text.Encoding.UTF8)

        objWrite.WriteLine(vStrSelect + vStrExamMain)
        objWrite.Flush()
        objWrite.Close()
        objWrite = Nothing

        ' 분석, 영상 and 드래그앤드롭 pass pTemp and the saved answer in pDrag to their helper forms. Every
        ' other style launches <app folder>\<colWork>.exe, for example tool1.exe when colWork is
        ' "tool1", after killing running processes of the previous tool.
        Select Case vStyle
            Case "분석"
                pTemp = dgViewQu.Table.Rows(vExNow - 1).Item("colExamSub").ToString
                pDrag = vStrESelect
                frmMainQAnaly.Show()
            Case "영상"
                pTemp = dgViewQu.Table.Rows(vExNow - 1).Item("colExamSub").ToString
                pDrag = vStrESelect
                frmMainQCam.Show()
            Case "드래그앤드롭"
                pTemp = dgViewQu.Table.Rows(vExNow - 1).Item("colAns").ToString
                pDrag = vStrESelect
                frmMainQDrag.Show()
            Case Else
                vWStyleOld = vWStyle

                If vWStyleOld <> "" Then
                    Timer2.Enabled = False
                    Dim vList() As Process = funProcesses(vWStyleOld)
                    Dim vCount As Integer = vList.Length

                    If vCount > 0 Then
                        For vtempA As Integer = 0 To vCount - 1
                            vList(vtempA).Kill()
                        Next
                    End If
                End If
                Dim vFileEXE As String = My.Application.Info.DirectoryPath + "\" + vWStyle + ".exe"
                If System.IO.File.Exists(vFileEXE) Then
                    ' The started process is added to pToolStarted, and Timer2 starts watching for
                    ' the tool to exit.
                    pToolStarted.Add(System.Diagnostics.Process.Start(vFileEXE))
                    Timer2.Enabled = True
                End If

        End Select


    End Sub

    Private Sub btnQSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnQSave.Click
        Call subbtnQSaveClick(False)
    End Sub

    ''' <summary>
    ''' Collects the 1-based positions of the ticked controls; ticking 2 and 4 builds "2,4,", which
    ''' is trimmed to "2,4" and passed through TagCheck. With nothing ticked, no file is written and
    ''' any existing file stays.
    ''' </summary>
    Private Sub subbtnQSaveClick(ByVal vBEnd As Boolean)
        Dim vChkCount As Integer
        Dim vAns As String = ""

        vChkCount = panAns.Controls.Count
        For vtempCt As Integer = 0 To vChkCount - 1
            If TypeOf panAns.Controls(vtempCt) Is RadioButton Then
                Dim vRdo As RadioButton = panAns.Controls(vtempCt)
                If vRdo.Checked = True Then
                    vAns = vAns & vtempCt + 1 & ","
                End If
            ElseIf TypeOf panAns.Controls(vtempCt) Is CheckBox Then
                Dim vChk As CheckBox = panAns.Controls(vtempCt)
                If vChk.Checked = True Then
                    vAns = vAns & vtempCt + 1 & ","
                End If
            End If
        Next

        Dim vTemp As String
        Dim vFile As String
        Dim vStrTotal As String
        If vAns <> "" Then
            vAns = TagCheck(Strings.Left(vAns, Len(vAns) - 1))
            ' An answer equal to the loaded one is not written again and produces no message.
            If vAns = Replace(vOldAns, Chr(13) & Chr(10), "") Then
                Exit Sub
            End If
            pUseTime = vTicksA
            vTemp = Trim(Str(vExNow))
            If Len(vTemp) = 1 Then vTemp = "0" & vTemp
            vFile = pExamID + "_" + vTemp + ".ans"
            ' An existing file is overwritten only after the candidate answers Yes; No keeps the
            ' old file.
            If System.IO.File.Exists(pExSaveUser & vFile) Then
                If MsgBox("이전에 작성한 답안이 존재 합니다. 덮어쓰기를 하시겠습니까?" _
                          & Chr(13) & Chr(10) & "예(새로운 파일로 덮어쓰기), 아니오(기존 답안 파일 유지)", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question, "저장") = vbNo Then
                    Exit Sub
                End If
            End If
            ' The header ends with Chr(&H10) and CRLF, so the answer is written on the second
            ' line, which is where the reading routines start.
            vStrTotal = pUserName & Chr(&H10) _
                            & pExamID & Chr(&H10) _
                            & pTitle & Chr(&H10) _
                            & vTemp & Chr(&H10) _
                            & pUseTime & Chr(&H10) _
                            & "다지선다형" & Chr(&H10) _
                            & Chr(13) & Chr(10)

            Dim objWrite As TextWriter
            objWrite = New StreamWriter(pExSaveUser & vFile, False, System.Text.Encoding.UTF8)

            objWrite.WriteLine(vStrTotal + vAns)
            objWrite.Flush()
            objWrite.Close()
            objWrite = Nothing

            ' When vBEnd is True, as from subLastSave, the confirmation message is suppressed.
            If vBEnd = False Then MsgBox("사용자의 답안이 저장 되었습니다.", MsgBoxStyle.Information, "VALRIFEN7")
        End If

    End Sub

    ''' <summary>
    ''' Closes any open exam view forms before saving the written answer.
    ''' </summary>
    Private Sub btnWSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWSave.Click
        Call subExamViewFormClose()
        Call subbtnWSaveClick(False)
    End Sub

    ''' <summary>
    ''' Saves the trimmed, TagCheck'd text of txtAns as the current question's answer in the same
    ''' file layout as subbtnQSaveClick; empty or unchanged text writes nothing.
    ''' </summary>
    Private Sub subbtnWSaveClick(ByVal vBEnd As Boolean)
        Dim vAns As String = TagCheck(Trim(txtAns.Text))

        If vAns = "" Then Exit Sub
        If vAns = vOldAns Then Exit Sub

        pUseTime = vTicksA
        Dim vTemp As String
        Dim vFile As String
        Dim vStrTotal As String

        vTemp = Trim(Str(vExNow))
        If Len(vTemp) = 1 Then vTemp = "0" & vTemp
        vFile = pExamID + "_" + vTemp + ".ans"
        If System.IO.File.Exists(pExSaveUser & vFile) Then
            If MsgBox("이전에 작성한 답안이 존재 합니다. 덮어쓰기를 하시겠습니까?" _
                      & Chr(13) & Chr(10) & "예(새로운 파일로 덮어쓰기), 아니오(기존 답안 파일 유지)", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question, "저장") = vbNo Then
                Exit Sub
            End If
        End If

        vStrTotal = pUserName & Chr(&H10) _
                        & pExamID & Chr(&H10) _
                        & pTitle & Chr(&H10) _
                        & vTemp & Chr(&H10) _
                        & pUseTime & Chr(&H10) _
                        & "서술형" & Chr(&H10) _
                        & Chr(13) & Chr(10)

        Dim objWrite As TextWriter
        objWrite = New StreamWriter(pExSaveUser & vFile, False, System.Text.Encoding.UTF8)

        objWrite.WriteLine(vStrTotal + vAns)
        objWrite.Flush()
        objWrite.Close()
        objWrite = Nothing

        If vBEnd = False Then MsgBox("사용자의 답안이 저장 되었습니다.", MsgBoxStyle.Information, "VALRIFEN7")
    End Sub

    ''' <summary>
    ''' Shows the given box's picture in picShow, centred on the form; nothing happens when the box
    ''' is empty.
    ''' </summary>
    Private Sub subImageZoom(ByVal vpic As PictureBox)
        If Not IsNothing(vpic.Image) Then
            Dim vView1 As Point = vpic.Image.Size
            picShow.Image = vpic.Image
            picShow.Left = CType(((Me.Width - picShow.Width) / 2), Integer)
            picShow.Top = CType(((Me.Height - picShow.Height) / 2), Integer)
            picShow.Visible = True
        End If
    End Sub


    Private Sub picExamViewW1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picExamViewW1.MouseDoubleClick
        Call subImageZoom(picExamViewW1)
    End Sub

    Private Sub picExamViewW2_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picExamViewW2.MouseDoubleClick
        Call subImageZoom(picExamViewW2)
    End Sub

    Private Sub picExamViewQ1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picExamViewQ1.MouseDoubleClick
        Call subImageZoom(picExamViewQ1)
    End Sub

    ''' <summary>
    ''' Runs a test routine only when clsSecure.secInCode turns the typed text, pSecCode and
    ''' pCerCode into one fixed string. It then writes an .ans file for every row, with colAns as
    ''' its content.
    ''' </summary>
    Private Sub lblTimerA_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblTimerA.MouseDoubleClick
        Dim vPassWord As String = InputBox("이 항목은 관리자가 테스트 용도로 사용합니다." & Chr(13) & Chr(10) & "관리자 이외에 이 창을 실행하시면 부정행위로 간주됩니다." & Chr(13) & Chr(10) & "창을 취소 하십시오.", "관리자 전용", "관리자 테스트")
        Dim objSec As New securecode.clsSecure
        Dim vTest As String = objSec.secInCode(pSecCode, vPassWord, pCerCode)
        objSec = Nothing
        If vTest = "ADMIN_TEST_CODE_PLACEHOLDER" Then
            Dim vTickLoop As Long = pUseTime
            Dim vCountMinu As Integer
            ' The time field drops by 100 for each row when pPS is "S" and by 10 otherwise; from a
            ' pUseTime of 2700 with "S", the rows get 2600, 2500 and so on.
            If pPS = "S" Then vCountMinu = 100 Else vCountMinu = 10

            Dim vStyle, vNum, vFile, vStrExamMain, vStrTotal As String

            Dim vRowCount As Integer = dgViewQu.Table.Rows.Count
            For vtempA As Integer = 0 To vRowCount - 1

                vStyle = dgViewQu.Table.Rows(vtempA).Item("colStyle").ToString
                vNum = dgViewQu.Table.Rows(vtempA).Item("colNum").ToString
                If Len(vNum) = 1 Then vNum = "0" & vNum
                vFile = pExSaveUser & pExamID + "_" + vNum + ".ans"
                ' Leaves vWStyle set to the colWork of the last row, which Timer2 reads.
                vWStyle = dgViewQu.Table.Rows(vtempA).Item("colWork").ToString
                vStrExamMain = Replace(dgViewQu.Table.Rows(vtempA).Item("colAns").ToString, "##", "")
                vStrTotal = ""
                vTickLoop = vTickLoop - vCountMinu
                If vStyle = "에뮬레이터" Or vStyle = "애뮬레이터" Then
                    vStrTotal = pUserName & Chr(&H10) _
                                    & pExamID & Chr(&H10) _
                                    & pTitle & Chr(&H10) _
                                    & vNum & Chr(&H10) _
                                    & vTickLoop & Chr(&H10) _
                                    & vWStyle & Chr(&H10) & Chr(13) & Chr(10)
                Else
                    vStrTotal = pUserName & Chr(&H10) _
                                    & pExamID & Chr(&H10) _
                                    & pTitle & Chr(&H10) _
                                    & vNum & Chr(&H10) _
                                    & vTickLoop & Chr(&H10) _
                                    & vStyle & Chr(&H10) _
                                    & Chr(13) & Chr(10)
                End If
                ' Rows numbered R1, R2 or R3 get no file but still lower the time value.
                If vNum <> "R1" And vNum <> "R2" And vNum <> "R3" Then
                    Dim objWrite As TextWriter
                    objWrite = New StreamWriter(vFile, False, System.Text.Encoding.UTF8)

                    objWrite.WriteLine(vStrTotal + vStrExamMain)
                    objWrite.Flush()
                    objWrite.Close()
                    objWrite = Nothing
                End If

                Application.DoEvents()
            Next
            MsgBox("테스트 완료", MsgBoxStyle.Information, "관리자 전용")
        End If
    End Sub

    ''' <summary>
    ''' Saves the current question silently according to its row's colStyle; styles other than 서술형
    ''' and 다지선다형 save nothing here.
    ''' </summary>
    Private Sub subLastSave()
        Dim vTemp As String = dgViewQu.Table.Rows(vExNow - 1).Item("colStyle").ToString
        Select Case vTemp
            Case "서술형"
                Call subbtnWSaveClick(True)
            Case "다지선다형"
                Call subbtnQSaveClick(True)
        End Select
    End Sub

    ''' <summary>
    ''' Returns the colPic3 picture of the current row, or Nothing when the cell is DBNull.
    ''' </summary>
    Public Function funAnalyGetImage() As Image
        Dim vImage As Image = Nothing
        If Not IsDBNull(dgViewQu.Table.Rows(vExNow - 1).Item("colPic3")) Then
            Dim arrImage As Byte() = dgViewQu.Table.Rows(vExNow - 1).Item("colPic3")
            vImage = funBytetoImage(arrImage)
        End If
        Return vImage
    End Function

End Class
