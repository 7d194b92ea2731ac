''' <summary>
''' Edits the connection properties of the item selected in frmMain.lvLevel1 as a dialog. Load first
''' fills every tab with defaults. When pidx is set, it then overwrites them from the vdgView row
''' whose idx matches, decoding eight pipe-delimited fields, Value1 to Value8. The last field is a
''' Chr(18)-separated list of principals, each carrying two comma lists of four flags. These are
''' edited through lvStep51 and the dgStep5 grid, with vStep5index recording which list entry
''' currently owns the grid, so a selection change writes the grid back to that entry's Tag before
''' loading the next one. btnOk serializes every tab back into the same field layout, updates the
''' matching row or appends a new one, and sets DialogResult to OK, while the CheckedChanged
''' handlers keep dependent panels enabled in step with their controls.
''' </summary>
Public Class frmProp1
    ''' <summary>
    ''' Index in lvStep51 of the entry whose flags the grid currently shows, or -1 when no entry
    ''' owns the grid, in which case the next selection loads flags without writing anything back.
    ''' </summary>
    Dim vStep5index As Integer

    Private Sub frmProp1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Disposing on close releases the form and its controls however the dialog ends, whether
        ' through OK, Cancel or the window's close box.
        Me.Dispose()
    End Sub

    Private Sub frmProp1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim vLvitem As ListViewItem
        Dim vStr As String
        Dim vStr1() As String
        Dim vStr2() As String
        Dim vStr_val() As String = {"모든 권한", "사용자 액세스", "게스트 액세스", "특정 권한"}

        Dim I, C, L As Integer

        Dim vBinit() As Boolean

        ' Needs an item selected in frmMain.lvLevel1, since SelectedItems(0) has nothing to return
        ' otherwise; column 0 gives the title and the first label, column 2 the second label.
        vLvitem = frmMain.lvLevel1.SelectedItems(0)
        vStr = vLvitem.SubItems(0).Text

        Me.Text = vStr & " 속성"

        ' Reset to -1 before the list is filled, so the first selection made below loads flags
        ' into the grid instead of writing the freshly cleared grid into an entry.
        vStep5index = -1
        dgStep5.Rows.Clear()
        For C = 0 To vStr_val.Length - 1
            ' One row per entry of vStr_val with only column 0 filled; the two flag columns start
            ' empty and are set when an lvStep51 entry is selected.
            dgStep5.Rows.Add(New Object() {vStr_val(C)})
        Next


        lblP11.Text = vLvitem.SubItems(0).Text
        ' These labels are only defaults; a saved Value1 replaces them below.
        lblP12.Text = vLvitem.SubItems(2).Text

        '보안
        '보안 계층
        comP14.SelectedIndex = 1

        '암호화
        comP15.SelectedIndex = 1

        '세션/세선종료
        comP32.SelectedIndex = 0

        '세션/활성 세션 제한
        comP33.SelectedIndex = 0

        '세션/유휴 세션 제한
        comP34.SelectedIndex = 0

        '클라이언트 설정/색 농도 제한
        comP62.SelectedIndex = 1

        '클라이언트 설정/리다이렉션
        ReDim vBinit(8)
        ' Defaults for the redirection list, applied by position: only items 5 and 6 start
        ' checked. The array has nine slots, so the loop expects clstP64 to hold no more than nine
        ' items.
        vBinit(0) = False
        vBinit(1) = False
        vBinit(2) = False
        vBinit(3) = False
        vBinit(4) = False
        vBinit(5) = True
        vBinit(6) = True
        vBinit(7) = False
        vBinit(8) = False

        For I = 0 To clstP64.Items.Count - 1
            clstP64.SetItemChecked(I, vBinit(I))
        Next

        '네트워크 어댑터
        comP71.SelectedIndex = 0

        '보안
        vStr = "SYSTEM|1,1,1,0|0,0,0,0" & Chr(18) & _
                        "LOCAL SERVICE|0,0,0,1|0,0,0,0" & Chr(18) & _
                        "NETWORK SERVICE|0,0,0,1|0,0,0,0" & Chr(18) & _
                        "Administrator|1,1,1,0|0,0,0,0" & Chr(18) & _
                        "Remote Desktop Users|0,1,1,0|0,0,0,0" & Chr(18) & _
                        "INTERRACTIVE|0,0,0,1|0,0,0,0"

        lvStep51.Items.Clear()
        ' Built-in principals, one per Chr(18)-separated entry, in the form "name|four flags|four
        ' flags". Each flag lines up by position with a row of dgStep5. For example, "Remote
        ' Desktop Users|0,1,1,0|0,0,0,0" sets column 1 on rows 1 and 2 only.
        vStr1 = Split(vStr, Chr(18))

        For I = 0 To vStr1.Length - 1
            vStr2 = Split(vStr1(I), "|")

            L = 1
            ' Image index 1 is used for built-in entries; added users get theirs from funUserFind.
            ' Tag keeps the whole entry string, which the grid is loaded from and written back
            ' into.
            Dim Item1 As New ListViewItem(vStr2(0), L)
            Item1.Tag = vStr1(I)

            lvStep51.Items.Add(Item1)

        Next
        ' Selecting the first entry raises lvStep51_SelectedIndexChanged, which loads its flags
        ' into the grid; with vStep5index at -1, nothing is written back.
        lvStep51.Items(0).Selected = True

        '=================================
        '데이타베이스 처리(Get)
        '=================================
        If Not pidx = "" Then
            'VIEW조건설정

            vdgView.RowFilter = "idx=" & pidx

            ' Only the first row matching the filter is read, and if none matches the defaults
            ' stay; the filter is cleared afterwards so later uses of vdgView see every row.
            If vdgView.Count > 0 Then

                '일반
                vStr = vdgView.Item(0).Item("Value1").ToString
                ' Value1 layout: field 0, the column 1 text btnOk writes first, is skipped; fields
                ' 1 to 3 are the labels and name, 4 and 5 are combo texts matched through
                ' SelectedItem, and 6 is the chkP16 flag.
                If Not vStr = "" Then
                    vStr1 = Split(vStr, "|")
                    lblP11.Text = vStr1(1)
                    lblP12.Text = vStr1(2)
                    txtP13.Text = vStr1(3)

                    comP14.SelectedItem = vStr1(4)
                    comP15.SelectedItem = vStr1(5)

                    If Val(vStr1(6)) = "1" Then
                        chkP16.Checked = True
                    Else
                        chkP16.Checked = False
                    End If

                End If

                '로그온 설정
                vStr = vdgView.Item(0).Item("Value2").ToString
                ' Value2 layout: a mode of 0 selects rdoP21 with panP22 disabled, and any other
                ' value selects rdoP22; four text fields and the chkP27 flag follow.
                If Not vStr = "" Then
                    vStr1 = Split(vStr, "|")

                    If Val(vStr1(0)) = 0 Then
                        rdoP21.Checked = True
                        panP22.Enabled = False
                    Else
                        rdoP22.Checked = True
                        panP22.Enabled = True
                    End If

                    txtP23.Text = vStr1(1)
                    txtP24.Text = vStr1(2)
                    txtP25.Text = vStr1(3)
                    txtP26.Text = vStr1(4)

                    If Val(vStr1(5)) = "1" Then
                        chkP27.Checked = True
                    Else
                        chkP27.Checked = False
                    End If

                End If

                '세션
                vStr = vdgView.Item(0).Item("Value3").ToString
                ' Value3 layout: the chkP31 flag, three combo indices, the chkP35 flag, then two
                ' radio flags. Panels are set here as well as in the handlers, because assigning
                ' Checked its current value raises no CheckedChanged.
                If Not vStr = "" Then
                    vStr1 = Split(vStr, "|")

                    If Val(vStr1(0)) = 0 Then
                        chkP31.Checked = False
                        panP31.Enabled = False
                        panP33.Enabled = False
                    Else
                        chkP31.Checked = True
                        panP31.Enabled = True
                        panP33.Enabled = True
                    End If

                    comP32.SelectedIndex = Val(vStr1(1))
                    comP33.SelectedIndex = Val(vStr1(2))
                    comP34.SelectedIndex = Val(vStr1(3))

                    If Val(vStr1(4)) = 0 Then
                        chkP35.Checked = False
                        panP35.Enabled = False
                    Else
                        chkP35.Checked = True
                        panP35.Enabled = True
                    End If

                    ' A string with five fields or fewer leaves rdoP36 and rdoP37 as the designer
                    ' set them.
                    If vStr1.Length > 5 Then
                        If Val(vStr1(5)) = 0 Then
                            rdoP36.Checked = False
                        Else
                            rdoP36.Checked = True
                        End If

                        If Val(vStr1(6)) = 0 Then
                            rdoP37.Checked = False
                        Else
                            rdoP37.Checked = True
                        End If
                    End If

                End If

                '환경
                vStr = vdgView.Item(0).Item("Value4").ToString
                If Not vStr = "" Then

                    vStr1 = Split(vStr, "|")

                    ' Value4 mode: 0 selects rdoP41, 1 selects rdoP42, and any other value selects
                    ' rdoP43, the only choice that enables panP43; two text fields follow.
                    If Val(vStr1(0)) = 0 Then
                        rdoP41.Checked = True
                        panP43.Enabled = False
                    ElseIf Val(vStr1(0)) = 1 Then
                        rdoP42.Checked = True
                        panP43.Enabled = False
                    Else
                        rdoP43.Checked = True
                        panP43.Enabled = True
                    End If

                    txtP44.Text = vStr1(1)
                    txtP45.Text = vStr1(2)

                End If

                '원격제어
                vStr = vdgView.Item(0).Item("Value5").ToString
                If Not vStr = "" Then

                    vStr1 = Split(vStr, "|")

                    ' Value5 mode codes are not in button order: 0 is rdoP51, 2 is rdoP52, and any
                    ' other value (btnOk writes 1) is rdoP53, the only choice enabling panP53.
                    ' Field 2 picks rdoP55 on 0 and rdoP56 otherwise.
                    If Val(vStr1(0)) = 0 Then
                        rdoP51.Checked = True
                        panP53.Enabled = False
                    ElseIf Val(vStr1(0)) = 2 Then
                        rdoP52.Checked = True
                        panP53.Enabled = False
                    Else
                        rdoP53.Checked = True
                        panP53.Enabled = True
                    End If

                    If Val(vStr1(1)) = 1 Then
                        chkP54.Checked = True
                    Else
                        chkP54.Checked = False
                    End If

                    If Val(vStr1(2)) = 0 Then
                        rdoP55.Checked = True
                    Else
                        rdoP56.Checked = True
                    End If

                End If

                '클라이언트설정
                vStr = vdgView.Item(0).Item("Value6").ToString
                If Not vStr = "" Then

                    vStr1 = Split(vStr, "|")

                    ' Value6 layout: the chkP61 flag gating comP62, the comP62 index, the
                    ' nupdownP63 value, then one 0/1 flag per clstP64 item.
                    If Val(vStr1(0)) = 0 Then
                        chkP61.Checked = False
                        comP62.Enabled = False
                    Else
                        chkP61.Checked = True
                        comP62.Enabled = True
                    End If

                    comP62.SelectedIndex = Val(vStr1(1))
                    nupdownP63.Value = Val(vStr1(2))

                    ' Redirection flags start at field 3, so their count is the length minus 3.
                    ' They are applied only when that count equals the item count, otherwise the
                    ' defaults set earlier stay; for example, nine items need twelve fields.
                    L = vStr1.Length - 3
                    C = clstP64.Items.Count
                    If L > 0 And C > 0 Then '값검증
                        If L = C Then '값검증
                            For I = 0 To C - 1
                                If Val(vStr1(I + 3)) = 1 Then
                                    clstP64.SetItemChecked(I, True)
                                Else
                                    clstP64.SetItemChecked(I, False)
                                End If
                            Next
                        End If
                    End If

                End If

                '네트워크 어댑터
                vStr = vdgView.Item(0).Item("Value7").ToString
                If Not vStr = "" Then
                    vStr1 = Split(vStr, "|")
                    ' Value7 layout: the comP71 index; then 0 for rdoP72, which disables
                    ' nupdownP74, or 1 for rdoP73; then the nupdownP74 value.
                    comP71.SelectedIndex = Val(vStr1(0))

                    If Val(vStr1(1)) = 0 Then
                        rdoP72.Checked = True
                        nupdownP74.Enabled = False
                    Else
                        rdoP73.Checked = True
                        nupdownP74.Enabled = True
                    End If

                    nupdownP74.Value = Val(vStr1(2))

                End If

                '보안
                vStr = vdgView.Item(0).Item("Value8").ToString
                If Not vStr = "" Then
                    ' A saved Value8 replaces the built-in principal list, using the same Chr(18)
                    ' and pipe layout.
                    lvStep51.Items.Clear()
                    ' The default entry shown is gone, so selecting the first saved entry must not take the grid.
                    vStep5index = -1
                    vStr1 = Split(vStr, Chr(18))
                    For I = 0 To vStr1.Length - 1
                        vStr2 = Split(vStr1(I), "|")

                        L = 1
                        Dim Item1 As New ListViewItem(vStr2(0), L)
                        Item1.Tag = vStr1(I)

                        lvStep51.Items.Add(Item1)

                    Next
                    ' As in the default case, this selection loads the first saved entry's flags
                    ' into the grid.
                    lvStep51.Items(0).Selected = True

                End If
            End If

            vdgView.RowFilter = ""
        End If

    End Sub

    Private Sub btnP1Sel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnP1Sel.Click

        ' Only shows an information message; no certificate is chosen or stored.
        MsgBox("이 원격 데스크톱 세션 호스트 서버에 설치된 인증서가 없습니다.", MsgBoxStyle.Information, "원격 데스크톱 세션 호스트 구성")

    End Sub

    ''' <summary>
    ''' Checking rdoP21 unchecks rdoP22, so this single handler also disables panP22 for that
    ''' choice.
    ''' </summary>
    Private Sub rdoP22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoP22.CheckedChanged
        If rdoP22.Checked Then
            panP22.Enabled = True
        Else
            panP22.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The one session check box gates two panels together, matching what Load does with the saved
    ''' flag.
    ''' </summary>
    Private Sub chkP31_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkP31.CheckedChanged
        If chkP31.Checked Then
            panP31.Enabled = True
            panP33.Enabled = True
        Else
            panP31.Enabled = False
            panP33.Enabled = False
        End If
    End Sub

    Private Sub chkP35_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkP35.CheckedChanged
        If chkP35.Checked Then
            panP35.Enabled = True
        Else
            panP35.Enabled = False
        End If
    End Sub

    Private Sub rdoP43_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoP43.CheckedChanged
        If rdoP43.Checked Then
            panP43.Enabled = True
        Else
            panP43.Enabled = False
        End If

    End Sub

    Private Sub rdoP53_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoP53.CheckedChanged
        If rdoP53.Checked Then
            panP53.Enabled = True
        Else
            panP53.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' comP62 is usable only while chkP61 is checked.
    ''' </summary>
    Private Sub chkP61_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkP61.CheckedChanged
        If chkP61.Checked Then
            comP62.Enabled = True
        Else
            comP62.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The logic is inverted: checking rdoP72 disables nupdownP74, so choosing rdoP73 enables it.
    ''' </summary>
    Private Sub rdoP72_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoP72.CheckedChanged
        If rdoP72.Checked Then
            nupdownP74.Enabled = False
        Else
            nupdownP74.Enabled = True
        End If
    End Sub

    Private Sub lvStep51_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvStep51.SelectedIndexChanged
        Dim I, J As Integer
        Dim vStr1, vStr2, vStr3 As String
        Dim vStrSplit() As String
        Dim vStrCn As String
        Dim vstrCk As String

        '--------------------------------
        'Step3
        '--------------------------------

        If lvStep51.Items.Count < 1 Or lvStep51.SelectedIndices.Count < 1 Then Exit Sub

        ' Reached only with an entry selected. ListView also raises this event when a selection is
        ' cleared, and the exit above ignores that case, so vStep5index keeps pointing at the
        ' shown entry until the next selection.
        btnStep5Eject.Enabled = True
        '--------------------------------
        'Step5
        '-------------------------------- 
        J = dgStep5.Rows.Count

        vStrCn = "" : vstrCk = ""
        ' Write-back step: columns 1 and 2 become comma lists of 1/0, one per grid row, and
        ' replace the Tag of the entry at vStep5index as "name|list|list". For example, four rows
        ' with only row 2 checked in column 1 give "0,0,1,0". This must run before vStep5index
        ' moves, or the edits to that entry are lost.
        If vStep5index >= 0 Then

            For I = 0 To J - 1
                If dgStep5.Rows(I).Cells(1).Value = True Then
                    vStrCn = vStrCn & "1" & ","
                Else
                    vStrCn = vStrCn & "0" & ","
                End If

                If dgStep5.Rows(I).Cells(2).Value = True Then
                    vstrCk = vstrCk & "1" & ","
                Else
                    vstrCk = vstrCk & "0" & ","
                End If

            Next

            If Not vStrCn = "" Then
                ' Drops the trailing comma; the lists are empty only when the grid has no rows.
                vStrCn = Microsoft.VisualBasic.Left(vStrCn, Len(vStrCn) - 1)
            End If

            If Not vstrCk = "" Then
                vstrCk = Microsoft.VisualBasic.Left(vstrCk, Len(vstrCk) - 1)
            End If

            '이전step2.5값을 갱신한다.

            lvStep51.Items(vStep5index).Tag = lvStep51.Items(vStep5index).SubItems(0).Text & "|" & vStrCn & "|" & vstrCk

        End If

        '현재선택폴더에 따른 권한설정
        vStr3 = lvStep51.SelectedItems(0).Tag
        ' Tag fields 1 and 2 are the two flag lists; the name comes from the item text instead.
        vStrSplit = Split(vStr3, "|")
        '-------------------------

        vStr1 = vStrSplit(1)
        vStr3 = vStrSplit(2)

        vStr2 = lvStep51.SelectedItems(0).Text
        J = lvStep51.SelectedItems(0).Index

        'Step3.5처리
        lblStep5Order.Text = vStr2 & "의 사용 권한"
        ' From here on, the selected entry owns the grid.
        vStep5index = J

        '다음 스탭처리
        subStep5Order(vStr1, vStr3)

    End Sub

    ''' <summary>
    ''' Applies the two comma lists to the grid row by row, counting a flag as set only when it is
    ''' exactly "1". Rows past the end of the first list are cleared in both columns; for example,
    ''' "1,0" on four rows sets rows 2 and 3 to False.
    ''' </summary>
    Private Sub subStep5Order(ByVal vStr1 As String, ByVal vStr2 As String)

        Dim vStrCn() As String
        Dim vstrCk() As String
        Dim I, J As Integer

        vStrCn = Split(vStr1, ",")
        vstrCk = Split(vStr2, ",")

        J = dgStep5.Rows.Count
        For I = 0 To J - 1
            '5.1의 값이 없으면 초기화
            If I > vStrCn.Length - 1 Then
                dgStep5.Rows(I).Cells(1).Value = False
                dgStep5.Rows(I).Cells(2).Value = False
            Else
                'Step5처리
                If vStrCn(I) = "1" Then dgStep5.Rows(I).Cells(1).Value = True Else dgStep5.Rows(I).Cells(1).Value = False
                If vstrCk(I) = "1" Then dgStep5.Rows(I).Cells(2).Value = True Else dgStep5.Rows(I).Cells(2).Value = False
            End If
        Next
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Setting DialogResult closes the modal dialog, which goes through FormClosing and its
        ' Dispose.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim vLvitem As ListViewItem

        Dim vStr1, vStr2, vStr3 As String
        Dim I As Integer

        Dim vPidx As String

        Dim vName, vDesc As String
        Dim vValue1 As String = "" 'Step1:보안
        Dim vValue2 As String = "" 'Step2:로그온설정
        Dim vValue3 As String = "" 'Step3:세션
        Dim vValue4 As String = "" 'Step4:환경
        Dim vValue5 As String = "" 'Step5:원격제어
        Dim vValue6 As String = "" 'Step6:클라이언트설정
        Dim vValue7 As String = "" 'Step7:네트워크어댑터
        Dim vValue8 As String = "" 'Step8:보안


        ' The same list item Load read from; its columns 3 and 4 are updated below, and for a new
        ' row so is its Tag.
        vLvitem = frmMain.lvLevel1.SelectedItems(0)


        vPidx = pidx

        vName = Trim(txtP13.Text)
        Dim vEncode As String = comP15.SelectedItem.ToString
        ' Value1 starts with column 1 of the list item, a field Load skips, which keeps the later
        ' field positions fixed.
        vStr1 = vLvitem.SubItems(1).Text & "|" & lblP11.Text & "|" & lblP12.Text & "|" & Trim(txtP13.Text) & "|"

        '보안
        vValue1 = "" : vValue2 = "" : vValue3 = "" : vValue4 = "" : vValue5 = "" : vValue6 = "" : vValue7 = "" : vValue8 = ""
        vValue1 = vStr1
        vValue1 = vValue1 & comP14.SelectedItem & "|"
        vValue1 = vValue1 & comP15.SelectedItem & "|"

        If chkP16.Checked Then
            vValue1 = vValue1 & "1"
        Else
            vValue1 = vValue1 & "0"
        End If

        '로그온설정
        If rdoP21.Checked Then
            vValue2 = "0|"
        Else
            vValue2 = "1|"
        End If

        vValue2 = vValue2 & Trim(txtP23.Text) & "|"
        vValue2 = vValue2 & Trim(txtP24.Text) & "|"
        vValue2 = vValue2 & Trim(txtP25.Text) & "|"
        vValue2 = vValue2 & Trim(txtP26.Text) & "|"

        If chkP27.Checked Then
            vValue2 = vValue2 & "1"
        Else
            vValue2 = vValue2 & "0"
        End If

        '세션
        If Not chkP31.Checked Then
            vValue3 = "0|"
        Else
            vValue3 = "1|"
        End If


        ' Combos read back through SelectedIndex are saved as indices, while comP14 and comP15 are
        ' saved as text in Value1 because Load restores them through SelectedItem.
        vValue3 = vValue3 & comP32.SelectedIndex & "|"
        vValue3 = vValue3 & comP33.SelectedIndex & "|"
        vValue3 = vValue3 & comP34.SelectedIndex & "|"

        If Not chkP35.Checked Then
            vValue3 = vValue3 & "0|"
        Else
            vValue3 = vValue3 & "1|"
        End If

        If Not rdoP36.Checked Then
            vValue3 = vValue3 & "0|"
        Else
            vValue3 = vValue3 & "1|"
        End If

        If Not rdoP37.Checked Then
            vValue3 = vValue3 & "0"
        Else
            vValue3 = vValue3 & "1"
        End If

        '환경
        If rdoP41.Checked Then
            vValue4 = "0|"
        ElseIf rdoP42.Checked Then
            vValue4 = "1|"
        Else
            vValue4 = "2|"
        End If

        vValue4 = vValue4 & Trim(txtP44.Text) & "|"
        vValue4 = vValue4 & Trim(txtP45.Text)

        '원격 제어
        If rdoP51.Checked Then
            ' rdoP52 writes 2 and the remaining choice writes 1, the mapping that Load reverses.
            vValue5 = "0|"
        ElseIf rdoP52.Checked Then
            vValue5 = "2|"
        Else
            vValue5 = "1|"
        End If

        If chkP54.Checked Then
            vValue5 = vValue5 & "1|"
        Else
            vValue5 = vValue5 & "0|"
        End If

        If rdoP55.Checked Then
            vValue5 = vValue5 & "0"
        Else
            vValue5 = vValue5 & "1"
        End If

        '클라이언트 설정
        If chkP61.Checked = True Then
            vValue6 = "1|"
        Else
            vValue6 = "0|"
        End If

        vValue6 = vValue6 & comP62.SelectedIndex & "|"
        vValue6 = vValue6 & nupdownP63.Value & "|"

        'Redirect
        Dim vItemcnt As Integer
        ' One flag per clstP64 item, joined by pipes so they become fields 3 onward of Value6;
        ' Left then drops the final pipe.
        vItemcnt = clstP64.Items.Count
        vStr2 = ""
        For I = 0 To vItemcnt - 1

            If clstP64.GetItemChecked(I) = True Then
                vStr2 = vStr2 & "1|"
            Else
                vStr2 = vStr2 & "0|"
            End If
        Next
        vStr2 = Microsoft.VisualBasic.Left(vStr2, Len(vStr2) - 1)

        vValue6 = vValue6 & vStr2

        '네트워크 어댑터
        '알맞은 네트워크 어댑터
        vValue7 = comP71.SelectedIndex & "|"


        '최대연결수
        If rdoP72.Checked Then
            vValue7 = vValue7 & "0|"
        Else
            vValue7 = vValue7 & "1|"
        End If

        'nupdownP74
        vValue7 = vValue7 & nupdownP74.Value

        '보안
        vStr2 = ""
        ' Reselecting the first entry raises SelectedIndexChanged, which flushes the grid into the
        ' shown entry's Tag before the tags are joined. Selecting an entry already selected raises
        ' nothing, so the selection is cleared first.
        lvStep51.SelectedItems.Clear()
        lvStep51.Items(0).Selected = True
        ' After the reselection above has flushed the grid, all Tags are joined with Chr(18) and
        ' the last separator is dropped, giving the layout Load reads back.
        vItemcnt = lvStep51.Items.Count
        For I = 0 To vItemcnt - 1
            vStr2 = vStr2 & lvStep51.Items.Item(I).Tag & Chr(18)
        Next
        vStr2 = Microsoft.VisualBasic.Left(vStr2, Len(vStr2) - 1)
        vValue8 = vStr2

        '기본목록에 값을 입력
        vLvitem.SubItems(3).Text = vEncode      'Type
        ' Columns 3 and 4 of the main list show the chosen encryption text and trimmed name
        ' immediately, whether or not a table row is found.
        vLvitem.SubItems(4).Text = vName        'name

        ' With pidx set, only the first matching row is overwritten; if none matches, the table is
        ' left unchanged.
        If Not vPidx = "" Then
            vdgView.RowFilter = "idx=" & vPidx

            If vdgView.Count > 0 Then
                vdgView.Item(0).Item("Value1") = vValue1
                vdgView.Item(0).Item("Value2") = vValue2
                vdgView.Item(0).Item("Value3") = vValue3
                vdgView.Item(0).Item("Value4") = vValue4
                vdgView.Item(0).Item("Value5") = vValue5
                vdgView.Item(0).Item("Value6") = vValue6
                vdgView.Item(0).Item("Value7") = vValue7
                vdgView.Item(0).Item("Value8") = vValue8

            End If

            vdgView.RowFilter = ""
        Else
            ' Otherwise a new row is appended and given an idx equal to its position; for example,
            ' a table that had 5 rows gets idx 5, and vLvitem.Tag keeps that idx.
            vdgView.Table.Rows.Add()

            I = vdgView.Table.Rows.Count

            vdgView.Table.Rows(I - 1).Item("idx") = I - 1
            vdgView.Table.Rows(I - 1).Item("part") = "RD 세션 호스트 구성: " & pNetname & ""
            vdgView.Table.Rows(I - 1).Item("kind") = ""
            vdgView.Table.Rows(I - 1).Item("name") = vLvitem.SubItems(0).Text

            vdgView.Table.Rows(I - 1).Item("value1") = vValue1
            vdgView.Table.Rows(I - 1).Item("value2") = vValue2
            vdgView.Table.Rows(I - 1).Item("value3") = vValue3
            vdgView.Table.Rows(I - 1).Item("value4") = vValue4
            vdgView.Table.Rows(I - 1).Item("value5") = vValue5
            vdgView.Table.Rows(I - 1).Item("value6") = vValue6
            vdgView.Table.Rows(I - 1).Item("value7") = vValue7
            vdgView.Table.Rows(I - 1).Item("value8") = vValue8

            vdgView.Table.Rows(I - 1).Item("Set1") = ""
            vdgView.Table.Rows(I - 1).Item("Set2") = ""
            vdgView.Table.Rows(I - 1).Item("Set3") = ""
            vdgView.Table.Rows(I - 1).Item("Set4") = ""

            vLvitem.Tag = I - 1

        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub btnStep5Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStep5Add.Click
        Dim I, vRet As Integer
        Dim newStr As String

        '===================================
        '값설정(사용자/사용자그룹 값설정)
        '===================================
        pUser = ""
        ' pUser is cleared before the picker opens, so if it is still empty after OK or Yes,
        ' nothing is added.
        vRet = frmUserGet.ShowDialog(Me)

        If vRet = Windows.Forms.DialogResult.OK Or vRet = Windows.Forms.DialogResult.Yes Then

            If Not pUser = "" Then
            Else
                Exit Sub
            End If

            ' Names are compared as whole strings against every entry, and a match stops the add
            ' with a message.
            I = lvStep51.Items.Count

            '리스트확인
            For vRet = 0 To I - 1
                If lvStep51.Items(vRet).Text = pUser Then
                    MsgBox("같은 이름의 사용자가 이미 등록되어 있습니다.", MsgBoxStyle.Critical, "추가")
                    Exit Sub
                End If
            Next

            ' A new entry starts with only the third flag of the first list set and none in the
            ' second.
            newStr = pUser & "|0,0,1,0|0,0,0,0"

            Dim Item1 As New ListViewItem(pUser, funUserFind(pUser))

            Item1.Tag = newStr

            lvStep51.Items.Add(Item1)

        End If
    End Sub

    ''' <summary>
    ''' Returns the UGroup value of the named user as the image index, or 1 when vUserView has no
    ''' match. Quotes are doubled so a name like a'b gives the filter UName='a''b', and the filter
    ''' is cleared before returning.
    ''' </summary>
    Private Function funUserFind(ByVal vStr As String) As Integer
        Dim B As Integer = 1

        '그룹
        vUserView.RowFilter = "UName='" & Replace(vStr, "'", "''") & "'"
        If vUserView.Count > 0 Then
            B = vUserView.Item(0).Item("UGroup")
        End If

        vUserView.RowFilter = ""

        funUserFind = B

    End Function

    Private Sub btnStep5Eject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStep5Eject.Click
        ' At least one entry must remain, because Load and btnOk both select Items(0).
        If lvStep51.Items.Count < 2 Then Exit Sub
        If lvStep51.SelectedIndices.Count < 1 Then Exit Sub

        lvStep51.SelectedItems(0).Remove()
        ' The removed entry was the one shown, so no entry takes the grid on the next selection.
        vStep5index = -1
    End Sub

    Private Sub dgStep5_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgStep5.CellMouseUp
        If dgStep5.Rows.Count < 1 Then Exit Sub

        ' Check box cells commit their value only when editing ends; ending the edit on mouse-up
        ' makes CellValueChanged fire at once for the two flag columns.
        If e.ColumnIndex = 1 Or e.ColumnIndex = 2 Then
            dgStep5.EndEdit()
        End If

    End Sub

    Private Sub dgStep5_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgStep5.CellValueChanged
        Dim I, J As Integer
        Dim vBlnChk As Boolean = False '허용, 거부

        If dgStep5.Rows.Count < 1 Then Exit Sub

        ' A change in row 0 of a flag column is copied to every row. Each assignment re-enters
        ' this handler for that row, whose single-row branch clears the other column when the new
        ' value is True. For example, checking column 1 in row 0 leaves column 1 True and column 2
        ' False on all rows.
        If (e.ColumnIndex = 1 Or e.ColumnIndex = 2) And e.RowIndex = 0 Then
            '처리할 전체화
            vBlnChk = dgStep5.Rows(0).Cells(e.ColumnIndex).Value

            J = dgStep5.Rows.Count

            For I = 0 To J - 1
                ' Mono raises this handler for any assignment, even of the same value.
                If dgStep5.Rows(I).Cells(e.ColumnIndex).Value <> vBlnChk Then dgStep5.Rows(I).Cells(e.ColumnIndex).Value = vBlnChk


                If e.ColumnIndex = 1 And vBlnChk = True Then
                    dgStep5.Rows(I).Cells(2).Value = False
                ElseIf e.ColumnIndex = 2 And vBlnChk = True Then
                    dgStep5.Rows(I).Cells(1).Value = False
                End If

            Next
        ElseIf e.ColumnIndex = 1 Then

            ' The two columns stay exclusive per row: setting one to True clears the other, while
            ' clearing one leaves both empty.
            vBlnChk = dgStep5.Rows(e.RowIndex).Cells(1).Value
            If vBlnChk = True Then
                dgStep5.Rows(e.RowIndex).Cells(2).Value = False
            End If

        ElseIf e.ColumnIndex = 2 Then

            vBlnChk = dgStep5.Rows(e.RowIndex).Cells(2).Value
            If vBlnChk = True Then
                dgStep5.Rows(e.RowIndex).Cells(1).Value = False
            End If
        End If

    End Sub

    Private Sub comP14_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comP14.SelectedIndexChanged
        Dim vN As Integer
        Dim vStr As String


        ' Load's assignment of index 1 runs this as well. Index 0 disables chkP16, every other
        ' index enables it, and -1 leaves the description empty.
        vN = comP14.SelectedIndex
        vStr = ""
        If vN >= 0 Then
            Select Case vN
                Case 0 'RDP 보안 계층
                    vStr = "기본 RDP 암호화를 사용하여 서버와 클라이언트가 통신합니다."
                    chkP16.Enabled = False
                Case 1 '협상
                    vStr = "클라이언트에서 지원하는 가장 안전한 보안 계층을 사용합니다. 지원되면 SSL(TLS 1.0)을 사용합니다."
                    chkP16.Enabled = True
                Case Else 'SSL(TLS 1.0)
                    vStr = "서버를 인증하고 서버와 클라이언트 사이에 전송되는 모든 데이터를 암호화 하는데 SSL(TLS 1.0)을 사용합니다."
                    chkP16.Enabled = True

            End Select

        End If

        lblP14A.Text = vStr
    End Sub

    Private Sub comP15_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comP15.SelectedIndexChanged
        Dim vN As Integer
        Dim vStr As String


        ' Index -1 empties the description, and every index above 2 shares the last text.
        vN = comP15.SelectedIndex
        vStr = ""
        If vN >= 0 Then
            Select Case vN
                Case 0 '낮음
                    vStr = "클라이언트에서 서버로 보내는 모든 데이터는 클라이언트가 지원하는 최대키 강도를 기반으로 하는 암호화로 보호됩니다."
                Case 1 '클라이언트 호환 가능
                    vStr = "클라이언트와 서버 간에 받은 모든 데이터는 클라이언트가 지원하는 최대키 강도를 기반으로 하는 암호화로 보호됩니다."
                Case 2 '높음
                    vStr = "클라이언트와 서버 간에 받은 모든 데이터는 서버가 최대 키 강도를 기반으로 하는 암호화로 보호됩니다. 이 암호화 수준을 지원하지 않는 클라이언트는 연결할 수 없습니다."
                Case Else
                    vStr = "클라이언트에서 서버로 보내는 모든 데이터는 Federal Infomation Processing Standard 140-1 유효 암호화 방법을 사용하여 보호됩니다."
            End Select

        End If

        lblP15A.Text = vStr
    End Sub
End Class
