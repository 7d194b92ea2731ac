' Simulates a disk management console on top of two grids: dgDisk holds one row per disk and
' dgVolum one row per volume, and a volume belongs to the disk whose name equals its colDisk
' value. Menu, context-menu and click handlers open dialogs and exchange data with them through
' shared variables such as pDiskSize, pDiskUnit, pDir, pDrive, pVolum, pFat, pVolSel and pDiskSel,
' which are set before ShowDialog or read after it. When a dialog returns OK or Yes, the handler
' updates the grid and then calls GraphReSet followed by GraphSet to redraw the graphical view.
' funSaveExam writes both grids to an answer file, with each disk line followed by the lines of
' its volumes. subFakeDiskSet adds a virtual disk and one hidden unallocated volume after the
' create or attach dialog is confirmed.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the answer text from both grids and writes it to pDirUserData as
    ''' pExamID_pUserInfo(3).ans, replacing any earlier file. It returns True both after writing and
    ''' when the user keeps the existing file, so the return value does not tell the two cases
    ''' apart; pSaveOk is set only when a file is actually written.
    ''' </summary>
    Public Function funSaveExam()
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
        '■ 기능: 답항 파일 생성
        '■ 매개:
        '■ 반환:
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
        Dim vDiskMax, vVolMax, vLeft As Integer
        Dim vFout As System.IO.TextWriter
        Dim vDisk, vStr As String

        Dim vStrExam, vAtract1 As String

        vStrExam = ""

        ' pDirUserData is joined to the file name with no separator added, so it must already end
        ' in a path separator.
        vStr = pExamID & "_" & pUserInfo(3) & ".ans"

        If System.IO.File.Exists(pDirUserData & vStr) Then
            '이미 파일이 있을 경우
            vLeft = MsgBox("이전에 작성한 답안이 존재 합니다. 덮어쓰기를 하시겠습니까?" & vbCrLf & "예(새로운 파일로 덮어쓰기), " & _
                           "아니오(기존 답안 파일 유지)", MsgBoxStyle.YesNo Or vbExclamation Or vbQuestion, "저장")
            ' No keeps the old file and skips pSaveOk; Yes falls through, and the StreamWriter
            ' below opens with append set to False, which overwrites the file.
            If vLeft = MsgBoxResult.No Then
                '기존 답안 유지
                Return True
            End If
        End If

        '1. Disk 기록
        vDiskMax = dgDisk.Rows.Count
        '2. Volum 기록
        vVolMax = dgVolum.Rows.Count

        '1. Disk 기록
        For i As Integer = 0 To vDiskMax - 1
            ' The disk name is the join key. Volumes whose colDisk matches no disk row are never
            ' written, and a name shared by two disk rows would write its volumes twice.
            vDisk = dgDisk.Rows(i).Cells("colDDisk").Value

            ' Each record is the row index, a Chr(16) separator, the record kind, and then the
            ' cell values separated by Chr(17), ending in CRLF; disk row 0 starts with "0",
            ' Chr(16), "Disk". Empty cells concatenate as empty fields, so field positions stay
            ' fixed.
            vStrExam = vStrExam & i & Chr(16) & _
                            "Disk" & Chr(17) & _
                            vDisk & Chr(17) & _
                            dgDisk.Rows(i).Cells("colDType").Value & Chr(17) & _
                            dgDisk.Rows(i).Cells("colDSize1").Value & Chr(17) & _
                            dgDisk.Rows(i).Cells("colDSize2").Value & Chr(17) & _
                            dgDisk.Rows(i).Cells("colDState").Value & Chr(17) & _
                            dgDisk.Rows(i).Cells("colDDiskType").Value & Chr(17) & _
                            dgDisk.Rows(i).Cells("colDPType").Value & Chr(17) & _
                            dgDisk.Rows(i).Cells("colDFile").Value & vbCrLf
            '2. Volum 기록
            For k As Integer = 0 To vVolMax - 1
                If vDisk = dgVolum.Rows(k).Cells("colDisk").Value Then
                    ' The index written here is k, the volume's position in dgVolum, not its
                    ' position within the disk. The last field repeats colDisk.
                    vStrExam = vStrExam & k & Chr(16) & _
                                    "Volum" & Chr(17) & _
                                    dgVolum.Rows(k).Cells("colVolum").Value & Chr(17) & _
                                    dgVolum.Rows(k).Cells("colDriveID").Value & Chr(17) & _
                                    dgVolum.Rows(k).Cells("colLayout").Value & Chr(17) & _
                                    dgVolum.Rows(k).Cells("colDiskType").Value & Chr(17) & _
                                    dgVolum.Rows(k).Cells("colFileType").Value & Chr(17) & _
                                    dgVolum.Rows(k).Cells("colState").Value & Chr(17) & _
                                    dgVolum.Rows(k).Cells("colSize1").Value & Chr(17) & _
                                    dgVolum.Rows(k).Cells("colSize2").Value & Chr(17) & _
                                    dgVolum.Rows(k).Cells("colSize3").Value & Chr(17) & _
                                    dgVolum.Rows(k).Cells("colFlaw").Value & Chr(17) & _
                                    dgVolum.Rows(k).Cells("colOver").Value & Chr(17) & _
                                    dgVolum.Rows(k).Cells("colDisk").Value & vbCrLf
                End If
            Next
        Next

        ' Only the record body goes through TagCheck; the header line is prepended afterwards and
        ' is not processed by it.
        vStrExam = TagCheck(vStrExam)

        ' The header holds four user-info entries, then pUseTime and pExamType, each followed by
        ' Chr(16), so the line ends with a separator before its CRLF.
        vAtract1 = pUserInfo(0) & Chr(16) & _
                    pUserInfo(1) & Chr(16) & _
                    pUserInfo(2) & Chr(16) & _
                    pUserInfo(3) & Chr(16) & _
                    pUseTime & Chr(16) & _
                    pExamType & Chr(16) & vbCrLf

        '파일 생성
        vFout = New System.IO.StreamWriter(pDirUserData & vStr, False, System.Text.Encoding.UTF8)
        ' WriteLine adds one more line break after the body's final CRLF. Encoding.UTF8 makes the
        ' writer emit a byte order mark at the start of the new file.
        vFout.WriteLine(vAtract1 & vStrExam)
        vFout.Flush()
        vFout.Close()
        vFout = Nothing

        pSaveOk = True

        ' Only when the exam ID equals pAdmin is the saved file opened in Notepad.
        If pExamID = pAdmin Then
            Diagnostics.Process.Start("notepad.exe", pDirUserData & vStr)
        End If
        Return True
    End Function


    ''' <summary>
    ''' Does nothing but close the form.
    ''' </summary>
    Private Sub subMainShow()
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
        '■ 기능: 메인 창 재설정
        '■ 매개:
        '■ 반환:
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■

        Me.Close()

    End Sub

    Private Sub mnuFileClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileClose.Click
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
        '■ 기능: 파일 - 닫기
        '■ 매개:
        '■ 반환:
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■

        Me.Close()

    End Sub


    Private Sub mnuFileOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileOption.Click
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
        '■ 기능: 옵션
        '■ 매개:
        '■ 반환:
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■

        frmDiskmgrFileOption.ShowDialog(Me)

    End Sub

    Private Sub timWait_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timWait.Tick

    End Sub

    ''' <summary>
    ''' Timer1 acts as a one-shot. The refresh menu shows the wait cursor and enables the timer, and
    ''' the first tick disables the timer and restores the default cursor.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Me.Cursor = Cursors.Default '바쁜 커서 해제
    End Sub

    ''' <summary>
    ''' Refresh changes no grid data; it only shows the busy cursor for one Timer1 interval.
    ''' </summary>
    Private Sub mnuActionRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuActionRefresh.Click
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
        '■ 기능: 최신 정보로
        '■ 매개:
        '■ 반환:
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
        Me.Cursor = Cursors.WaitCursor '로딩중... 마우스 커서 모양
        Timer1.Enabled = True '타이머가 끝나면 로딩중.. 마우스 커서 모양을 해제 하라
    End Sub

    Private Sub mnuActionRecheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuActionRecheck.Click
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
        '■ 기능: 디스크 다시 검색
        '■ 매개:
        '■ 반환:
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■

        frmDiskmgrDiskCheck.ShowDialog(Me)
    End Sub


    Private Sub mnuActionVHDmake_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuActionVHDmake.Click
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
        '■ 기능: 가상 하드 디스크 만들기
        '■ 매개:
        '■ 반환:
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■

        Dim vRes As DialogResult

        ' pOpenMode tells the dialogs whether a file is being created (False) or attached (True).
        ' subFakeDiskSet then reads pDiskSize, pDiskUnit and pDir, which this handler does not
        ' set.
        pOpenMode = False
        vRes = frmDiskmgrVHDmake.ShowDialog(Me) '가상 하드 디스크 파일을 만들라

        ' Both OK and Yes count as confirmation. Any other result, such as Cancel, leaves the
        ' grids unchanged.
        If vRes = DialogResult.OK Or vRes = DialogResult.Yes Then
            '위 창의 확인 버튼을 눌렀을 경우만 아래작업 수행
            subFakeDiskSet() '디스크 관리자에 가상의 디스크 및 볼륨 생성
        End If
    End Sub

    ''' <summary>
    ''' Only shows a fixed notice that the feature is restricted.
    ''' </summary>
    Private Sub mnuActionHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuActionHelp.Click
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
        '■ 기능: 도움말
        '■ 매개:
        '■ 반환:
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■

        MsgBox("출제 의도상 기능이 제한 됩니다.", MsgBoxStyle.Information, "기능 제한")
    End Sub

    Private Sub mnuActionVHDcnn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuActionVHDcnn.Click
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
        '■ 기능: 가상 하드 디스크 연결하기
        '■ 매개:
        '■ 반환:
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■

        Dim vRes As DialogResult

        pOpenMode = True
        vRes = frmDiskmgrVHDcnn.ShowDialog(Me) '기존 가상 하드 디스크 파일을 선택 창

        If vRes = DialogResult.OK Or vRes = DialogResult.Yes Then
            '위 창의 확인 버튼을 눌렀을 경우만 아래작업 수행
            subFakeDiskSet() '디스크 관리자에 가상의 디스크 및 볼륨 생성
        End If
    End Sub

    ''' <summary>
    ''' Works in three phases: a free-space check against drive C: on disk 0, a scan that rejects a
    ''' duplicate file path and finds the last numbered disk, and then insertion of a disk row plus
    ''' one hidden volume row. The space and duplicate checks return with a message before any row
    ''' is added.
    ''' </summary>
    Private Sub subFakeDiskSet()
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
        '■ 기능: 디스크 관리자에 가상의 디스크 및 볼륨 생성
        '■ 매개:
        '■ 반환:
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
        Dim vDiskCnt, vVolCnt, i As Integer
        Dim vszdisk1, vszdisk As String
        Dim vDiskCntTmp, vDiskMax As Integer
        Dim vSzVHD1, vSzVHD2, vVol1 As Single

        vVol1 = 0
        vSzVHD1 = 0
        vSzVHD2 = 0
        vDiskCntTmp = 0
        vDiskMax = 0

        '기존 디스크 볼륨 남은 공간 검색
        vVolCnt = dgVolum.Rows.Count
        If pDiskUnit = "GB" Then
            ' The requested size is converted to MB at 1024 per step: 2 GB becomes 2048 and 1 TB
            ' becomes 1048576. Any unit other than GB or TB is taken as MB.
            vSzVHD1 = pDiskSize * 1024
        ElseIf pDiskUnit = "TB" Then
            vSzVHD1 = pDiskSize * 1024 * 1024
        Else '"MB"일 경우
            vSzVHD1 = pDiskSize
        End If

        For i = 0 To vVolCnt - 1
            vszdisk = dgVolum.Rows(i).Cells("colDisk").Value
            ' Val of an empty string is 0, so both a bare "디스크" and "디스크 0" qualify, while "디스크 1"
            ' gives 1 and is skipped. The volume's drive ID must also be exactly "(C:)".
            If InStr(vszdisk, "디스크") > 0 And Val(Trim(Replace(vszdisk, "디스크", ""))) = 0 _
                    And dgVolum.Rows(i).Cells("colDriveID").Value = "(C:)" Then
                '디스크 0번(숫자가 없을 경우 0이므로)의
                'C: 드라이브의 여유 공간을 D:드라이브로 나누어서 할당하는 것으로
                vSzVHD2 = Val(dgVolum.Rows(i).Cells("colSize2").Value)
                ' Val reads only the leading number of colSize2, and the unit is found by
                ' searching the same text. "30 GB" gives 30 and then 30720 MB; text containing
                ' neither GB nor TB is treated as MB.
                If InStr(dgVolum.Rows(i).Cells("colSize2").Value, "GB") > 0 Then
                    vVol1 = vSzVHD2 * 1024
                ElseIf InStr(dgVolum.Rows(i).Cells("colSize2").Value, "TB") > 0 Then
                    vVol1 = vSzVHD2 * 1024 * 1024
                Else    '"MB"일 경우
                    vVol1 = vSzVHD2
                End If
                ' The first matching C: volume decides. For example, 30720 MB free against 2048
                ' requested passes and ends the scan. If no such volume exists, the check never
                ' runs and the disk is added whatever its size.
                If vVol1 >= vSzVHD1 Then
                    Exit For
                Else
                    MsgBox("디스크 공간이 부족합니다.", MsgBoxStyle.Critical, "가상 디스크 관리자")
                    Return
                End If
            End If
        Next

        '빈 디스크 검색
        vDiskCnt = dgDisk.Rows.Count
        For i = 0 To vDiskCnt - 1
            ' Any disk row already carrying the same file path rejects the attach before anything
            ' is added.
            If dgDisk.Rows(i).Cells("colDFile").Value = pDir Then
                MsgBox("이미 가상 디스크가 연결된 상태입니다.", MsgBoxStyle.Critical, "가상 디스크 관리자")
                Return
            End If
            ' When the loop ends, vDiskCntTmp holds the number of the last row whose name contains
            ' "디스크", and vDiskMax holds that row's index. Rows with other names are skipped, and
            ' if no row qualifies, both stay 0.
            vszdisk1 = dgDisk.Rows(i).Cells("colDDisk").Value
            If vszdisk1 <> "" Then
                If InStr(vszdisk1, "디스크") > 0 Then
                    vDiskCntTmp = Val(Trim(Replace(vszdisk1, "디스크", "")))
                    vDiskMax = i
                End If
            End If
        Next

        ' Example: the last numbered row is "디스크 1" at index 1 in a grid of 4 rows. The new disk
        ' is numbered 2 and goes to index 2, which differs from the count of 4, so the row is
        ' inserted there rather than appended.
        vDiskCntTmp = vDiskCntTmp + 1 '디스크 0번부터 디스크1번 디스크2번 증가 식으로 디스크 번호 증가 기능
        vDiskMax = vDiskMax + 1

        '디스크 추가
        If vDiskMax = vDiskCnt Then
            ' Appending happens only when the last numbered disk is also the grid's final row, so
            ' vDiskMax addresses the new row in either branch.
            dgDisk.Rows.Add() '일반적 추가(겉으로 보임)
        Else
            dgDisk.Rows.Insert(vDiskMax, 1) '디자인 뷰 내부 추가(겉으로 안 보임)
        End If

        ' pLastID is incremented before each assignment, so the disk row and its volume row get
        ' consecutive idx values.
        pLastID = pLastID + 1

        dgDisk.Rows(vDiskMax).Cells("colDImg").Value = imgList.Images(8) '"가상 하드 디스크 파일"아이콘 추가
        dgDisk.Rows(vDiskMax).Cells("colDDisk").Value = "디스크 " & CStr(vDiskCntTmp) '디스크 번호 부여
        dgDisk.Rows(vDiskMax).Cells("colDType").Value = "알 수 없음"

        ' Size text is the number with the unit appended directly, so 2 and GB give "2GB"; Val
        ' still reads 2 from it.
        dgDisk.Rows(vDiskMax).Cells("colDSize1").Value = CStr(pDiskSize) & pDiskUnit '디스크 사이즈 써주는 부분
        dgDisk.Rows(vDiskMax).Cells("colDSize2").Value = CStr(pDiskSize) & pDiskUnit '디스크 사이즈 써주는 부분

        dgDisk.Rows(vDiskMax).Cells("colDState").Value = "초기화 안 됨"
        dgDisk.Rows(vDiskMax).Cells("colDDiskType").Value = "UNKNOWN"
        dgDisk.Rows(vDiskMax).Cells("colDPType").Value = "적용할 수 없음"
        dgDisk.Rows(vDiskMax).Cells("colDFile").Value = pDir '"가상 하드 디스크 파일"의 풀 패스를 써줌
        ' colDidx is the value that vpanLeft_MouseClick compares with a graph panel's Tag to find
        ' the clicked disk.
        dgDisk.Rows(vDiskMax).Cells("colDidx").Value = pLastID '비접근성 번호 부여
        dgDisk.Rows(vDiskMax).Height = 20 '세로 길이 조절(최신 버전의 실습 화면에 맞춤)

        pLastID = pLastID + 1
        '추가된 디스크의 볼륨이 존재하지 않으므로 볼륨 -> 할당되지 않음으로 추가 코드
        dgVolum.Rows.Add()
        ' The volume row is always appended at the end of dgVolum, wherever the disk row went, and
        ' is addressed through Rows.Count - 1. Its colDisk name ties it to the new disk for
        ' funSaveExam and funDiskOnCheck.
        dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colImg").Value = imgList.Images(8)
        dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colVolum").Value = ""
        dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colDriveID").Value = ""
        dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colLayout").Value = "단순"
        dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colDiskType").Value = "기본"
        dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colFileType").Value = ""
        dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colState").Value = "할당되지 않음"
        dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colSize1").Value = CStr(pDiskSize) & pDiskUnit
        dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colSize2").Value = CStr(pDiskSize) & pDiskUnit
        dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colSize3").Value = "100%"
        dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colFlaw").Value = "아니요"
        dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colOver").Value = "0%"
        dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colDisk").Value = "디스크 " & CStr(vDiskCntTmp)
        dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colidx").Value = pLastID
        dgVolum.Rows(dgVolum.Rows.Count - 1).Height = 20
        ' Although the row is hidden, Rows.Count still includes it, so funSaveExam saves it and
        ' later capacity scans visit it.
        dgVolum.Rows(dgVolum.Rows.Count - 1).Visible = False

        ' Redrawing is always GraphReSet followed by GraphSet, the same order every handler here
        ' uses.
        Call GraphReSet()
        Call GraphSet()

    End Sub

    ''' <summary>
    ''' Shows the disk list, hides the volume list and keeps the two view menu checks mutually
    ''' exclusive.
    ''' </summary>
    Private Sub mnuViewUpDisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewUpDisk.Click
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
        '■ 기능: 위로 - 디스크
        '■ 매개:
        '■ 반환:
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
        dgDisk.Visible = True '상단 가시화
        dgVolum.Visible = False '하단 비가시화

        mnuViewUpDisk.Checked = True
        mnuViewUpVolum.Checked = False

    End Sub


    Private Sub mnuViewUpVolum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewUpVolum.Click
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
        '■ 기능: 위로 - 볼륨
        '■ 매개:
        '■ 반환:
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
        dgDisk.Visible = False '상단 비가시화
        dgVolum.Visible = True '하단 가시화

        mnuViewUpDisk.Checked = False
        mnuViewUpVolum.Checked = True

    End Sub

    ''' <summary>
    ''' Stores the clicked row in pVolSel and its colidx in vNowidx. On a right-click in column 1 it
    ''' opens a context menu chosen by the volume state, and then it highlights the graph panel that
    ''' matches vNowidx.
    ''' </summary>
    Private Sub dgVolum_CellMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgVolum.CellMouseClick
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
        '■ 기능: 하단 볼륨 정보 창 마우스 클릭 검사(명령어: 액션과 함께 동일)
        '■ 매개:
        '■ 반환:
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■

        Dim idx As Integer
        Dim vTmp As String
        Dim Rect1 As Rectangle
        Dim vPan As Panel

        ' Both guards stop the handler when there are no rows or nothing is selected, which
        ' happens before any index lookup.
        If dgVolum.Rows.Count < 1 Then Return
        If dgVolum.SelectedCells.Count < 1 Then Return

        ' The row is taken from the first selected cell, not from e.RowIndex, and pVolSel records
        ' it for the drive, format and other menu handlers.
        idx = dgVolum.SelectedCells.Item(0).RowIndex '아이디 번호
        vNowidx = dgVolum.Rows(idx).Cells("colidx").Value
        ' Delete is re-enabled on every click and disabled again below only for protected states,
        ' so a setting from an earlier click never carries over.
        tmenuDel.Enabled = True

        If idx >= 0 Then '볼륨 정보 변수 설정
            pVolSel = idx
            ' The menu opens at the cell's display rectangle offset by the mouse position inside
            ' the cell, which gives coordinates within dgVolum.
            If e.Button = Windows.Forms.MouseButtons.Right And dgVolum.SelectedCells(0).ColumnIndex = 1 Then
                Rect1 = Me.dgVolum.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False)
                vTmp = dgVolum.Rows(dgVolum.SelectedCells(0).RowIndex).Cells("colState").Value
                ' An unallocated volume gets cmenu2 only when its disk is online; otherwise no
                ' menu opens. Every other state, including an empty one, gets cMenu.
                If vTmp = "할당되지 않음" Then
                    If funDiskOnCheck(dgVolum.Rows(dgVolum.SelectedCells(0).RowIndex).Cells("colDisk").Value) Then '가상 디스크가 온라인이면 True 반환
                        cmenu2.Show(dgVolum, New Point(Rect1.Left + e.X, Rect1.Top + e.Y))
                    End If
                Else
                    If vTmp <> "" Then
                        ' States containing "크래시 덤프" or "부팅" keep the delete item disabled while
                        ' cMenu is shown.
                        If InStr(vTmp, "크래시 덤프") > 0 Or InStr(vTmp, "부팅") > 0 Then
                            tmenuDel.Enabled = False
                        End If
                    End If
                    cMenu.Show(dgVolum, New Point(Rect1.Left + e.X, Rect1.Top + e.Y))
                End If

            End If

            ' Only Panel children are visited. A panel whose name contains "vpanc_" gets the
            ' tcover background when its name equals "vpanc_" plus vNowidx (for example "vpanc_7"
            ' when vNowidx is 7), and any other such panel is cleared. Unnamed or differently
            ' named panels are searched one level deeper through subFindControl2.
            For Each vPan In tpanSub.Controls.OfType(Of Panel)
                If vPan.Name = "" Then
                    If vPan.HasChildren Then subFindControl2(vPan) '//재귀식 검색
                Else
                    If InStr(vPan.Name, "vpanc_") > 0 Then
                        If vPan.Name = "vpanc_" & vNowidx Then
                            vPan.BackgroundImage = My.Resources.resDirimg.tcover
                        Else
                            vPan.BackgroundImage = Nothing
                        End If
                    Else
                        If vPan.HasChildren Then subFindControl2(vPan) '//재귀식 검색
                    End If
                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' Applies the same highlight rule to the Panel children of vCtr and passes deeper nesting on
    ''' to subFindControl.
    ''' </summary>
    Private Sub subFindControl2(ByVal vCtr As Control)
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
        '■ 기능: panel 내부 컨트롤 찾기
        '■ 매개:
        '■ 반환:
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■

        Dim vPan As Panel

        For Each vPan In vCtr.Controls.OfType(Of Panel)
            If vPan.Name = "" Then
                If vPan.HasChildren Then subFindControl(vPan) '//재귀식 검색
            Else
                If InStr(vPan.Name, "vpanc_") > 0 Then
                    If vPan.Name = "vpanc_" & vNowidx Then
                        vPan.BackgroundImage = My.Resources.resDirimg.tcover
                    Else
                        vPan.BackgroundImage = Nothing
                    End If
                Else
                    If vPan.HasChildren Then subFindControl(vPan) '//재귀식 검색
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Works on the row stored in pVolSel by the last click, not on the current selection.
    ''' </summary>
    Private Sub tmenuDriveID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmenuDriveID.Click
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
        '■ 기능: 볼륨문자 변경
        '■ 매개:
        '■ 반환:
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
        Dim idx As Integer
        Dim vRes As DialogResult

        If dgVolum.Rows.Count < 1 Then Return
        If dgVolum.SelectedCells.Count < 1 Then Return

        idx = pVolSel '아이디 번호
        ' pDrive carries the current letter into the dialog, and on OK or Yes the value left in
        ' pDrive is written back to the row.
        pDrive = dgVolum.Rows(idx).Cells("colDriveID").Value

        ' Unallocated volumes have no drive letter to change, so the handler stops before opening
        ' the dialog.
        If dgVolum.Rows(idx).Cells("colState").Value = "할당되지 않음" Then Exit Sub

        vRes = frmDiskmgrDrive.ShowDialog(Me)

        If vRes = DialogResult.OK Or vRes = DialogResult.Yes Then
            dgVolum.Rows(idx).Cells("colDriveID").Value = pDrive
            Call GraphReSet()
            Call GraphSet()
        End If

    End Sub

    ''' <summary>
    ''' Formats the volume stored in pVolSel and writes back the label and file system chosen in the
    ''' dialog.
    ''' </summary>
    Private Sub tmenuFormat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmenuFormat.Click
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
        '■ 기능: 포맷
        '■ 매개:
        '■ 반환:
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■

        Dim idx As Integer
        Dim vomp As String
        Dim vRes As DialogResult

        If dgVolum.Rows.Count < 1 Then Return
        If dgVolum.SelectedCells.Count < 1 Then Return

        idx = pVolSel '아이디 번호
        pDrive = dgVolum.Rows(idx).Cells("colDriveID").Value '볼륨 레터 정보
        ' pVolum is cleared before the dialog, so the label written back stays empty unless the
        ' dialog sets it; pFat is not reset here.
        pVolum = ""

        If dgVolum.Rows(idx).Cells("colState").Value = "할당되지 않음" Then Exit Sub

        ' The state is captured before the dialog so the comparison below uses the value the row
        ' had before formatting.
        vomp = dgVolum.Rows(idx).Cells("colState").Value
        vRes = frmDiskmgrFormat.ShowDialog(Me) '포맷 대화상자

        If vRes = DialogResult.OK Or vRes = DialogResult.Yes Then
            dgVolum.Rows(idx).Cells("colVolum").Value = pVolum
            dgVolum.Rows(idx).Cells("colFileType").Value = pFat
            If vomp = "할당되지 않음" Then
                dgVolum.Rows(idx).Cells("colState").Value = "정상(주 파티션)"
            End If
            Call GraphReSet()
            Call GraphSet()
        End If

    End Sub

    ''' <summary>
    ''' The volume dialog makes its own changes, and this handler only redraws when the dialog is
    ''' confirmed.
    ''' </summary>
    Private Sub tmenu2VolNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmenu2VolNew.Click
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
        '■ 기능: 새 볼륨
        '■ 매개:
        '■ 반환:
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■

        Dim vRes As DialogResult

        If dgVolum.Rows.Count < 1 Then Return
        If dgVolum.SelectedCells.Count < 1 Then Return

        vRes = frmDiskmgrVol1.ShowDialog(Me)

        If vRes = DialogResult.OK Or vRes = DialogResult.Yes Then
            Call GraphReSet()
            Call GraphSet()
        End If
    End Sub

    ''' <summary>
    ''' sender must be a Panel whose Tag holds a disk's colDidx value.
    ''' </summary>
    Private Sub vpanLeft_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
        '■ 기능: 그래프 디스크 선택 동작
        '■ 매개:
        '■ 반환:
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
        Dim vidx As String
        Dim vcnt, vmax As Integer
        Dim vPan As Panel

        vPan = sender
        vidx = vPan.Tag

        If e.Button = Windows.Forms.MouseButtons.Right Then
            vmax = dgDisk.Rows.Count
            For vcnt = 0 To vmax - 1
                ' A right-click opens the disk menu only for disks that are not online and whose
                ' name contains "디스크". pDiskSel records the row for lmenuSet_Click.
                If dgDisk.Rows(vcnt).Cells("colDidx").Value = vidx Then
                    If dgDisk.Rows(vcnt).Cells("colDState").Value <> "온라인" _
                   And InStr(dgDisk.Rows(vcnt).Cells("colDDisk").Value, "디스크") > 0 Then
                        pDiskSel = vcnt
                        cmenuLeft.Show(sender, e.Location)
                    End If
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' After the dialog is confirmed, marks the disk in pDiskSel as online, sets its type to basic
    ''' and its partition style to MBR, and redraws.
    ''' </summary>
    Private Sub lmenuSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lmenuSet.Click
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
        '■ 기능: 디스크 온라인
        '■ 매개:
        '■ 반환:
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
        Dim vRes As DialogResult

        vRes = frmDiskmgrDiskFirstSet.ShowDialog(Me)

        If vRes = DialogResult.OK Or vRes = DialogResult.Yes Then
            dgDisk.Rows(pDiskSel).Cells("colDState").Value = "온라인"
            dgDisk.Rows(pDiskSel).Cells("colDType").Value = "기본"
            dgDisk.Rows(pDiskSel).Cells("colDPType").Value = "MBR"
            Call GraphReSet()
            Call GraphSet()
        End If
    End Sub

    ''' <summary>
    ''' The first disk row whose name equals vdisk decides the result, and the loop stops there.
    ''' When no name matches, the result is False.
    ''' </summary>
    Private Function funDiskOnCheck(ByVal vdisk As String) As Boolean
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
        '■ 기능: 가상 디스크가 온라인이면 True 반환
        '■ 매개:
        '■ 반환:
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■

        Dim vcnt, vdiskCnt As Integer
        Dim vRes As Boolean

        vRes = False
        vdiskCnt = dgDisk.Rows.Count
        For vcnt = 0 To vdiskCnt - 1
            If dgDisk.Rows(vcnt).Cells("colDDisk").Value = vdisk Then
                If dgDisk.Rows(vcnt).Cells("colDState").Value = "온라인" Then
                    vRes = True
                    Exit For
                Else
                    vRes = False
                    Exit For
                End If
            End If
        Next

        Return vRes

    End Function
End Class
