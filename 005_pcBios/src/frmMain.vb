' Presents a BIOS-style setup menu loaded from pccmos.xml. Up to fourteen labels show the distinct
' "kind" values of the file's first table. The user moves a red highlight with the mouse or the
' arrow keys, and confirming an entry opens a dialog or a sub form. funOpenExamInfo must succeed
' before Load attaches the label handlers; it fills the shared pdgView, sets vMenuN and re-applies
' stored values from pQKey/pQValue. The current selection is kept in vR1. funSaveExam writes an
' .ans file of changed values and, unless the exam is pAdmin's, a .log file listing every row.
Imports System.IO
Imports System.Text
Imports System.Xml

Public Class frmMain
    ''' <summary>
    ''' Rebuilt on every funOpenExamInfo call; its first table is what pdgView views.
    ''' </summary>
    Dim vHardwarexml As DataSet
    Dim vTitle As String = "CMOS Setup Utility - Copyright (c) 2015 Bluefield Labs"
    ''' <summary>
    ''' One-based number of the highlighted label, from 1 to vMenuN; subtract 1 to index the label
    ''' arrays.
    ''' </summary>
    Dim vR1 As Integer  '-- 선택 인덱스 값
    ''' <summary>
    ''' Number of distinct kinds read from the XML; clicks and key moves beyond it are ignored, and
    ''' labels past it are left blank.
    ''' </summary>
    Dim vMenuN As Integer


#Region "기본 Sub,"

    '-------------------------------------------------------
    '-- Class Name : subMainReset()
    '-- Args       ; none
    '-- Returns    ; none
    '-- 화면의 포커스를 첫번째로 출력해준다
    '-------------------------------------------------------
    Private Sub subMainReset()
        ' Every label array in this class lists the labels in this same order, so position i holds
        ' label number i+1.
        Dim vMsgBoxLabel() As Label = {lblBios101, lblBios102, lblBios103, lblBios104, lblBios105, _
                                       lblBios106, lblBios107, lblBios108, lblBios109, lblBios110, _
                                       lblBios111, lblBios112, lblBios113, lblBios114}
        vR1 = 1 '-- 선택 대기값
        ' Reuses the click handler directly with Nothing as the event args, which the handler
        ' never reads.
        vlblmenu_MouseClick(vMsgBoxLabel(vR1 - 1), Nothing) '-- 선택대기 메뉴 현시
    End Sub

    '-------------------------------------------------------
    '-- Class Name : subMainShow()
    '-- Args       ; none
    '-- Returns    ; none
    '-- 폼을 닫는다
    '-------------------------------------------------------
    Private Sub subMainShow()
        Me.Close()
    End Sub

    '-------------------------------------------------------
    '-- Class Name : vlblmenu_MouseClick()
    '-- Args       ; sender :: 클릭된 메뉴 라벨
    '-- Returns    ; none
    '-- 메뉴 라벨을 선택 표시하고 도움말을 출력한다
    '-------------------------------------------------------
    Private Sub vlblmenu_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        On Error GoTo vErr
        ' The menu number comes from the last two characters of the label name, e.g. lblBios107
        ' gives "07" and so 7. Only labels up to vMenuN react.
        If Val(Microsoft.VisualBasic.Right(sender.name.ToString, 2)) <= vMenuN Then
            Dim vMsgBoxLabel() As Label = {lblBios101, lblBios102, lblBios103, lblBios104, lblBios105, _
                                           lblBios106, lblBios107, lblBios108, lblBios109, lblBios110, _
                                           lblBios111, lblBios112, lblBios113, lblBios114}
            Dim i As Integer
            For i = 0 To vMsgBoxLabel.Length - 1
                ' Every label is reset to the base blue before the sender turns red, so only one
                ' entry looks selected.
                vMsgBoxLabel(i).BackColor = Color.FromArgb(0, 0, 40, 215)
            Next
            sender.BackColor = Color.Red
            vR1 = CInt(Val(Microsoft.VisualBasic.Right(sender.name.ToString, 2)))
            Call subMenuFocus(vR1)
        End If
        Exit Sub
' Any runtime error here falls back to selecting entry 1.
vErr:
        Call subMainReset()
    End Sub

    '-------------------------------------------------------
    '-- Class Name : vlblmenu_MouseDoubleClick()
    '-- Args       ; sender :: 더블클릭된 메뉴 라벨
    '-- Returns    ; none
    '-- 메뉴 라벨을 실행한다
    '-------------------------------------------------------
    Private Sub vlblmenu_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        On Error GoTo vErr
        If Val(Microsoft.VisualBasic.Right(sender.name.ToString, 2)) <= vMenuN Then
            vR1 = CInt(Val(Microsoft.VisualBasic.Right(sender.name.ToString, 2)))
            Call subMenuEnter(vR1)
        End If
        Exit Sub
vErr:
        Call subMainReset()
    End Sub

    '-------------------------------------------------------
    '-- Class Name : subMenuFocus()
    '-- Args       ; none
    '-- Returns    ; none
    '-- vIndex :: 메뉴의 인덱스 번호(1부터)
    '-- 메뉴가 포커스 되었을때 keyHelp 레이블에 명령어 도움말 주기
    '-------------------------------------------------------
    Private Sub subMenuFocus(ByVal vIndex As Integer)
        On Error GoTo vErr
        Dim vKeyhelp As String = lblBios1Help.Text

        ' Help text comes from the kindsort=0 rows: row vIndex-1 of that filtered view belongs to
        ' menu vIndex. This relies on those rows being in menu order.
        pdgView.RowFilter = "kindsort=0"  '-- 첫번째 로우 도움말 
        vKeyhelp = DeTagCheck(pdgView.Item(vIndex - 1).Item("help").ToString)
        ' The filter is cleared again because pdgView is shared with every other method and with
        ' other forms.
        pdgView.RowFilter = ""

        lblBios1Help.Text = vKeyhelp
        Exit Sub
vErr:
        ' On failure the help label keeps its previous text, but the filter is still cleared so
        ' the shared view is not left filtered.
        If pdgView IsNot Nothing Then pdgView.RowFilter = ""
    End Sub

    '-------------------------------------------------------
    '-- Class Name : subMenuEnter()
    '-- Args       ; none
    '-- Returns    ; none
    '-- vIndex :: 메뉴의 인덱스 번호(1부터)
    '-- 메뉴가 선택되어 실행되는 부분
    '-------------------------------------------------------
    Private Sub subMenuEnter(ByVal vIndex As Integer)
        On Error GoTo vErr
        ' Index 0 means nothing is selected and does nothing.
        If vIndex = 0 Then Exit Sub
        pMsgID = vIndex
        Select Case vIndex
            ' Entries 9, 10, 13 and 14 take their prompt from the cate1 of the first row whose
            ' kindsort equals the index. They show frmBiosmsgExit, and both OK and Yes count as
            ' confirmation.
            Case 9, 10, 13, 14    '-- 저장 메시지 창
                pdgView.RowFilter = "kindsort=" & vIndex
                pMsg = pdgView(0)("cate1").ToString
                pdgView.RowFilter = ""
                Dim vTempData As DialogResult = frmBiosmsgExit.ShowDialog(Me) '-- yes::수정, no::리턴
                If vIndex = 9 Or vIndex = 10 Then '-- setup default
                    If vTempData = Windows.Forms.DialogResult.OK Or vTempData = Windows.Forms.DialogResult.Yes Then '-- yes
                        ' For 9 and 10, the view is dropped and the file is re-read, which resets
                        ' ValueChange to the file values and then reapplies pQKey/pQValue.
                        pdgView.Dispose()
                        Call funOpenExamInfo() '-- 화면에 데이터 출력 및 Dataview 초기화
                        pmsgSave = "Loding . . ."
                        frmBiosmsgSaveing.ShowDialog(Me)
                    End If
                ElseIf vIndex = 14 Then ' exit
                    If vTempData = Windows.Forms.DialogResult.OK Or vTempData = Windows.Forms.DialogResult.Yes Then '-- yes
                        Call subMainShow() ' -- form close exit
                    End If
                ElseIf vIndex = 13 Then ' Save and change setup
                    If vTempData = Windows.Forms.DialogResult.OK Or vTempData = Windows.Forms.DialogResult.Yes Then '-- yes
                        ' Saving happens before the "Saving" dialog and the close, so the files
                        ' exist once the form is gone.
                        Dim vSaveData As Boolean = funSaveExam() '-- 데이터 정보 저장하기
                        pmsgSave = "Saving . . ."
                        frmBiosmsgSaveing.ShowDialog(Me)
                        Call subMainShow() ' -- form close exit
                    End If
                End If
            ' Entries 11 and 12 look up their prompt the same way and open the password dialog.
            Case 11, 12   ' 비밀번호 입력
                pdgView.RowFilter = "kindsort=" & vIndex
                pMsg = pdgView(0)("cate1").ToString
                pdgView.RowFilter = ""
                frmBiosmsgPass.ShowDialog(Me)
            Case Else
                ' Any other entry is handed to frmBiosSub through pStep while this form is hidden,
                ' not closed.
                pStep = vIndex  '-- 실행할것의 index
                Me.Hide()
                frmBiosSub.Show()
        End Select
        Exit Sub
vErr:
        Call subMainReset()
    End Sub

#End Region
  
#Region "이벤트"

    ''' <summary>
    ''' Closing re-enables mdiMain.Timer1 whichever way the form closes, including through
    ''' subMainShow.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' 감시타이머 재시작
        mdiMain.Timer1.Enabled = True
    End Sub

    Private Sub frmMain_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        On Error GoTo vErr

        '-- enter 키
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            Dim vMsgBoxLabel() As Label = {lblBios101, lblBios102, lblBios103, lblBios104, lblBios105, _
                                           lblBios106, lblBios107, lblBios108, lblBios109, lblBios110, _
                                           lblBios111, lblBios112, lblBios113, lblBios114}
            If e.KeyCode = Keys.Enter Then ' enter
                vlblmenu_MouseDoubleClick(vMsgBoxLabel(vR1 - 1), Nothing)
            ElseIf e.KeyCode = Keys.Left Then ' ←
                ' Left works only from the right column, e.g. 10 becomes 3.
                If vR1 > 7 Then
                    vR1 = vR1 - 7
                    vlblmenu_MouseClick(vMsgBoxLabel(vR1 - 1), Nothing)
                End If
            ElseIf e.KeyCode = Keys.Right Then ' →
                ' Right works only from the left column and only if the target exists, e.g. 3
                ' becomes 10 only when vMenuN is at least 10.
                If vR1 < 8 And vR1 + 7 <= vMenuN Then
                    vR1 = vR1 + 7
                    vlblmenu_MouseClick(vMsgBoxLabel(vR1 - 1), Nothing)
                End If
            ElseIf e.KeyCode = Keys.Up Then ' ↑
                ' Up stops at entry 1; from 8 it moves to 7 in the other column.
                If vR1 > 1 Then
                    vR1 = vR1 - 1
                    vlblmenu_MouseClick(vMsgBoxLabel(vR1 - 1), Nothing)
                End If
            ElseIf e.KeyCode = Keys.Down Then ' ↓
                ' Down stops at 14 or at the last loaded entry, whichever comes first; from 7 it
                ' continues to 8.
                If vR1 < 14 And vR1 < vMenuN Then
                    vR1 = vR1 + 1
                    vlblmenu_MouseClick(vMsgBoxLabel(vR1 - 1), Nothing)
                End If
            End If ' 화살표 끝 
        ElseIf e.KeyCode = Keys.Escape Then ' ESC
            ' Esc acts like entry 14 and F10 like entry 13, so both still ask for confirmation.
            Call subMenuEnter(14)
        ElseIf e.KeyCode = Keys.F10 Then ' F10
            Call subMenuEnter(13)
        End If
        Exit Sub
vErr:
        Call subMainReset()
    End Sub

   
    '-------------------------------------------------------
    '-- Class Name : Load
    '-- Args       ; none
    '-- Returns    ; none
    '-- 폼 Load 이벤트
    '-------------------------------------------------------
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        '-- 화면의 중앙에 출력되도록 하기
        Dim FrmLoc As New Point(CInt(Math.Round(((mdiMain.Width - Me.Width) / 2), 0)), CInt(Math.Round(((mdiMain.Height - Me.Height) / 2), 0)))
        ' The offset is computed from mdiMain's size before the form is parented, e.g. a parent
        ' 1024 wide and a form 640 wide give x = 192.
        Me.MdiParent = mdiMain
        Me.Location = FrmLoc
        Dim vTempData As Boolean = funOpenExamInfo() '-- 화면에 데이터 출력 및 Dataview 초기화
        ' On failure the timer is re-enabled and Load stops early, so no handlers are attached and
        ' no entry is highlighted.
        If vTempData = False Then
            MsgBox("데이터 정보가 잘못되었습니다. 더이상 진행할 수 없습니다.", MsgBoxStyle.Exclamation, "오류")
            mdiMain.Timer1.Enabled = True
            Exit Sub
        End If

        Dim vMsgBoxLabel() As Label = {lblBios101, lblBios102, lblBios103, lblBios104, lblBios105, _
                                         lblBios106, lblBios107, lblBios108, lblBios109, lblBios110, _
                                         lblBios111, lblBios112, lblBios113, lblBios114} ' -- 전체 메뉴 라벨 배열 초기화
        Dim i As Integer
        With vMsgBoxLabel
            For i = 0 To .Length - 1
                ' Handlers are attached once per Load. The reload done by entries 9 and 10 does
                ' not add them again.
                AddHandler vMsgBoxLabel(i).MouseClick, AddressOf vlblmenu_MouseClick '-- 라벨 클릭 이벤트 핸들
                AddHandler vMsgBoxLabel(i).MouseDoubleClick, AddressOf vlblmenu_MouseDoubleClick '-- 라벨 더블클릭 이벤트 핸들
            Next
        End With

        vR1 = 1  '-- 선택 대기값
        panBios1.Visible = True
        vlblmenu_MouseClick(vMsgBoxLabel(vR1 - 1), Nothing) '-- 선택대기 메뉴 현시
    End Sub

    ''' <summary>
    ''' Returns True only when the file exists and every step below completes. Any exception is
    ''' swallowed and leaves the result False.
    ''' </summary>
    Private Function funOpenExamInfo() As Boolean
        Dim vResult As Boolean = False
        Dim vFileName As String = "pccmos.xml"
        Dim vDiskPath As String = My.Application.Info.DirectoryPath & "\"

        vHardwarexml = New DataSet
        Try
            If System.IO.File.Exists(vDiskPath & vFileName) Then
                Dim vxmlR As XmlTextReader = New XmlTextReader(vDiskPath & vFileName)
                ' Whitespace-only nodes are skipped so they don't turn into data.
                vxmlR.WhitespaceHandling = WhitespaceHandling.None
                Try
                    vHardwarexml.ReadXml(vxmlR)
                Finally
                    ' The reader is closed even when ReadXml throws; the exception still reaches
                    ' the outer Catch.
                    vxmlR.Close()
                End Try
                vxmlR = Nothing
                '--------------------------------------------------
                pdgView = New DataView
                ' pdgView is the table's DefaultView, so a RowFilter set anywhere changes what
                ' every user of pdgView sees until it is cleared.
                pdgView = vHardwarexml.Tables(0).DefaultView '-- 전체 문제

                Dim dt As New DataTable
                ' Distinct kind values become the menu entries, in the order they first occur in
                ' the table.
                dt = pdgView.ToTable(True, "kind")
                Dim vMenuNo As Integer = dt.Rows.Count
                ' pMenuSubN and pR2 get one slot per menu entry, and pR2 starts at 0 for each.
                ReDim pMenuSubN(vMenuNo - 1)
                ReDim pR2(vMenuNo - 1)
                Dim i As Integer
                For i = 0 To pR2.Length - 1
                    pR2(i) = 0
                Next
                vMenuN = vMenuNo

                '---- step 의 메뉴
                Dim vMsgBoxLabel() As Label = {lblBios101, lblBios102, lblBios103, lblBios104, lblBios105, _
                       lblBios106, lblBios107, lblBios108, lblBios109, lblBios110, _
                       lblBios111, lblBios112, lblBios113, lblBios114} ' -- 전체 메뉴 라벨 배열 초기화
                With vMsgBoxLabel
                    For i = 0 To .Length - 1
                        If i < vMenuNo Then
                            vMsgBoxLabel(i).Text = dt.Rows(i).Item("kind").ToString
                        Else
                            vMsgBoxLabel(i).Text = ""
                        End If
                    Next
                End With
                '---- step 의 메뉴
                '-------------ok 값 출력     
                If pQKey.Length > 0 Then
                    ' Stored answers are re-applied only when the first key is non-empty. Each key
                    ' selects the row with that idx and gets the pQValue at the same position;
                    ' keys with no matching row are skipped.
                    If pQKey(0) <> "" Then
                        For i = 0 To pQKey.Length - 1
                            pdgView.RowFilter = "idx=" & pQKey(i)
                            If pdgView.Count > 0 Then
                                pdgView(0)("ValueChange") = pQValue(i)
                            End If
                            pdgView.RowFilter = ""
                        Next
                    End If
                End If
                vResult = True
            End If
        Catch ex As Exception
        End Try
        Return vResult
    End Function

    '-------------------------------------------------------
    '-- Class Name : LostFocus
    '-- Args       ; none
    '-- Returns    ; none
    '-- 폼 Lostfocus 이벤트
    '-------------------------------------------------------
    Private Sub frmMain_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        ' Taking focus back on LostFocus keeps key presses coming to this form's KeyUp handler.
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Writes only rows with kindsort not 0 whose ValueChange differs from ValueDefault, skipping
    ''' temperature, date and time rows. Each line is idx, Chr(16), then the new value, below one
    ''' header line of user fields. The result opens in Notepad.
    ''' </summary>
    Private Function funSaveAdmin()
        Dim i As Integer
        Dim vSaveFileAnswer As String
        Dim vSaveFileIdx As String = ""
        Dim vSaveTxt As TextWriter
        Dim vResult As String

        pdgView.RowFilter = "kindsort <> 0"
        Dim vDataRowCount As Integer = pdgView.Count

        '-- AdminKind_Inegi.ans
        For i = 0 To vDataRowCount - 1
            If pdgView.Item(i)("ValueDefault").ToString <> pdgView.Item(i)("ValueChange").ToString Then '-- 디폴트 값이랑 다르면
                If InStr(pdgView.Item(i)("Cate1").ToString, "Temperature") > 0 Or pdgView.Item(i)("Cate1").ToString = "Date(mm:dd:yy)" Or pdgView.Item(i)("Cate1").ToString = "Time (hh:mm:ss)" Then Continue For
                vSaveFileIdx = vSaveFileIdx & pdgView.Item(i)("idx").ToString & Chr(16) & pdgView.Item(i)("ValueChange").ToString & vbCrLf
            End If
        Next
        ' TagCheck is applied to the body only, not to the header line.
        vSaveFileIdx = TagCheck(vSaveFileIdx)
        ' The file name is pExamID, an underscore, then pUserInfo(3), e.g. "A1_07.ans".
        vResult = pExamID & "_" & pUserInfo(3) & ".ans"
        vSaveFileAnswer = pUserInfo(0) & "  " & pUserInfo(1) & Chr(16) & pUserInfo(2) & Chr(16) & pUserInfo(3) & Chr(16) & pUseTime & Chr(16) & pExamType & vbCrLf
        vSaveTxt = New StreamWriter(pDirUserData & vResult, False, Encoding.UTF8)
        vSaveTxt.WriteLine((vSaveFileAnswer & vSaveFileIdx))
        vSaveTxt.Flush()
        vSaveTxt.Close() : vSaveTxt = Nothing
        pSaveOk = True    '-- 이문항의 정답여부
        pdgView.RowFilter = ""
        Process.Start("notepad.exe", pDirUserData & vResult)
        Return True
    End Function

    Public Function funSaveExam()
        ' The admin path writes one UTF-8 .ans file without asking about overwriting; every other
        ' user also gets a .log file.
        If pExamID = pAdmin Then
            funSaveAdmin()
        Else
            Dim i As Integer
            Dim vSaveFileAnswer As String
            Dim vSaveFileLog As String
            Dim vSaveFileIdx As String = ""
            Dim vSaveFileIdx_Log As String = ""

            Dim vSaveTxt As TextWriter
            Dim vSaveTxt_log As TextWriter
            Dim vResult As String

            '------ 중복 제거 시작
            vResult = pExamID & "_" & pUserInfo(3) & ".ans"
            '-- 답변 파일 존재 하면 
            If System.IO.File.Exists(pDirUserData & vResult) Then
                ' If an .ans file already exists, choosing No returns True at once and writes
                ' neither the .ans nor the .log.
                Dim vView_Quest_N = MsgBox("이전에 작성한 답안이 존재 합니다. 덮어쓰기를 하시겠습니까?" & vbCrLf & "예(새로운 파일로 덮어쓰기), 아니오(기존 답안 파일 유지)", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "저장")
                If vView_Quest_N = vbNo Then '-- no
                    Return True
                End If
            End If
            '------ 중복 제거 완료

            '-- 답변서                     
            For i = 0 To pdgView.Count - 1
                ' Walks pdgView under whatever filter is set when this runs; called from
                ' subMenuEnter, the filter is empty, so kindsort 0 rows are included.
                If pdgView.Item(i)("ValueDefault").ToString <> pdgView.Item(i)("ValueChange").ToString Then '-- 디폴트 값이랑 다르면
                    If InStr(pdgView.Item(i)("Cate1").ToString, "Temperature") > 0 Or pdgView.Item(i)("Cate1").ToString = "Date(mm:dd:yy)" Or pdgView.Item(i)("Cate1").ToString = "Time (hh:mm:ss)" Then Continue For
                    vSaveFileIdx_Log = vSaveFileIdx_Log & pdgView.Item(i)("idx").ToString & Chr(16) & pdgView.Item(i)("ValueChange").ToString & vbCrLf
                End If
            Next

            ' The header holds user fields 0 to 3, pUseTime and pExamType, each followed by
            ' Chr(16).
            vSaveFileAnswer = pUserInfo(0) & Chr(16) & pUserInfo(1) & Chr(16) & pUserInfo(2) & Chr(16) & pUserInfo(3) & Chr(16) & pUseTime & Chr(16) & pExamType & Chr(16) & vbCrLf

            ' No encoding is passed, so StreamWriter writes UTF-8 without a byte order mark, while
            ' the .log below is opened with Encoding.UTF8.
            vSaveTxt = New StreamWriter(pDirUserData & vResult, False)
            vSaveTxt.WriteLine((vSaveFileAnswer & vSaveFileIdx_Log))
            vSaveTxt.Flush()
            vSaveTxt.Close() : vSaveTxt = Nothing

            '------------------------------------- 로그파일
            For i = 0 To pdgView.Table.Rows.Count - 1
                ' The log reads the table's rows directly, ignoring any view filter, and skips
                ' only the temperature, date and time rows.
                If InStr(pdgView.Table.Rows(i)("Cate1").ToString, "Temperature") > 0 Or pdgView.Table.Rows(i)("Cate1").ToString = "Date(mm:dd:yy)" Or pdgView.Table.Rows(i)("Cate1").ToString = "Time (hh:mm:ss)" Then Continue For
                ' Each log line is idx and Chr(16), then kind, Cate1, Cate2 and ValueChange
                ' separated by Chr(17).
                vSaveFileIdx = vSaveFileIdx & pdgView.Table.Rows(i)("idx").ToString & Chr(16) & pdgView.Table.Rows(i)("kind").ToString _
                & Chr(17) & pdgView.Table.Rows(i)("Cate1").ToString _
                & Chr(17) & pdgView.Table.Rows(i)("Cate2").ToString _
                & Chr(17) & pdgView.Table.Rows(i)("ValueChange").ToString & vbCrLf
            Next
            vSaveFileIdx = TagCheck(vSaveFileIdx)
            '-- log
            vResult = pExamID & "_" & pUserInfo(3) & ".log"
            ' The log header has the same fields and separators as the answer header.
            vSaveFileLog = pUserInfo(0) & Chr(16) & pUserInfo(1) & Chr(16) & pUserInfo(2) & Chr(16) & pUserInfo(3) & Chr(16) & pUseTime & Chr(16) & pExamType & Chr(16) & vbCrLf

            vSaveTxt_log = New StreamWriter(pDirUserData & vResult, False, Encoding.UTF8)
            vSaveTxt_log.WriteLine((vSaveFileLog & vSaveFileIdx))
            vSaveTxt_log.Flush()
            vSaveTxt_log.Close() : vSaveTxt_log = Nothing
            ' pSaveOk is set only after both files are written and closed; if writing throws, the
            ' exception goes to the caller's error handler.
            pSaveOk = True    '-- 이문항의 정답여부
            pdgView.RowFilter = "" ' 답변서 파일
        End If
        Return True
    End Function

#End Region
   
End Class
