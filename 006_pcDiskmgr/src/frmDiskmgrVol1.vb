''' <summary>
''' Runs a five-panel wizard that turns the volume row selected in the main form's dgVolum grid into
''' a simple volume. vStep tracks which panel is shown. Load fills the size limits and the free
''' drive letters from the grid. Next and Back move between panels, with Next checking the entered
''' size. The last Next rewrites the selected row and, when space is left over, adds a hidden
''' unallocated row for the remainder. The dialog then closes with OK.
''' </summary>
Public Class frmDiskmgrVol1

    ''' <summary>
    ''' Zero-based index into the panStep1..panStep5 order, from 0 (first panel) to 4 (summary
    ''' panel). Reaching 5 in btnNext_Click commits the changes.
    ''' </summary>
    Dim vStep As Integer

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Setting DialogResult on a modal form closes it without touching the grid.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub frmDiskmgrVol1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub frmDiskmgrVol1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim n, i As Integer

        Dim pSize As Size = New Size(New Point(581, 294)) '단순 볼륨 만들기 마법사 크기

        vStep = 0
        ' All five panels are stacked at one location and size, so only the Visible flag decides
        ' which step the user sees.
        Dim loc As Point = New Point(0 - 1, 0)

        Dim pans() As Panel = {panStep1, panStep2, panStep3, panStep4, panStep5}
        For n = 0 To pans.Length - 1
            pans(n).Visible = False
        Next
        panStep1.Location = loc
        panStep1.Size = pSize
        panStep2.Location = loc
        panStep2.Size = pSize
        panStep3.Location = loc
        panStep3.Size = pSize
        panStep4.Location = loc
        panStep4.Size = pSize
        panStep5.Location = loc
        panStep5.Size = pSize

        panStep1.Visible = True


        '
        ' ----- 2 단계 ---- 
        '
        Dim vid As Integer = modName.pVolSel
        ' Sizes are read as text such as "2GB". Val keeps only the leading number, so the unit is
        ' found by searching the text and everything is turned into MB, e.g. "2GB" -> 2 * 1024 =
        ' 2048.
        Dim sz1 As String = frmMain.dgVolum.Rows(vid).Cells("colSize1").Value
        Dim sz2 As Single = Val(sz1)

        ' An empty size gives Val = 0, so the maximum becomes 0. Text with neither GB nor TB is
        ' taken to be MB already.
        If sz1 = "" Then
            sz1 = "0MB"
        ElseIf InStr(sz1, "GB") > 0 Then
            sz2 = sz2 * 1024
        ElseIf InStr(sz1, "TB") > 0 Then
            sz2 = sz2 * 1024 * 1024
        Else
            sz2 = sz2
        End If
        ' lblSize1 is the upper size limit in MB and lblSize2 the lower limit of 8. The editable
        ' size starts at the upper limit, which uses the whole volume.
        lblSize1.Text = sz2
        lblSize2.Text = 8
        txtSize3.Text = sz2
        rdoStep2A.Checked = True


        ' One flag per letter A..Z, since the bounds 0 to 25 give 26 elements. Row letters look
        ' like "(C:)": the brackets are stripped, the first character is upper-cased, and "C" sets
        ' chk(2).
        Dim chk(25) As Boolean
        Dim s2 As String
        i = frmMain.dgVolum.Rows.Count
        For n = 0 To i - 1
            s2 = frmMain.dgVolum.Rows(n).Cells("colDriveID").Value
            If s2 <> "" Then
                s2 = Replace(s2, "(", "").Replace(")", "")
                s2 = UCase(Microsoft.VisualBasic.Left(s2, 1))
                If Asc(s2) >= 65 And Asc(s2) <= 90 Then chk(Asc(s2) - 65) = True
            End If
        Next

        comDrive.Items.Clear()
        For n = 0 To chk.Length - 1
            ' Only letters no row uses are offered.
            If chk(n) = False Then comDrive.Items.Add(Chr(65 + n))
        Next
        ' The third free letter is preselected when more than two exist, so A and B are skipped
        ' when both are free.
        If comDrive.Items.Count > 2 Then
            comDrive.SelectedIndex = 2
        Else
            comDrive.SelectedIndex = 0
        End If

        comBlock.SelectedIndex = 0
        comFAT.SelectedIndex = 0
        rdoStep4B.Checked = True

        lstResult.Items.Clear()
        btnNext.Text = "다음(&N)>"
        btnBack.Enabled = False
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        Dim Vid As Integer = modName.pVolSel
        btnBack.Enabled = True

        vStep += 1
        Dim sz As Single = Val(txtSize3.Text)
        ' Remaining space in MB, which is the upper limit minus the entered size. It is recomputed
        ' on every click from the current text.
        Dim sz2 As Single = (Val(lblSize1.Text) - Val(txtSize3.Text))
        Dim s4 As String = "MB" : Dim s5 As String = "MB"

        ' Values above 1024 MB are shown in GB to two decimals, e.g. 1536 -> 1.5GB. Both the
        ' summary and the grid cells use these converted values.
        If sz > 1024 Then sz = Math.Round(sz / 1024, 2) : s4 = "GB"
        If sz2 > 1024 Then sz2 = Math.Round(sz2 / 1024, 2) : s5 = "GB"

        If vStep < 5 Then
            Dim pans() As Panel = {panStep1, panStep2, panStep3, panStep4, panStep5}
            ' vStep was just increased, so the previous panel is hidden and the new one shown.
            pans(vStep - 1).Visible = False
            pans(vStep).Visible = True

            ' Index 4 is the summary panel. The list is rebuilt each time so that going back and
            ' forward again shows current choices.
            If vStep = 4 Then
                '
                '스탭 5
                '
                btnNext.Text = "마침"
                lstResult.Items.Clear()
                lstResult.Items.Add("볼륨 종류:단순 볼륨")
                lstResult.Items.Add("선택한 디스크:" & frmMain.dgVolum.Rows(Vid).Cells("colDisk").Value)
                lstResult.Items.Add("볼륨크기:" & sz & s4)
                ' Only the first drive option assigns the chosen letter. The other options record
                ' none.
                If rdoStep2A.Checked = True Then
                    lstResult.Items.Add("드라이브 문자 또는 경로:" & comDrive.SelectedItem)
                Else
                    lstResult.Items.Add("드라이브 문자 또는 경로:없음")
                End If

                ' The summary lists the format settings only when the formatting option is chosen.
                ' Otherwise it shows no file system.
                If rdoStep4B.Checked = True Then
                    lstResult.Items.Add("파일 시스템:" & comFAT.SelectedItem)
                    lstResult.Items.Add("파일 단위 크기:" & comBlock.SelectedItem)
                    lstResult.Items.Add("볼륨 레이블:" & Trim(txtVolume.Text))
                    If chkQuick.Checked = True Then
                        lstResult.Items.Add("빠른 포맷:예")
                    Else
                        lstResult.Items.Add("빠른 포맷:아니오")
                    End If
                    If chkFileAdd.Checked = True Then
                        lstResult.Items.Add("파일 폴더 압축 사용:예")
                    Else
                        lstResult.Items.Add("파일 폴더 압축 사용:아니오")
                    End If
                Else
                    lstResult.Items.Add("파일 시스템:없음")
                    lstResult.Items.Add("파일 단위 크기:기본값")
                End If

            ElseIf vStep = 2 Then
                '
                '스탭 3
                '
                If Val(lblSize1.Text) < Val(txtSize3.Text) Or Val(lblSize2.Text) > Val(txtSize3.Text) Then
                    ' Fires on leaving the size panel. Out-of-range input steps back to it, e.g.
                    ' with a maximum of 2048 an entry of 3000, or of 5 (below 8), returns to the
                    ' size panel.
                    vStep -= 1
                    pans(vStep + 1).Visible = False
                    pans(vStep).Visible = True
                    MsgBox("입력한 크기가 최대 디스크 공간 보다 적고 최소 디스크 공간보다 커야 합니다.", MsgBoxStyle.Critical, "오류")
                End If
            End If

        ElseIf vStep >= 5 Then
            '
            '선택 볼륨 변경, 새로운 남은 디스크 공간만큼 볼륨 생성.
            '
            Dim img As Image = frmMain.dgVolum.Rows(Vid).Cells("colImg").Value
            ' The image and disk name are copied from the selected row, so the leftover row looks
            ' like part of the same disk.
            Dim sDisk As String = frmMain.dgVolum.Rows(Vid).Cells("colDisk").Value
            ' A leftover row is made only when the entered size is below the maximum. Using the
            ' whole space just rewrites the selected row.
            If Val(lblSize1.Text) > Val(txtSize3.Text) Then
                modName.pLastID += 1

                ' The new row goes right after the selected row, or is appended when the selected
                ' row is last. Either way pVolSel still points at the original row below.
                If modName.pVolSel < (frmMain.dgVolum.Rows.Count - 1) Then
                    Vid = modName.pVolSel + 1
                    frmMain.dgVolum.Rows.Insert(Vid)
                Else
                    frmMain.dgVolum.Rows.Add()
                    Vid = frmMain.dgVolum.Rows.Count - 1
                End If
                With frmMain.dgVolum.Rows(Vid)
                    .Cells("colImg").Value = img
                    .Cells("colVolum").Value = ""
                    .Cells("colDriveID").Value = ""
                    .Cells("colLayout").Value = "단순"
                    .Cells("colDiskType").Value = "기본"
                    .Cells("colFileType").Value = ""
                    .Cells("colState").Value = "할당되지 않음"
                    ' The leftover row holds the remaining space sz2 in its display unit and is
                    ' hidden from the grid.
                    .Cells("colSize1").Value = sz2 & s5
                    .Cells("colSize2").Value = sz2 & s5
                    .Cells("colSize3").Value = "100%"
                    .Cells("colFlaw").Value = "아니요"
                    .Cells("colOver").Value = "0%"
                    .Cells("colDisk").Value = sDisk
                    .Cells("colidx").Value = modName.pLastID
                    .Visible = False
                End With
            End If

            '
            ' 선택 볼륨 수정.
            '
            Vid = modName.pVolSel
            ' pVolSel is read again because Vid may now point at the inserted row.
            With frmMain.dgVolum.Rows(Vid)
                If rdoStep2A.Checked = True Then
                    .Cells("colDriveID").Value = "(" & comDrive.SelectedItem & ":)"
                Else
                    .Cells("colDriveID").Value = ""
                End If
                .Cells("colLayout").Value = "단순"
                .Cells("colDiskType").Value = "기본"
                If rdoStep4B.Checked = True Then
                    .Cells("colFileType").Value = comFAT.SelectedItem
                    .Cells("colVolum").Value = Trim(txtVolume.Text)
                Else
                    .Cells("colFileType").Value = "RAW"
                    .Cells("colVolum").Value = ""
                End If
                ' The state text depends on the drive letter just written, so this check must come
                ' after the colDriveID assignment.
                If .Cells("colDriveID").Value = "(C:)" Then
                    .Cells("colState").Value = "정상 (페이지 파일, 주 파티션)"
                Else
                    .Cells("colState").Value = "정상 (주 파티션)"
                End If

                .Cells("colSize1").Value = sz & s4
                .Cells("colSize2").Value = sz & s4
                .Visible = True
            End With

            ' Setting OK closes the wizard after the grid has been updated.
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' The finish caption from the summary panel is reset whenever the user goes back.
        vStep = vStep - 1 : btnNext.Text = "다음(&N)>"
        ' At the first panel vStep is held at 0. Back is disabled there, so the index below stays
        ' in range.
        If vStep <= 0 Then vStep = 0 : btnBack.Enabled = False

        Dim pans() As Panel = {panStep1, panStep2, panStep3, panStep4, panStep5}
        pans(vStep + 1).Visible = False
        pans(vStep).Visible = True
    End Sub

    Private Sub rdoStep2C_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoStep2C.CheckedChanged
        If rdoStep2C.Checked = True Then
            ' The drive list can be edited only while the letter-assigning option is checked.
            comDrive.Enabled = False
        End If
    End Sub

    Private Sub rdoStep2A_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoStep2A.CheckedChanged
        If rdoStep2A.Checked = True Then
            comDrive.Enabled = True
        End If
    End Sub

    Private Sub rdoStep2B_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoStep2B.CheckedChanged
        If rdoStep2B.Checked = True Then
            comDrive.Enabled = False
        End If
    End Sub

    Private Sub rdoStep4A_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoStep4A.CheckedChanged
        If rdoStep4A.Checked = True Then
            ' The format settings panel is enabled only for the formatting option, which matches
            ' what the summary and the commit read.
            panStep4Sub.Enabled = False
        End If
    End Sub

    Private Sub rdoStep4B_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoStep4B.CheckedChanged
        If rdoStep4B.Checked = True Then
            panStep4Sub.Enabled = True
        End If
    End Sub

End Class
