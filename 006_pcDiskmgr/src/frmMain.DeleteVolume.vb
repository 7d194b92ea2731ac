' Deletes a simple volume shown in the dgVolum grid and joins the freed space with neighbouring
' free space. The menu handler asks the user to confirm, turns the selected row into an
' unallocated entry, and then merges the first run of consecutive unallocated rows on the same
' disk into one row holding their summed size. funDelCheck does a narrower merge: one row with an
' unallocated row of the same disk directly above and directly below it. Sizes are text such as
' "512MB" or "1.5GB". Both routines convert them to megabytes, add them, and format the total back
' as MB, GB or TB.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub tmenuDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmenuDel.Click
        ' Nothing happens when the grid is empty or no cell is selected. The row to delete comes
        ' from pVolSel, not from the selected cells.
        If dgVolum.Rows.Count < 1 Then Exit Sub
        If dgVolum.SelectedCells.Count < 1 Then Exit Sub
        Dim SelIndex As Integer
        SelIndex = pVolSel
        Dim strMsg As String = "이 볼륨을 삭제하면 이 볼륨에 있는 데이터가 모두 지워지니다. 삭제 하기 전에 보관할 데이터를 백업하십시오. 계속 하시겠습니까?"
        Dim msgResult As Integer
        msgResult = MsgBox(strMsg, MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "단순 볼륨 삭제")
        ' Cancel or closing the box leaves every row unchanged.
        If msgResult = vbOK Then
            Dim i As Integer, j As Integer, i1 As Integer, ti() As String
            Dim th As String
            Dim bSet() As Boolean
            Dim sx As String, sx2 As String
            Dim fd As String
            Dim r1 As DataGridViewRow = dgVolum.Rows(SelIndex)
            ' vDisk limits the later merge to rows of the same disk.
            Dim vDisk As String = r1.Cells("colDisk").Value
            r1.Cells("colFileType").Value = ""
            r1.Cells("colVolum").Value = ""
            r1.Cells("colState").Value = "할당되지 않음"
            r1.Cells("colDriveID").Value = ""
            ' The free size becomes the whole size of the former volume.
            r1.Cells("colSize2").Value = r1.Cells("colSize1").Value
            ' The cleared row stays in the grid, hidden. Its state is now the unallocated text, so
            ' the scan below counts it as free space on this disk.
            r1.Visible = False
            th = ""
            Dim si As Single, si1 As Single, siAll As Single
            Dim bSet2 As Boolean
            bSet2 = False
            siAll = 0
            i1 = dgVolum.Rows.Count
            ' Builds th with one comma-terminated entry per row of this disk: the row index when
            ' the row is unallocated, otherwise an empty entry. Rows allocated 0, free 1, free 2,
            ' allocated 3 give ",1,2,,".
            For i = 0 To i1 - 1
                If dgVolum.Rows.Item(i).Cells("colDisk").Value = vDisk Then
                    If InStr(dgVolum.Rows.Item(i).Cells("colState").Value, "할당되지 않음") > 0 Then
                        th = th & CStr(i) & ","
                    Else
                        th = th & ","
                    End If
                End If
            Next
            If th <> "" Then
                ' Dropping the final comma and splitting gives one slot per disk row, so the
                ' example becomes "", "1", "2", "". bSet gets the same length.
                th = Strings.Left(th, Len(th) - 1)
                ti = Split(th, ",")
                ReDim bSet(ti.Length - 1)
                ' The last slot is never a starting point because nothing follows it to merge
                ' with.
                For i = 0 To ti.Length - 2
                    If ti(i) <> "" Then
                        sx = dgVolum.Rows.Item(Val(ti(i))).Cells("colSize1").Value
                        si = Val(sx)
                        ' Only a TB or GB suffix scales the number. Any other text is taken as
                        ' megabytes, so "2GB" becomes 2048.
                        sx = Strings.Right(sx, 2)
                        If sx = "TB" Then
                            si = si * 1024 * 1024
                        ElseIf sx = "GB" Then
                            si = si * 1024
                        End If
                        siAll = 0
                        si1 = 0
                        If i < ti.Length - 1 Then
                            ' Walks forward from slot i, adding each following unallocated row's
                            ' size and flagging it in bSet, until it reaches an allocated slot or
                            ' the end. An allocated slot right after i means no merge. In the
                            ' example, i=1 picks up slot 2 and stops at slot 3.
                            For j = i + 1 To ti.Length - 1
                                If ti(j) = "" Then
                                    If siAll > 0 Then
                                        bSet2 = True
                                        Exit For
                                    Else
                                        Exit For
                                    End If
                                Else
                                    sx2 = dgVolum.Rows.Item(Val(ti(j))).Cells("colSize1").Value
                                    si1 = Val(sx2)
                                    sx2 = Strings.Right(sx2, 2)
                                    If sx2 = "TB" Then
                                        si1 = si1 * 1024 * 1024
                                    ElseIf sx2 = "GB" Then
                                        si1 = si1 * 1024
                                    End If
                                    siAll = siAll + si1
                                    bSet(j) = True
                                    If j = ti.Length - 1 Then
                                        bSet2 = True
                                    End If
                                End If
                            Next
                        End If
                        ' The first row's size joins the total. For example, 2048 plus 512 is
                        ' 2560, which is above 1024, so it becomes 2.5 and "2.5GB". A second
                        ' division happens only above 1024 GB.
                        If bSet2 = True Then
                            siAll = siAll + si
                            If siAll > 1024 Then
                                siAll = Math.Round(CDbl(siAll / 1024), 2)
                                fd = "GB"
                                If siAll > 1024 Then
                                    siAll = Math.Round(CDbl(siAll / 1024), 2)
                                    fd = "TB"
                                End If
                            Else
                                fd = "MB"
                            End If
                            dgVolum.Rows.Item(Val(ti(i))).Cells("colSize1").Value = CStr(siAll) & fd
                            dgVolum.Rows.Item(Val(ti(i))).Cells("colSize2").Value = CStr(siAll) & fd
                            ' Rows are removed from the highest index down so the indices still
                            ' held in ti stay valid. The first row of the run keeps the total.
                            For j = ti.Length - 1 To 0 Step -1
                                If bSet(j) = True Then
                                    dgVolum.Rows.RemoveAt(Val(ti(j)))
                                End If
                            Next
                            ' Only the first run that merges is handled.
                            Exit For
                        End If
                    End If
                Next
            End If
            ' Both graph calls come after all grid changes, so they see the merged rows.
            GraphReSet()
            GraphSet()
        End If
    End Sub
    ''' <summary>
    ''' Merges the row at vindex with an unallocated row of the same disk directly above and
    ''' directly below, removes those rows, and writes the summed size into the remaining row. It
    ''' always returns True.
    ''' </summary>
    Private Function funDelCheck(ByVal vindex As Integer, ByVal vDisk As String) As Boolean
        Dim si0 As Single, si1 As Single, siAll As Single
        Dim sx As String
        Dim iCount As Integer
        iCount = dgVolum.Rows.Count
        si0 = 0 : si1 = 0 : siAll = 0
        ' A row above exists only when vindex is above 0. After that row is removed, the target
        ' moves up by one and iCount shrinks, so the check for a row below stays in range.
        If vindex > 0 And vindex < iCount Then
            sx = dgVolum.Rows(vindex - 1).Cells("colState").Value
            ' A blank state or a different disk stops the merge on that side.
            If sx <> "" And dgVolum.Rows(vindex - 1).Cells("colDisk").Value = vDisk Then
                If InStr(sx, "할당되지 않음") > 0 Then
                    sx = dgVolum.Rows(vindex - 1).Cells("colSize1").Value
                    si0 = Val(sx)
                    sx = Strings.Right(sx, 2)
                    If sx = "TB" Then
                        si0 = si0 * 1024 * 1024
                    ElseIf sx = "GB" Then
                        si0 = si0 * 1024
                    End If
                    dgVolum.Rows.RemoveAt(vindex - 1)
                    vindex = vindex - 1
                    iCount = iCount - 1
                End If
            End If
        End If
        ' A row below exists only when vindex is not the last row.
        If vindex >= 0 And vindex < iCount - 1 Then
            sx = dgVolum.Rows(vindex + 1).Cells("colState").Value
            If sx <> "" And dgVolum.Rows(vindex + 1).Cells("colDisk").Value = vDisk Then
                If InStr(sx, "할당되지 않음") > 0 Then
                    sx = dgVolum.Rows(vindex + 1).Cells("colSize1").Value
                    si1 = Val(sx)
                    sx = Strings.Right(sx, 2)
                    If sx = "TB" Then
                        si1 = si1 * 1024 * 1024
                    ElseIf sx = "GB" Then
                        si1 = si1 * 1024
                    End If
                    dgVolum.Rows.RemoveAt(vindex + 1)
                End If
            End If
        End If
        ' si0 and si1 hold the neighbours' sizes in megabytes, or zero for a side that was not
        ' merged. The target's own size is added next.
        siAll = si0 + si1
        sx = dgVolum.Rows.Item(vindex).Cells("colSize1").Value
        si0 = Val(sx)
        sx = Strings.Right(sx, 2)
        If sx = "TB" Then
            si0 = si0 * 1024 * 1024
        ElseIf sx = "GB" Then
            si0 = si0 * 1024
        End If
        siAll = siAll + si0
        ' For example, 1024 plus 1024 plus 512 gives 2560 MB, shown as "2.5GB".
        If siAll > 1024 Then
            siAll = Math.Round(CDbl(siAll / 1024), 2)
            sx = "GB"
            If siAll > 1024 Then
                siAll = Math.Round(CDbl(siAll / 1024), 2)
                sx = "TB"
            End If
        Else
            sx = "MB"
        End If
        dgVolum.Rows.Item(vindex).Cells("colSize1").Value = CStr(siAll) & sx
        dgVolum.Rows.Item(vindex).Cells("colSize2").Value = CStr(siAll) & sx
        Return True
    End Function

    ''' <summary>
    ''' Any mouse button, including the right one, makes the clicked node the selected node.
    ''' </summary>
    Private Sub tvLeft_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvLeft.NodeMouseClick
        tvLeft.SelectedNode = e.Node
    End Sub
End Class
