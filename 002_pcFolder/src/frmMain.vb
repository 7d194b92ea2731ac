''' <summary>
''' Presents a three-part options answer sheet as an MDI child, restores earlier answers into it,
''' and saves the checked state of every option to a per-user answer file. On load, funOpenExamInfo
''' first calls funP2List to generate the second part's checkboxes and radio groups inside panP2
''' from a fixed text table. It then applies saved values from the shared pQKey and pQValue arrays.
''' funSaveExam walks the same three control sets in the same order and writes one
''' ChrW(17)-separated string of 1s and 0s per part, so the load and save traversals must stay
''' matched control for control. Closing the form, and a failed load, both re-enable mdiMain.Timer1.
''' </summary>
Public Class frmMain
    Dim vClose As Boolean
    Dim vSaveOk As Boolean

    ''' <summary>
    ''' Runs on every close, whether from OK, Cancel or the window's close box, and hands control
    ''' back to the parent by restarting its timer.
    ''' </summary>
    Private Sub frmMain_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        mdiMain.Timer1.Enabled = True

    End Sub

    Private Sub frmMain_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim tnStartX, tnStartY As Integer
        Dim vRtn As Boolean
        ' Centers the form within the parent's size; e.g. parent width 1000 and form width 600
        ' give (1000 - 600) / 2 = 200. The rounded Double is narrowed into the Integer variable.
        tnStartX = CDbl(Math.Round((mdiMain.Width - Me.Width) / 2, 0))
        tnStartY = CDbl(Math.Round((mdiMain.Height - Me.Height) / 2, 0))
        Me.MdiParent = mdiMain
        Me.Location = New Point(tnStartX, tnStartY)

        ' With this True, touching a control from a thread other than the one that created it
        ' throws InvalidOperationException instead of passing silently.
        Control.CheckForIllegalCrossThreadCalls = True
        vClose = False

        ' A False result means an exception was raised while building or restoring the controls;
        ' the form then stays open with the error shown and the parent's timer restarted.
        vRtn = funOpenExamInfo()
        If vRtn = False Then
            MsgBox("데이터 정보가 잘못되었습니다. 더이상 진행할 수 없습니다.", MsgBoxStyle.Critical, "오류")
            mdiMain.Timer1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Returns True only if the whole build-and-restore sequence finishes without an exception; any
    ''' exception is swallowed and yields False. Each part's saved string is split on ChrW(17) and
    ''' its first field skipped, so the value for control n sits at index n + 1, in line with the
    ''' label that funSaveExam writes before the first separator.
    ''' </summary>
    Private Function funOpenExamInfo() As Boolean
        Dim RtnVal As Boolean = False

        Try
            Dim i, j, cnt1, cnt2 As Integer
            Dim chkObj As CheckBox
            Dim rdoObj As RadioButton
            Dim panObj As Panel
            Dim pc2Cnt As Integer
            Dim strOvPara As String
            Dim tList() As String
            Dim vCtl(), vCtl2() As Control

            ' Must run before the restore below, because the second part's controls only exist
            ' once this has added them to panP2.
            funP2List()

            strOvPara = ""

            If pQKey.Length < 1 Then
                strOvPara = ""
            Else
                If pQKey(0) = "" Then
                    strOvPara = ""
                End If
            End If

            If Not strOvPara = "" Then
                pQKey = Split("0" & vbCrLf & "1" & vbCrLf & "2", vbCrLf)
                pQValue = Split(strOvPara, vbCrLf)
            End If

            ' Each part is restored only if its key entry exists and is non-empty, so a missing
            ' part leaves its controls at their designer or table defaults.
            If pQKey.Length > 0 Then
                If Not pQKey(0) = "" Then
                    tList = Split(pQValue(0), ChrW(17))

                    ' Same order as the array in funSaveExam; reordering either list shifts every
                    ' saved value onto the wrong control.
                    vCtl = {rdoP1A1, rdoP1A2, rdoP1B1, rdoP1B2, rdoP1B3, rdoP1B4, chkP1C1, chkP1C2}
                    cnt1 = vCtl.Length

                    For i = 0 To cnt1 - 1
                        ' Stops when the saved list runs out so tList(i + 1) stays in range; e.g.
                        ' a list of five fields (one skipped plus four values) restores only the
                        ' first four controls and leaves the rest unchanged.
                        If i >= tList.Length - 1 Then Exit For

                        If TypeOf vCtl(i) Is RadioButton Then
                            rdoObj = vCtl(i)
                            ' Val turns a non-numeric or empty field into 0, so anything other
                            ' than 1 unchecks the control.
                            If Val(tList(i + 1)) = 1 Then
                                rdoObj.Checked = True
                            Else
                                rdoObj.Checked = False
                            End If
                        ElseIf TypeOf vCtl(i) Is CheckBox Then
                            chkObj = vCtl(i)
                            If Val(tList(i + 1)) = 1 Then
                                chkObj.Checked = True
                            Else
                                chkObj.Checked = False
                            End If
                        End If
                    Next i
                End If
            End If


            ' Walks panP2's children in the order they were added: labels and pictures are
            ' skipped, a checkbox takes one value, and a radio group panel takes one value per
            ' radio button inside it; pc2Cnt is the running position across all of them.
            If pQKey.Length > 1 Then
                If Not pQKey(1) = "" Then
                    tList = Split(pQValue(1), ChrW(17))

                    pc2Cnt = 0
                    cnt1 = panP2.Controls.Count

                    For i = 0 To cnt1 - 1
                        ' The bound is tested only between top-level children, so a list that ends
                        ' partway through a radio group panel indexes past its end, and the
                        ' exception makes the whole function return False.
                        If pc2Cnt >= tList.Length - 1 Then Exit For

                        If TypeOf panP2.Controls.Item(i) Is Panel Then
                            panObj = panP2.Controls.Item(i)
                            cnt2 = panObj.Controls.Count
                            For j = 0 To cnt2 - 1
                                If TypeOf panObj.Controls.Item(j) Is RadioButton Then
                                    rdoObj = panObj.Controls.Item(j)
                                    ' Unlike parts one and three, this compares the text exactly,
                                    ' so only the field "1" checks the control.
                                    If tList(pc2Cnt + 1) = "1" Then
                                        rdoObj.Checked = True
                                    Else
                                        rdoObj.Checked = False
                                    End If
                                    pc2Cnt = pc2Cnt + 1
                                End If
                            Next j

                        ElseIf TypeOf panP2.Controls.Item(i) Is CheckBox Then
                            chkObj = panP2.Controls.Item(i)
                            If tList(pc2Cnt + 1) = "1" Then
                                chkObj.Checked = True
                            Else
                                chkObj.Checked = False
                            End If
                            pc2Cnt = pc2Cnt + 1
                        End If
                    Next i
                End If
            End If

            If pQKey.Length > 2 Then
                If Not pQKey(2) = "" Then
                    tList = Split(pQValue(2), ChrW(17))

                    ' Must match the array in funSaveExam element for element.
                    vCtl2 = {rdoP3A1, rdoP3A2, chkP3B1, chkP3B2, chkP3B3, chkP3B4, chkP3C1, chkP3C2}

                    cnt1 = vCtl2.Length

                    For i = 0 To cnt1 - 1
                        If i >= tList.Length - 1 Then Exit For

                        If TypeOf vCtl2(i) Is RadioButton Then
                            rdoObj = vCtl2(i)
                            If Val(tList(i + 1)) = 1 Then
                                rdoObj.Checked = True
                            Else
                                rdoObj.Checked = False
                            End If
                        ElseIf TypeOf vCtl2(i) Is CheckBox Then
                            chkObj = vCtl2(i)
                            If Val(tList(i + 1)) = 1 Then
                                chkObj.Checked = True
                            Else
                                chkObj.Checked = False
                            End If
                        End If

                    Next i
                End If
            End If

            RtnVal = True
        Catch ex As Exception

        End Try


        Return RtnVal
    End Function

    ''' <summary>
    ''' Builds the second part's options from records of the form level|kind|checked|caption
    ''' separated by ChrW(17): kind 0 adds an icon with a caption as a heading, kind 1 adds a
    ''' checkbox, and any other kind adds a radio button. Consecutive radio buttons after a heading
    ''' share one Panel, so each run forms its own mutually exclusive group. tPoint.Y is the running
    ''' vertical position inside panP2: it grows by cnt + 3 = 18 for heading and checkbox rows and
    ''' by the button height plus 3 for radio rows.
    ''' </summary>
    Private Sub funP2List()
        Dim j As Integer
        Dim chkObj As CheckBox
        Dim cnt, i As Integer
        Dim keyVal As String
        Dim strP2 As String
        Dim p2Step As Integer
        Dim objP As Panel
        Dim objPic As PictureBox
        Dim p2List() As String
        Dim tList() As String
        Dim aCnt, bCnt, cCnt As Integer
        Dim lblObj As Label
        Dim tPoint As Point
        Dim pP As Point
        Dim tRddo As RadioButton

        strP2 = ""
        ' Only this first row is at level 0; the level multiplies tPoint.X (10) to indent icons
        ' and radio buttons, but checkboxes are placed at the same X whatever their level.
        strP2 = "0|0|0|파일 및 폴더" & ChrW(17)

        strP2 = strP2 & "1|1|1|공유 마법사 사용(권장)" & ChrW(17)
        strP2 = strP2 & "1|1|0|독립된 프로세스로 폴더 창 실행" & ChrW(17)
        strP2 = strP2 & "1|1|1|드라이브 문자 표시" & ChrW(17)
        strP2 = strP2 & "1|1|0|로그온 시 이전 폴더 창을 복원" & ChrW(17)
        strP2 = strP2 & "1|1|0|메뉴 항상 표시" & ChrW(17)
        ' Each heading row here is followed by a pair of kind 2 rows; the heading's reset of
        ' p2Step is what makes those two radio buttons open a fresh panel instead of joining an
        ' earlier group.
        strP2 = strP2 & "1|0|0|목록 보기에 입력할 때" & ChrW(17)

        strP2 = strP2 & "2|2|0|검색 상자에 자동 입력" & ChrW(17)
        strP2 = strP2 & "2|2|1|보기에서 입력한 항목 선택" & ChrW(17)

        strP2 = strP2 & "1|1|1|미리 보기 창에 미리 보기 처리기 표시" & ChrW(17)
        strP2 = strP2 & "1|1|1|미리 보기에 파일 아이콘표시" & ChrW(17)
        strP2 = strP2 & "1|1|1|보호된 운영 체제 파일 숨기기(권장)" & ChrW(17)

        strP2 = strP2 & "1|0|0|숨김 파일 및 폴더" & ChrW(17)

        strP2 = strP2 & "2|2|0|숨김 파일, 폴더 또는 드라이브 표시 안 함" & ChrW(17)
        strP2 = strP2 & "2|2|1|숨김 파일, 폴더 및 드라이브 표시" & ChrW(17)

        strP2 = strP2 & "1|1|0|아이콘을 항상 표시하고 미리 보기는 표시하지 않음" & ChrW(17)
        strP2 = strP2 & "1|1|0|알려진 파일 형식의 파일 확장명 숨기기" & ChrW(17)
        strP2 = strP2 & "1|1|1|암호화되거나 압축된 NTFS 파일을 컬러로 표시" & ChrW(17)
        strP2 = strP2 & "1|1|0|제목 표시줄에 전체 경로 표시(클래식 테마만)" & ChrW(17)
        strP2 = strP2 & "1|1|1|컴퓨터 폴더에서 빈 드라이브 숨기기" & ChrW(17)
        strP2 = strP2 & "1|1|1|폴더 및 바탕 화면 항목에 팝업 설명 표시" & ChrW(17)
        strP2 = strP2 & "1|1|1|폴더 팁에 파일 크기 정보 표시" & ChrW(17)
        strP2 = strP2 & "1|1|0|확인란을 사용하여 항목 선택"

        p2Step = 0
        keyVal = ""
        tPoint = New Point(10, 10)

        cnt = 15
        p2List = Split(strP2, ChrW(17))

        j = p2List.Length
        For i = 0 To j - 1
            ' An empty record would have no fields to read, so it is skipped.
            If Not p2List(i) = "" Then
                tList = Split(p2List(i), "|")

                aCnt = Val(tList(0))
                bCnt = Val(tList(1))
                cCnt = Val(tList(2))

                ' Example at level 1: the icon goes to X = 10 + 12 + 10 = 32 and the label to X =
                ' 10 + 16 + 14 + 10 = 50.
                If bCnt = 0 Then ' 아이콘+라벨 개체
                    objPic = New PictureBox
                    objPic.Image = imgList.Images(0)
                    objPic.SizeMode = PictureBoxSizeMode.StretchImage

                    objPic.Size = New Point(16, 16)

                    lblObj = New Label
                    ' Control names use the record's 1-based position, so every created control
                    ' gets a distinct name.
                    lblObj.Name = "P2V_" & i + 1
                    lblObj.Text = tList(3)
                    lblObj.Width = panP2.Width - objPic.Width - 30
                    lblObj.Height = 15

                    panP2.Controls.Add(objPic)
                    panP2.Controls.Add(lblObj)

                    objPic.Location = New Point(tPoint.X + 12 + (tPoint.X * aCnt), tPoint.Y)
                    lblObj.Location = New Point(tPoint.X + objPic.Width + 14 + (tPoint.X * aCnt), tPoint.Y)

                    tPoint.Y = tPoint.Y + cnt + 3
                    ' Resetting p2Step makes the next radio row create a new group panel; checkbox
                    ' rows do not reset it.
                    p2Step = 0


                ElseIf bCnt = 1 Then 'CheckBox
                    chkObj = New CheckBox
                    chkObj.Name = "P2V_" & i + 1
                    chkObj.AutoSize = True

                    If cCnt = 1 Then
                        chkObj.Checked = True
                    Else
                        chkObj.Checked = False
                    End If
                    chkObj.Text = tList(3)


                    panP2.Controls.Add(chkObj)

                    chkObj.Location = New Point(tPoint.X + 20 + 5, tPoint.Y)

                    tPoint.Y = tPoint.Y + cnt + 3



                ElseIf p2Step = 0 Then ' 최초의 패널을 생성
                    ' First radio row after a heading: creates the group panel at the current
                    ' tPoint, remembers its name in keyVal so later rows can find it, and starts
                    ' pP, the position inside that panel, at (0, 0).
                    pP.X = 0         ' 등록된 라디오 버턴의 위치
                    pP.Y = 0

                    objP = New Panel
                    objP.Name = "P2VG_" & i + 1

                    keyVal = "P2VG_" & (i + 1)

                    objP.Location = tPoint
                    objP.Width = panP2.Width - tPoint.X - 30
                    ' Starts with room for three rows; the height is recalculated from pP.Y as
                    ' further buttons are added.
                    objP.Height = (cnt + 5) * 3
                    panP2.Controls.Add(objP)

                    ' 라디오 버턴 생성
                    tRddo = New RadioButton
                    tRddo.Name = "P2V_" & i + 1
                    tRddo.AutoSize = True

                    If cCnt = 1 Then
                        tRddo.Checked = True
                    Else
                        tRddo.Checked = False
                    End If
                    tRddo.Text = tList(3)
                    objP.Controls.Add(tRddo)

                    ' At level 2 the button sits at X = 0 + 20 + 10 * 2 = 40 within the panel.
                    tRddo.Location = New Point(pP.X + 20 + (tPoint.X * aCnt), pP.Y)

                    pP.Y = pP.Y + cnt + 3
                    tPoint.Y = tPoint.Y + tRddo.Height + 3

                    p2Step = p2Step + 1
                Else
                    ' Later radio rows in the same run are added to the panel found through the
                    ' name stored in keyVal, and the panel is resized to fit.
                    tRddo = New RadioButton
                    tRddo.Name = "P2V_" & i + 1
                    tRddo.AutoSize = True

                    If cCnt = 1 Then
                        tRddo.Checked = True
                    Else
                        tRddo.Checked = False
                    End If
                    tRddo.Text = tList(3)

                    If Not keyVal = "" Then
                        ' Find searches only panP2's direct children, which is where the group
                        ' panel was added.
                        objP = CType(panP2.Controls.Find(keyVal, False)(0), Panel)

                        If IsNothing(objP) = False Then
                            objP.Controls.Add(tRddo)
                            tRddo.Location = New Point(pP.X + 20 + (tPoint.X * aCnt), pP.Y)

                            pP.Y = pP.Y + cnt + 3
                            ' Example: after the second button pP.Y is 18 + 18 = 36, so the panel
                            ' changes from its initial 60 to 36.
                            objP.Height = pP.Y
                            tPoint.Y = tPoint.Y + tRddo.Height + 3

                        End If
                    End If
                    p2Step = p2Step + 1
                End If
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Only the B1 and B4 handlers touch panP1B: checking B1 enables it and checking B4 disables
    ''' it, so after choosing B2 or B3 its state depends on which of these two lost its check.
    ''' </summary>
    Private Sub rdoP1B1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdoP1B1.CheckedChanged
        If rdoP1B1.Checked = True Then
            panP1B.Enabled = True
        Else
            panP1B.Enabled = False
        End If
    End Sub

    Private Sub rdoP1B4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdoP1B4.CheckedChanged
        If rdoP1B4.Checked = True Then
            panP1B.Enabled = False
        Else
            panP1B.Enabled = True
        End If
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        funSaveExam()
        ' vSaveOk is set even when funSaveExam returns early after the user declines to overwrite.
        vSaveOk = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Always returns True; writes a header line of user fields followed by one line per part, each
    ''' being key, ChrW(16), label, ChrW(17) and the part's 1/0 values separated by ChrW(17).
    ''' </summary>
    Public Function funSaveExam()

        Dim objWriter As IO.TextWriter
        Dim outstr, strP1, strP2, strP3 As String
        Dim i, j, k, m As Integer
        Dim chkObj As CheckBox
        Dim rdoObj As RadioButton
        Dim panObj As Panel
        Dim newFolder, saveFile As String

        Dim vCtl(), vCtl2() As Control

        outstr = ""
        ' pDirUserData is prefixed directly, so it must already end with a path separator.
        saveFile = pExamID & "_" & pUserInfo(3) & ".ans"
        If System.IO.File.Exists(pDirUserData & saveFile) Then
            ' MsgBox returns a MsgBoxResult, whose No has the same value as DialogResult.No, so
            ' the comparison below matches it.
            k = MsgBox("이전에 작성한 답안이 존재 합니다. 덮어쓰기를 하시겠습니까?" & vbCrLf & _
                       "예(새로운 파일로 덮어쓰기), 아니오(기존 답안 파일 유지)", vbCritical + vbQuestion + vbYesNo, "저장")
            ' Declining leaves the existing file untouched and skips the write entirely.
            If k = DialogResult.No Then
                Return True
            End If
        End If

        strP1 = ""
        strP2 = ""
        strP3 = ""
        vCtl = {rdoP1A1, rdoP1A2, rdoP1B1, rdoP1B2, rdoP1B3, rdoP1B4, chkP1C1, chkP1C2}

        j = vCtl.Length
        For i = 0 To j - 1
            If TypeOf vCtl(i) Is RadioButton Then
                rdoObj = vCtl(i)
                If rdoObj.Checked = True Then
                    strP1 = strP1 & "1" & ChrW(17)
                Else
                    strP1 = strP1 & "0" & ChrW(17)
                End If

            ElseIf TypeOf vCtl(i) Is CheckBox Then
                chkObj = vCtl(i)
                If chkObj.Checked = True Then
                    strP1 = strP1 & "1" & ChrW(17)
                Else
                    strP1 = strP1 & "0" & ChrW(17)
                End If
            End If
        Next i


        ' Same traversal as the restore in funOpenExamInfo: one value per top-level checkbox and
        ' per radio button inside each group panel, in add order.
        j = panP2.Controls.Count
        For i = 0 To j - 1
            If TypeOf panP2.Controls.Item(i) Is Panel Then
                panObj = panP2.Controls.Item(i)
                k = panObj.Controls.Count
                For m = 0 To k - 1
                    If TypeOf panObj.Controls.Item(m) Is RadioButton Then
                        rdoObj = panObj.Controls.Item(m)
                        If rdoObj.Checked = True Then
                            strP2 = strP2 & "1" & ChrW(17)
                        Else
                            strP2 = strP2 & "0" & ChrW(17)
                        End If
                    End If
                Next m

            ElseIf TypeOf panP2.Controls.Item(i) Is CheckBox Then
                chkObj = panP2.Controls.Item(i)
                If chkObj.Checked = True Then
                    strP2 = strP2 & "1" & ChrW(17)
                Else
                    strP2 = strP2 & "0" & ChrW(17)
                End If
            End If
        Next i

        vCtl2 = {rdoP3A1, rdoP3A2, chkP3B1, chkP3B2, chkP3B3, chkP3B4, chkP3C1, chkP3C2}

        j = vCtl2.Length

        For i = 0 To j - 1
            If TypeOf vCtl2(i) Is RadioButton Then
                rdoObj = vCtl2(i)
                If rdoObj.Checked = True Then
                    strP3 = strP3 & "1" & ChrW(17)
                Else
                    strP3 = strP3 & "0" & ChrW(17)
                End If

            ElseIf TypeOf vCtl2(i) Is CheckBox Then
                chkObj = vCtl2(i)
                If chkObj.Checked = True Then
                    strP3 = strP3 & "1" & ChrW(17)
                Else
                    strP3 = strP3 & "0" & ChrW(17)
                End If
            End If
        Next i

        ' Left(s, Len(s) - 1) drops the trailing separator and needs at least one value, which
        ' each part has; e.g. "1" & ChrW(17) & "0" & ChrW(17) is cut to "1" & ChrW(17) & "0".
        outstr = "0" & ChrW(16) & "일반" & ChrW(17) & Strings.Left(strP1, Len(strP1) - 1) & vbCrLf
        outstr = outstr & "1" & ChrW(16) & "보기" & ChrW(17) & Strings.Left(strP2, Len(strP2) - 1) & vbCrLf
        outstr = outstr & "2" & ChrW(16) & "검색" & ChrW(17) & Strings.Left(strP3, Len(strP3) - 1) & vbCrLf


        outstr = TagCheck(outstr)

        ' Six header fields, each followed by ChrW(16), so the line ends with a separator before
        ' its CRLF.
        newFolder = pUserInfo(0) & ChrW(16) & _
                    pUserInfo(1) & ChrW(16) & _
                    pUserInfo(2) & ChrW(16) & _
                    pUserInfo(3) & ChrW(16) & _
                    pUseTime & ChrW(16) & _
                    pExamType & ChrW(16) & vbCrLf

        ' False for append means an existing file is replaced rather than extended.
        objWriter = New IO.StreamWriter(pDirUserData & saveFile, False, System.Text.Encoding.UTF8)

        ' WriteLine adds another line break after the last part's own vbCrLf, so the file ends
        ' with an empty line.
        objWriter.WriteLine(newFolder & outstr)
        objWriter.Flush()
        objWriter.Close()

        objWriter = Nothing
        vSaveOk = True

        ' When the exam ID equals pAdmin, the written file is also opened in Notepad.
        If pExamID = pAdmin Then
            System.Diagnostics.Process.Start("notepad.exe", pDirUserData & saveFile)
        End If

        Return True

    End Function


End Class
