' Loads disk and volume records from pQKey/pQValue into dgDisk and dgVolum, then draws a disk map
' in tpanSub from those grids alone. funOpenExamInfo fills both grids, adding a sample disk when
' none was read, and then calls GraphSet. The id columns colDidx and colidx are the shared link:
' GraphSet copies them into control names and Tags, and the click handler matches the Tag back to
' a grid row. GraphSet only appends to tpanSub, and GraphReSet is what empties it.
Imports pcDiskmgr.ModName

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Global Variables"
#End Region

#Region " Methods Functions"
#Region " Layout & 속성 변경"
    '디스크 레이어 생성
    Private Function funOpenExamInfo() As Boolean

        Dim vLp As Integer
        '-------------------
        Dim vLoop As Integer
        Dim Img As Image
        '-------------------
        funOpenExamInfo = False
        ' Returns False without touching either grid when pQKey is empty; otherwise it returns
        ' True after drawing. Each record is read from pQValue at the same index as pQKey, so
        ' pQValue needs at least as many entries.
        vLoop = pQKey.Length
        Dim fCnt As Integer = 0

        If vLoop > 0 Then '갯수 0보다 큼
            ' When the first key is blank no record is read, but the sample fallback below still
            ' runs if dgDisk has no rows.
            If pQKey(0) = "" Then
                '등록된 디스크가 하나도 없기 때문에 0보다 크면 문제 발생
            Else
                Dim arTmp() As String
                '우측 볼룸 창 등록
                For vLp = 0 To vLoop - 1

                    ' Each record is a list of fields separated by Chr(17), and field 0 picks the
                    ' grid. A disk record needs fields 0–8 and a volume record needs fields 0–12,
                    ' or the indexing below throws.
                    arTmp = Split(pQValue(vLp), Chr(17), -1)
                    ' Any first field other than exactly "Disk" is treated as a volume, so the
                    ' "Volum" text in the sample records is never tested.
                    If arTmp(0) = "Disk" Then
                        ' A disk whose name contains "CD-ROM" gets image 5 and every other disk
                        ' gets image 4. GraphSet repeats this test on colDDisk to decide whether
                        ' to draw the disk's volumes.
                        If InStr(arTmp(1), "CD-ROM") > 0 Then
                            Img = imgList.Images(5)
                        Else
                            Img = imgList.Images(4)
                        End If
                        dgDisk.Rows.Add()
                        dgDisk.Rows(dgDisk.Rows.Count - 1).Cells("colDImg").Value = Img '이미지 인덱스
                        dgDisk.Rows(dgDisk.Rows.Count - 1).Cells("colDDisk").Value = arTmp(1)
                        dgDisk.Rows(dgDisk.Rows.Count - 1).Cells("colDType").Value = arTmp(2)
                        dgDisk.Rows(dgDisk.Rows.Count - 1).Cells("colDSize1").Value = arTmp(3)
                        dgDisk.Rows(dgDisk.Rows.Count - 1).Cells("colDSize2").Value = arTmp(4)
                        dgDisk.Rows(dgDisk.Rows.Count - 1).Cells("colDState").Value = arTmp(5)
                        dgDisk.Rows(dgDisk.Rows.Count - 1).Cells("colDDiskType").Value = arTmp(6)
                        dgDisk.Rows(dgDisk.Rows.Count - 1).Cells("colDPType").Value = arTmp(7)
                        dgDisk.Rows(dgDisk.Rows.Count - 1).Cells("colDFile").Value = arTmp(8)
                        ' The record position becomes the row id. GraphSet puts it into control
                        ' Name and Tag values, and the click handler compares the Tag text with
                        ' these id columns.
                        dgDisk.Rows(dgDisk.Rows.Count - 1).Cells("colDidx").Value = vLp
                        dgDisk.Rows(dgDisk.Rows.Count - 1).Height = 20
                        ' pLastID ends as the index of the last record read, whichever grid that
                        ' record went to.
                        pLastID = vLp 'idx 번호 1~
                        fCnt += 1
                    Else '볼룸 레이아웃
                        Img = imgList.Images(4)
                        dgVolum.Rows.Add()
                        dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colImg").Value = Img '이미지 인덱스
                        ' Field 2 is the drive id and field 1 the volume name, the reverse of
                        ' their column order. Field 12 is the owning disk name, which GraphSet
                        ' compares with colDDisk.
                        dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colDriveID").Value = arTmp(2)
                        dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colVolum").Value = arTmp(1)
                        dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colLayout").Value = arTmp(3)
                        dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colDiskType").Value = arTmp(4)
                        dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colFileType").Value = arTmp(5)
                        dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colState").Value = arTmp(6)
                        dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colSize1").Value = arTmp(7)
                        dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colSize2").Value = arTmp(8)
                        dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colSize3").Value = arTmp(9)
                        dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colFlaw").Value = arTmp(10)
                        dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colOver").Value = arTmp(11)
                        dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colDisk").Value = arTmp(12)
                        dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colidx").Value = vLp 'idx 번호 1~
                        dgVolum.Rows(dgVolum.Rows.Count - 1).Height = 20
                        pLastID = vLp 'idx 번호 1~
                        ' Volumes with a blank drive id are hidden in the grid, but GraphSet still
                        ' draws them because it loops over every row regardless of visibility.
                        If Trim(arTmp(2)) = "" Then
                            dgVolum.Rows(dgVolum.Rows.Count - 1).Visible = False
                        End If
                    End If

                Next
            End If

            ' Runs only when no disk row exists after parsing. A record set without disks then
            ' still shows a 1000 GB disk holding a 250 GB C: volume and 750 GB of unallocated
            ' space.
            If dgDisk.Rows.Count < 1 Then
                '비어 있을 경우 임의로 등록 한다.
                Dim sTP As String
                Dim arTmp() As String
                ' Split yields ten fields and field 8 is empty, so GraphSet draws this disk with
                ' image 4 rather than image 8, which it uses when colDFile is set.
                sTP = "Disk" + Chr(17) + "디스크 0" + Chr(17) + "기본" + Chr(17) + "1000.00GB" + Chr(17) + "1000.00GB" + Chr(17) + "온라인" + Chr(17) + "IDE" + Chr(17) + "MBR" + Chr(17) + Chr(17) + ""
                arTmp = Split(sTP, Chr(17), -1)
                dgDisk.Rows.Add()
                dgDisk.Rows(dgDisk.Rows.Count - 1).Cells("colDImg").Value = imgList.Images(4) '이미지 인덱스
                dgDisk.Rows(dgDisk.Rows.Count - 1).Cells("colDDisk").Value = arTmp(1)
                dgDisk.Rows(dgDisk.Rows.Count - 1).Cells("colDType").Value = arTmp(2)
                dgDisk.Rows(dgDisk.Rows.Count - 1).Cells("colDSize1").Value = arTmp(3)
                dgDisk.Rows(dgDisk.Rows.Count - 1).Cells("colDSize2").Value = arTmp(4)
                dgDisk.Rows(dgDisk.Rows.Count - 1).Cells("colDState").Value = arTmp(5)
                dgDisk.Rows(dgDisk.Rows.Count - 1).Cells("colDDiskType").Value = arTmp(6)
                dgDisk.Rows(dgDisk.Rows.Count - 1).Cells("colDPType").Value = arTmp(7)
                dgDisk.Rows(dgDisk.Rows.Count - 1).Cells("colDFile").Value = arTmp(8)
                dgDisk.Rows(dgDisk.Rows.Count - 1).Cells("colDidx").Value = vLoop
                dgDisk.Rows(dgDisk.Rows.Count - 1).Height = 20
                pLastID = vLoop 'idx 번호 0~
                fCnt += 1

                ' The state contains "부팅" and "크래시 덤프", so the click handler disables tmenuDel for
                ' this volume. "디스크 0" in the last field links it to the sample disk by name.
                sTP = "Volum" + Chr(17) + "새 볼륨" + Chr(17) + "(C:)" + Chr(17) + "단순" + Chr(17) + "기본" + Chr(17) + "NTFS" + Chr(17) + "정상(부팅, 페이지 파일, 크래시 덤프, 주 파티션)" + Chr(17) + "250.00GB" + Chr(17) + "250.00GB" + Chr(17) + "100%" + Chr(17) + "아니요" + Chr(17) + "0%" + Chr(17) + "디스크 0"
                arTmp = Split(sTP, Chr(17), -1)
                dgVolum.Rows.Add()
                dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colImg").Value = imgList.Images(4) '이미지 인덱스
                dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colDriveID").Value = arTmp(2)
                dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colVolum").Value = arTmp(1)
                dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colLayout").Value = arTmp(3)
                dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colDiskType").Value = arTmp(4)
                dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colFileType").Value = arTmp(5)
                dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colState").Value = arTmp(6)
                dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colSize1").Value = arTmp(7)
                dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colSize2").Value = arTmp(8)
                dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colSize3").Value = arTmp(9)
                dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colFlaw").Value = arTmp(10)
                dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colOver").Value = arTmp(11)
                dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colDisk").Value = arTmp(12)
                ' The sample indices are vLoop for the disk and vLoop + 1 and vLoop + 2 for the
                ' volumes, so they stay distinct from real records and from each other.
                dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colidx").Value = vLoop + 1
                dgVolum.Rows(dgVolum.Rows.Count - 1).Height = 20
                pLastID = vLoop + 1 'idx 번호 1~
                If Trim(arTmp(2)) = "" Then
                    dgVolum.Rows(dgVolum.Rows.Count - 1).Visible = False
                End If
                '할당 되지 않음 임의 추가
                sTP = "Volum" + Chr(17) + "" + Chr(17) + "" + Chr(17) + "단순" + Chr(17) + "기본" + Chr(17) + "" + Chr(17) + "할당되지 않음" + Chr(17) + "750.00GB" + Chr(17) + "750.00GB" + Chr(17) + "100%" + Chr(17) + "아니요" + Chr(17) + "0%" + Chr(17) + "디스크 0"
                ' The state is exactly "할당되지 않음", the value the click handler tests before
                ' offering cmenu2. The blank drive id hides this row in the grid, though GraphSet
                ' still draws it.
                arTmp = Split(sTP, Chr(17), -1)
                dgVolum.Rows.Add()
                dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colImg").Value = imgList.Images(4) '이미지 인덱스
                dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colDriveID").Value = arTmp(2)
                dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colVolum").Value = arTmp(1)
                dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colLayout").Value = arTmp(3)
                dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colDiskType").Value = arTmp(4)
                dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colFileType").Value = arTmp(5)
                dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colState").Value = arTmp(6)
                dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colSize1").Value = arTmp(7)
                dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colSize2").Value = arTmp(8)
                dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colSize3").Value = arTmp(9)
                dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colFlaw").Value = arTmp(10)
                dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colOver").Value = arTmp(11)
                dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colDisk").Value = arTmp(12)
                dgVolum.Rows(dgVolum.Rows.Count - 1).Cells("colidx").Value = vLoop + 2 '임의 번호
                dgVolum.Rows(dgVolum.Rows.Count - 1).Height = 20
                pLastID = vLoop + 2 'idx 번호 1~
                If Trim(arTmp(2)) = "" Then
                    dgVolum.Rows(dgVolum.Rows.Count - 1).Visible = False
                End If
            End If

            ' GraphSet reads only from the grids, so it must run after both are filled.
            GraphSet()

            funOpenExamInfo = True
        End If

    End Function


    '그래프 생성
    Private Sub GraphSet()
        ' Draws one tpanSub row per dgDisk row. Column 0 holds a panel with the disk image and
        ' four stacked labels. Column 1 holds the disk's volumes as boxes placed side by side,
        ' each box's width proportional to the volume's share of the disk size.
        Dim i As Integer
        Dim c As Integer
        Dim cnt As Integer
        Dim vIdx As String 'idx 임시 고유 숫자
        Dim vChk As String
        Dim vPX As Boolean '일반 디스크 여부
        Dim vSize As Single '볼룸 용량
        Dim vWidth As Single '볼룸 폭
        Dim dTotal As Single '총 디스크 용량
        Dim VH As Integer '라벨 세로 크기
        Dim vLblD1, vLblD2, vLblD3, vLblD4 As Label '디스크 정보
        Dim vLblV1, vLblV2, vLblV3 As Label '볼룸 정보
        Dim vBaseP As Point
        Dim vTotalH As Integer '총 세로 실제 사이즈
        '------------------------------
        vBaseP = New Point(0, 0)
        ' VH plus a 2-pixel gap spaces the disk labels 22 pixels apart, so their tops fall at 0,
        ' 22, 44 and 66 inside the 100-pixel row.
        VH = 20
        c = dgVolum.Rows.Count
        cnt = dgDisk.Rows.Count
        tpanSub.RowCount = cnt
        vTotalH = 0 '총합 세로 크기
        For i = 0 To cnt - 1
            '디스크 add
            tpanSub.RowStyles.Add(New RowStyle(SizeType.Absolute, 100)) '디스크 세로 변화
            vTotalH += 100
            '----------------------------------
            vIdx = dgDisk.Rows(i).Cells("colDidx").Value
            Dim vpanLeft As New Panel '메인 컨트롤
            vpanLeft.Margin = New Padding(4, 4, 4, 4)
            vpanLeft.Name = "vpanleft_" + vIdx
            vpanLeft.Tag = vIdx
            AddHandler vpanLeft.MouseClick, AddressOf vpanLeft_MouseClick

            Dim vpicDisk As New PictureBox '이미지 컨트롤
            vChk = dgDisk.Rows(i).Cells("colDDisk").Value
            If InStr(vChk, "CD-ROM") > 0 Then
                vpicDisk.Image = imgList.Images(5)
                vPX = False
            Else
                ' A non-CD disk with a non-empty colDFile gets image 8, otherwise image 4. vPX
                ' records whether volumes are drawn for this disk.
                If dgDisk.Rows(i).Cells("colDFile").Value <> "" Then
                    vpicDisk.Image = imgList.Images(8)
                Else
                    vpicDisk.Image = imgList.Images(4)
                End If
                vPX = True
            End If
            vpanLeft.Controls.Add(vpicDisk)
            vpicDisk.Location = New Point(0, 0)
            vpicDisk.SizeMode = PictureBoxSizeMode.AutoSize

            vLblD1 = New Label '디스크명
            vLblD1.Text = dgDisk.Rows(i).Cells("colDDisk").Value
            vpanLeft.Controls.Add(vLblD1)
            vLblD1.Location = New Point(vpicDisk.Left + vpicDisk.Width + 4, vpicDisk.Top)
            vLblD1.Size = New Size(80, 20)
            vLblD1.AutoSize = True

            vLblD3 = New Label '디스크 타입
            vLblD3.Text = dgDisk.Rows(i).Cells("colDType").Value
            vpanLeft.Controls.Add(vLblD3)
            vLblD3.Location = New Point(vpicDisk.Left, vLblD1.Top + VH + 2)
            vLblD3.Size = New Size(110, 20)
            vLblD3.AutoSize = True

            vLblD2 = New Label '총 사이즈
            vLblD2.Text = dgDisk.Rows(i).Cells("colDSize1").Value
            vpanLeft.Controls.Add(vLblD2)
            vLblD2.Location = New Point(vpicDisk.Left, vLblD3.Top + VH + 2)
            vLblD2.Size = New Size(110, 20)
            ' Sizes are converted to MB. Val reads the leading number, and any text without "MB"
            ' is taken as GB and multiplied by 1024, so "1000.00GB" gives 1,024,000. dTotal must
            ' be non-zero for the width division below.
            If InStr(dgDisk.Rows(i).Cells("colDSize1").Value, "MB") > 0 Then
                dTotal = Val(dgDisk.Rows(i).Cells("colDSize1").Value)
            Else
                dTotal = Val(dgDisk.Rows(i).Cells("colDSize1").Value) * 1024
            End If
            vLblD2.AutoSize = True

            vLblD4 = New Label
            vLblD4.Text = dgDisk.Rows(i).Cells("colDState").Value
            vpanLeft.Controls.Add(vLblD4)
            vLblD4.Location = New Point(vpicDisk.Left, vLblD2.Top + VH + 2)
            vLblD4.Size = New Size(110, 20)
            vLblD4.AutoSize = True

            tpanSub.Controls.Add(vpanLeft, 0, i) '첫칸 좌측에
            vpanLeft.Dock = DockStyle.Fill
            '디스크 add 이후 해당 디스크와 대칭되는 볼룸 add
            If vPX = True And vChk <> "" Then
                Dim vpanRight As New Panel '우측 바탕
                vpanRight.Margin = New Padding(0, 0, 0, 0)
                Dim maxS As Size
                ' The volume strip spans the width of tpanSub beyond column 0 and the full row
                ' height, so it depends on tpanSub's size at the moment this runs.
                maxS = New Size(tpanSub.Width - tpanSub.ColumnStyles.Item(0).Width, tpanSub.RowStyles.Item(i).Height)
                vpanRight.Size = maxS
                vBaseP = New Point(0, 0)

                For j = 0 To c - 1
                    ' A volume belongs to a disk only by exact string equality between colDisk and
                    ' the disk name.
                    If vChk = dgVolum.Rows(j).Cells("colDisk").Value Then
                        vIdx = dgVolum.Rows(j).Cells("colidx").Value

                        If InStr(dgVolum.Rows(j).Cells("colSize1").Value, "MB") > 0 Then
                            vSize = Val(dgVolum.Rows(j).Cells("colSize1").Value)
                        Else
                            vSize = Val(dgVolum.Rows(j).Cells("colSize1").Value) * 1024
                        End If
                        ' Example: for a 1000.00GB disk (dTotal 1,024,000) and an 800-pixel strip,
                        ' a 250.00GB volume (256,000) gets 200 pixels and a 750.00GB volume gets
                        ' 600.
                        vWidth = Math.Round(vSize * maxS.Width / dTotal, 0) '디스크 용량 대비 폭

                        Dim vpanRightC As New TableLayoutPanel '우측 컨트롤
                        vpanRightC.ColumnCount = 1
                        vpanRightC.RowCount = 2
                        ' Row 0 is a 14-pixel colour stripe, and row 1 takes the remaining height
                        ' for the white content panel.
                        vpanRightC.RowStyles.Add(New RowStyle(SizeType.Absolute, 14))
                        vpanRightC.RowStyles.Add(New RowStyle(SizeType.Percent, 100))
                        vpanRightC.Width = vWidth
                        vpanRightC.Height = maxS.Height
                        vpanRightC.Margin = New Padding(2, 2, 2, 2)
                        vpanRightC.BackColor = Color.FromKnownColor(KnownColor.Control)

                        Dim sTmp2 As String
                        sTmp2 = dgVolum.Rows(j).Cells("colState").Value

                        Dim vLblStat As Label '최상위 볼룸 색상 네비
                        vLblStat = New Label

                        vLblStat.BackColor = Color.Black
                        vpanRightC.Controls.Add(vLblStat, 0, 0)
                        vLblStat.Dock = DockStyle.Fill

                        vLblStat.Name = "vlbl_" + vIdx
                        vLblStat.Tag = vIdx
                        ' Stripe colours are navy for a primary partition, blue for a logical
                        ' drive, lime for free space, and black otherwise. An extended partition
                        ' turns the container green, which shows in the gaps around its cells.
                        If sTmp2 <> "" Then
                            If InStr(sTmp2, "주 파티션") > 0 Then
                                vLblStat.BackColor = Color.Navy
                            ElseIf InStr(sTmp2, "논리 드라이브") > 0 Then
                                vLblStat.BackColor = Color.Blue
                            ElseIf InStr(sTmp2, "사용 가능한 공간") > 0 Then
                                vLblStat.BackColor = Color.Lime
                            End If
                            If InStr(sTmp2, "확장 파티션") > 0 Then
                                vpanRightC.BackColor = Color.Green '=테두리
                            End If
                        End If

                        Dim vpanRightCS As New Panel '실제 내용 부분
                        vpanRightCS.Margin = New Padding(2, 2, 2, 2)
                        vpanRightCS.AutoScroll = False
                        vpanRightCS.BackColor = Color.White
                        ' The "vpanc_" prefix is what the click handler and subFindControl look
                        ' for when clearing the selection image. The Tag carries the colidx value
                        ' used to find the grid row.
                        vpanRightCS.Name = "vpanc_" + vIdx
                        vpanRightCS.Tag = vIdx
                        AddHandler vpanRightCS.MouseClick, AddressOf vpanRightC_MouseClick

                        vLblV2 = New Label
                        vLblV2.Text = dgVolum.Rows(j).Cells("colVolum").Value & " " & dgVolum.Rows(j).Cells("colDriveID").Value
                        vLblV2.AutoSize = True
                        vpanRightCS.Controls.Add(vLblV2)
                        vLblV2.Location = New Point(4, 4)

                        vLblV3 = New Label
                        vLblV3.Text = dgVolum.Rows(j).Cells("colSize1").Value & " " & dgVolum.Rows(j).Cells("colFileType").Value
                        vLblV3.AutoSize = True
                        vpanRightCS.Controls.Add(vLblV3)
                        ' Each label is positioned after AutoSize has set the height of the label
                        ' above it, so each line stacks 2 pixels below the previous one.
                        vLblV3.Location = New Point(4, vLblV2.Top + vLblV2.Height + 2)

                        vLblV1 = New Label
                        vLblV1.Text = dgVolum.Rows(j).Cells("colState").Value
                        vLblV1.AutoSize = True
                        vpanRightCS.Controls.Add(vLblV1)
                        vLblV1.Location = New Point(4, vLblV3.Top + vLblV3.Height + 2)


                        vpanRightC.Controls.Add(vpanRightCS, 0, 1)
                        vpanRightCS.Dock = DockStyle.Fill

                        vpanRight.Controls.Add(vpanRightC)
                        ' This Add runs once for each matching volume but always targets the same
                        ' cell, column 1 of row i.
                        tpanSub.Controls.Add(vpanRight, 1, i)

                        ' vpanRight is a plain Panel, so these positions are absolute. Each box
                        ' starts where the previous one ended, for example X = 0 and then X = 200
                        ' for the sample disk.
                        vpanRightC.Location = vBaseP
                        vBaseP = New Point(vBaseP.X + vpanRightC.Width, vBaseP.Y)


                    End If
                Next
            End If

        Next
        ' The final height is the sum of the disk rows plus 20 spare pixels.
        tpanSub.Height = vTotalH + 20 '총합 세로 + 콘트롤 세로 여분 20 총 세로크기

    End Sub

    '그래프 초기화
    Private Sub GraphReSet()
        ' Empties tpanSub and disposes every former child. Disposing a WinForms control also
        ' disposes its child controls, so the whole tree built by GraphSet is released here.
        Dim vCtrRsert As Control
        '------------------------------------------------------------------
        If tpanSub.Controls.Count > 0 Then
            For Each vCtrRsert In tpanSub.Controls
                ' The recursive walk changes no control: assigning Nothing to the loop variable
                ' only clears a local reference. The Dispose loop below does the actual release.
                If vCtrRsert.HasChildren = True Then
                    '내부 요소 확인
                    subFindControlReset(vCtrRsert)
                Else
                    vCtrRsert = Nothing
                End If
            Next
        End If
        ' The controls are copied to an array first because Clear detaches them without disposing,
        ' and disposing them while iterating tpanSub.Controls would change the collection being
        ' walked. With no controls, the array is empty and nothing is disposed.
        Dim vOldCtrs(tpanSub.Controls.Count - 1) As Control
        tpanSub.Controls.CopyTo(vOldCtrs, 0)
        tpanSub.Controls.Clear()
        For Each vCtrRsert In vOldCtrs
            vCtrRsert.Dispose()
        Next
    End Sub

#Region "GraphSet & GraphReSet SubFindControl"
    Private Sub subFindControlReset(ByVal vCtr As Control)
        ' Visits each descendant depth-first; clearing the loop variable affects only the local
        ' reference, not the control.
        Dim vCtrRSub As Control
        '--------------------
        For Each vCtrRSub In vCtr.Controls
            If vCtrRSub.HasChildren = True Then
                '내부 요소 확인
                subFindControlReset(vCtrRSub)
            Else
                vCtrRSub = Nothing
            End If
        Next
    End Sub
#End Region
#End Region

    Private Sub vpanRightC_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Handles clicks on a volume's white panel. It clears the highlight from all volumes,
        ' highlights the clicked one, stores its id in vNowidx and its row index in pVolSel, and
        ' selects that row. On a right click it opens a context menu chosen by the volume's state.
        Dim i As Integer
        Dim c As Integer
        Dim str1 As String
        Dim vVol As Integer
        Dim vpanR As Panel '바탕 색갈 변경
        Dim vpanC As Panel '컨트롤용
        Dim vChk As String
        '--------------------------------------------------------------------------------
        For Each vpanR In tpanSub.Controls.OfType(Of Panel)() '바탕이나 볼륨에 판넬을 찾아서 처리
            If vpanR.Name <> "" Then
                If InStr(vpanR.Name, "vpanc_") > 0 Then
                    vpanR.BackgroundImage = Nothing
                ElseIf vpanR.HasChildren = True Then
                    subFindControl(vpanR)
                End If
            ElseIf vpanR.HasChildren = True Then
                subFindControl(vpanR)
            End If
        Next
        ' sender is taken to be a Panel; GraphSet attaches this handler only to the "vpanc_"
        ' panels.
        vpanC = sender
        vpanC.BackgroundImage = My.Resources.resDirimg.tcover '클릭이벤드 탐색기 덮게형 색깔 다르게
        str1 = vpanC.Tag
        vVol = 0
        If str1 <> "" Then
            ' The Tag comes from colidx, which funOpenExamInfo fills with integers, so CInt gets a
            ' numeric string.
            vNowidx = CInt(str1)
            ' tmenuDel is re-enabled on every click, so an earlier click on a boot volume does not
            ' leave it disabled.
            tmenuDel.Enabled = True
            c = dgVolum.RowCount
            For i = 0 To c - 1
                ' Within one load, ids are distinct across both grids, so the first match is the
                ' clicked volume and the loop exits there.
                If str1 = dgVolum.Rows(i).Cells("colidx").Value Then
                    pVolSel = i
                    If e.Button = Windows.Forms.MouseButtons.Right Then
                        vChk = dgVolum.Rows(i).Cells("colState").Value
                        ' Example: the sample unallocated volume's state is exactly "할당되지 않음", so
                        ' a right click shows cmenu2 only if funDiskOnCheck accepts "디스크 0". The
                        ' sample C: volume's state contains "부팅", so cMenu opens with tmenuDel
                        ' disabled.
                        If vChk = "할당되지 않음" Then
                            If funDiskOnCheck(dgVolum.Rows(i).Cells("colDisk").Value) = True Then
                                cmenu2.Show(sender, e.Location)
                            End If
                        Else
                            If vChk <> "" AndAlso (InStr(vChk, "크래시 덤프") > 0 Or InStr(vChk, "부팅") > 0) Then
                                tmenuDel.Enabled = False
                            End If
                            cMenu.Show(sender, e.Location)
                        End If
                    End If
                    ' Hidden rows, such as volumes with a blank drive id, are left unselected.
                    If dgVolum.Rows(i).Visible = True Then
                        dgVolum.Rows(i).Cells(1).Selected = True
                    End If
                    Exit For
                End If
            Next
        End If

    End Sub

    Private Sub subFindControl(ByVal vCtr As Control)
        ' Clears the selection image from each Panel below vCtr whose name contains "vpanc_", and
        ' searches deeper through other panels that have children. Labels and picture boxes are
        ' not Panels and are skipped, and nothing below a "vpanc_" panel is searched.
        Dim vpanR As Panel
        '--------------------------------------------------------------------------------
        For Each vpanR In vCtr.Controls.OfType(Of Panel)()
            If vpanR.Name <> "" Then
                If InStr(vpanR.Name, "vpanc_") > 0 Then
                    vpanR.BackgroundImage = Nothing
                ElseIf vpanR.HasChildren = True Then
                    subFindControl(vpanR)
                End If
            ElseIf vpanR.HasChildren = True Then
                subFindControl(vpanR)
            End If
        Next
    End Sub

#End Region

End Class
