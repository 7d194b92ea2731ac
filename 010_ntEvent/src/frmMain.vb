''' <summary>
''' Loads five event logs from embedded text resources and shows them in a tree-and-list screen,
''' then saves the per-log settings the user changed into answer and log files. At load, subLogSet
''' turns each resource into rows of one DataTable behind the shared vdgView DataView, and the saved
''' pQKey/pQValue entries restore each log's Value and Filter. Selecting a tree node filters vdgView
''' to one log's events, optionally narrowed by the name filter kept in that node's Tag. The dialogs
''' for properties, filtering and event details open from the menus and list clicks. Every handler
''' sets vdgView.RowFilter, reads the rows, then resets the filter to empty so the next reader sees
''' the whole table.
''' </summary>
Public Class frmMain
    ''' <summary>
    ''' Set to True at the end of funSaveExam once the answer file has been written.
    ''' </summary>
    Dim vSaveOk As Boolean
    ''' <summary>
    ''' Client coordinates of the last mouse press on tvLeft; tvLeft_NodeMouseClick uses them to
    ''' place the dmenu context menu.
    ''' </summary>
    Dim vMouseX As Single, vMouseY As Single

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The save runs before the form closes, so closing through the menu or the window button
        ' both write the answer file.
        Call funSaveExam()
        mdiMain.Timer1.Enabled = True
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim vResult As Boolean, vGap As Integer
        ' Centers the form using the outer sizes of mdiMain and this form; for example, 1000 and
        ' 600 give an X of 200.
        Dim vPoint As Point = New Point(CInt(Math.Round((mdiMain.Width - Me.Width) / 2, 0)), CInt(Math.Round((mdiMain.Height - Me.Height) / 2, 0)))

        Me.MdiParent = mdiMain
        Me.Location = vPoint
        frmTop.Show()
        ' If parsing fails, the form stays open but the user is told the data cannot be used, and
        ' the parent's timer is switched back on.
        vResult = funOpenExamInfo()
        If vResult = False Then
            MsgBox("데이터 정보가 잘못되었습니다. 더이상 진행할 수 없습니다.", MsgBoxStyle.Critical, "오류")
            mdiMain.Timer1.Enabled = True
        End If
    End Sub

    Private Function funOpenExamInfo() As Boolean
        Dim vReturn As Boolean = False
        ' Each resource is one log as CRLF-separated lines; subLogSet skips the first line of
        ' each.
        Dim vLogData() As String = Split(My.Resources.resData.app, vbCrLf), vSecData() As String = Split(My.Resources.resData.secure, vbCrLf), vSetData() As String = Split(My.Resources.resData.setup, vbCrLf), vSysData() As String = Split(My.Resources.resData.system, vbCrLf), vForData() As String
        Dim vRidx As Integer
        Dim vChk As String
        Dim vCount As Integer, vGap As Integer

        vForData = Split(My.Resources.resData.forward, vbCrLf)
        ' vdgView is rebuilt here, and every other handler in this form reads it through
        ' RowFilter.
        vdgView = New DataView
        Dim vdt As New DataTable("Event")
        vdt.Columns.Add("idx", Type.GetType("System.Int32"))
        vdt.Columns.Add("Part")
        vdt.Columns.Add("Kind")
        vdt.Columns.Add("Name")
        vdt.Columns.Add("Date")
        vdt.Columns.Add("Org")
        vdt.Columns.Add("EventID")
        vdt.Columns.Add("Area")
        vdt.Columns.Add("Value")
        vdt.Columns.Add("Filter")
        ' idx and Copy are the only typed (Int32) columns; the rest hold strings, and funSaveExam
        ' writes all of them in this column order.
        vdt.Columns.Add("Copy", Type.GetType("System.Int32"))
        vdgView.Table = vdt
        Try
            ' The Kind strings passed here must equal the texts of the five child nodes under
            ' tvLeft.Nodes(0).Nodes(1), because the summary rows and AfterSelect filter Kind by
            ' those node texts.
            Call subLogSet(vLogData, "응용 프로그램")
            Call subLogSet(vSecData, "보안")
            Call subLogSet(vSetData, "Setup")
            Call subLogSet(vSysData, "시스템")
            Call subLogSet(vForData, "Forwarded Events")
            ' Restores earlier answers: each pQValue entry is a record in funSaveExam's format, so
            ' splitting on Chr(17) gives Kind at index 1, Value at 7 and Filter at 8 (index 0 is
            ' idx and Part joined by Chr(16)).
            vCount = pQKey.Length
            If vCount > 0 Then
                For vGap = 0 To vCount - 1
                    If pQKey(vGap) <> "" And pQValue(vGap) <> "" Then
                        vChk = pQValue(vGap)
                        If vChk <> "" Then
                            Dim vAry() As String = Split(vChk, Chr(17))
                            ' Each Kind has exactly one Prop row, added by subLogSet, so
                            ' vdgView(0) is that log's settings row.
                            vdgView.RowFilter = "part='Prop' and kind='" & vAry(1) & "'"
                            If vdgView.Count > 0 Then
                                vdgView(0).Item("Value") = vAry(7)
                                If vAry.Length > 8 Then
                                    vdgView(0).Item("Filter") = vAry(8)
                                    ' A non-empty saved filter is also copied into the matching
                                    ' tree node's Tag, where tvLeft_AfterSelect reads it; any Kind
                                    ' not matched by name goes to the fifth node.
                                    If vAry(8) <> "" Then
                                        Select Case vAry(1)
                                            Case "응용 프로그램"
                                                tvLeft.Nodes(0).Nodes(1).Nodes(0).Tag = vAry(8)
                                            Case "보안"
                                                tvLeft.Nodes(0).Nodes(1).Nodes(1).Tag = vAry(8)
                                            Case "Setup"
                                                tvLeft.Nodes(0).Nodes(1).Nodes(2).Tag = vAry(8)
                                            Case "시스템"
                                                tvLeft.Nodes(0).Nodes(1).Nodes(3).Tag = vAry(8)
                                            Case Else
                                                tvLeft.Nodes(0).Nodes(1).Nodes(4).Tag = vAry(8)
                                        End Select
                                    End If
                                End If
                            End If
                            vdgView.RowFilter = ""
                        End If
                    End If
                Next
            End If

            ' One summary row per log: node text, a fixed label, the number of Log rows, and a
            ' size.
            Dim vItems(lvLevel1.Columns.Count - 1) As String
            Dim ary(tvLeft.Nodes(0).Nodes(1).Nodes.Count - 1) As String

            For vCount = 0 To ary.Length - 1
                ary(vCount) = tvLeft.Nodes(0).Nodes(1).Nodes(vCount).Text
            Next
            vdgView.RowFilter = "part='Log' and Kind='" & ary(0) & "'"
            vItems(0) = ary(0)
            vItems(1) = "관리"
            vItems(2) = vdgView.Count
            If vdgView.Count > 0 Then
                ' The size is the resource's character count times two, which is its UTF-16 byte
                ' count; a log with no parsed events shows zero bytes.
                vItems(3) = funSize(My.Resources.resData.app.Length * 2)
            Else
                vItems(3) = funSize(0)
            End If

            Dim vIemData As New ListViewItem(vItems)

            lvLevel1.Items.Add(vIemData)
            vdgView.RowFilter = ""

            vdgView.RowFilter = "part='Log' and Kind='" & ary(1) & "'"
            vItems(0) = ary(1)
            vItems(1) = "관리"
            vItems(2) = vdgView.Count
            If vdgView.Count > 0 Then
                vItems(3) = funSize(My.Resources.resData.secure.Length * 2)
            Else
                vItems(3) = funSize(0)
            End If
            vIemData = New ListViewItem(vItems)

            lvLevel1.Items.Add(vIemData)
            vdgView.RowFilter = ""

            vdgView.RowFilter = "part='Log' and Kind='" & ary(2) & "'"
            vItems(0) = ary(2)
            vItems(1) = "관리"
            vItems(2) = vdgView.Count
            If vdgView.Count > 0 Then
                vItems(3) = funSize(My.Resources.resData.setup.Length * 2)
            Else
                vItems(3) = funSize(0)
            End If
            vIemData = New ListViewItem(vItems)

            lvLevel1.Items.Add(vIemData)
            vdgView.RowFilter = ""


            vdgView.RowFilter = "part='Log' and Kind='" & ary(3) & "'"
            vItems(0) = ary(3)
            vItems(1) = "관리"
            vItems(2) = vdgView.Count
            If vdgView.Count > 0 Then
                vItems(3) = funSize(My.Resources.resData.system.Length * 2)
            Else
                vItems(3) = funSize(0)
            End If
            vIemData = New ListViewItem(vItems)

            lvLevel1.Items.Add(vIemData)
            vdgView.RowFilter = ""


            vdgView.RowFilter = "part='Log' and Kind='" & ary(4) & "'"
            vItems(0) = ary(4)
            vItems(1) = "관리"
            vItems(2) = vdgView.Count
            If vdgView.Count > 0 Then
                vItems(3) = funSize(My.Resources.resData.forward.Length * 2)
            Else
                vItems(3) = funSize(0)
            End If
            vIemData = New ListViewItem(vItems)
            lvLevel1.Items.Add(vIemData)
            vdgView.RowFilter = ""

            ' Selecting the log-group node raises AfterSelect, which shows lvLevel1 with the rows
            ' just added.
            tvLeft.SelectedNode = tvLeft.Nodes(0).Nodes(1)
            tvLeft.SelectedNode.Expand()

            vReturn = True
        Catch ex As Exception
            ' Any exception, such as a tree with fewer than five log nodes or a saved record with
            ' fewer than eight fields, makes the load report failure.
            vReturn = False
        End Try
        Return vReturn
    End Function

    ''' <summary>
    ''' Appends one Prop row for vKind, then one Log row for each line from index 1 on that splits
    ''' into exactly six comma fields: name, date, source, event ID, area and value.
    ''' </summary>
    Private Sub subLogSet(ByVal vData() As String, ByVal vKind As String)
        Dim vCount As Integer, vGap As Integer
        Dim vRidx As Integer
        Dim vTmp As String = ""

        vCount = vData.Length
        ' The Prop row comes first with empty texts and holds the log's Value and Filter, which
        ' are restored at load and saved on close.
        vdgView.Table.Rows.Add()
        vRidx = vdgView.Table.Rows.Count
        ' idx is the row's position in the table, so it stays unique across all five logs.
        vdgView.Table.Rows(vRidx - 1)("idx") = vRidx - 1
        vdgView.Table.Rows(vRidx - 1)("Part") = "Prop"
        vdgView.Table.Rows(vRidx - 1)("Kind") = vKind
        vdgView.Table.Rows(vRidx - 1)("name") = ""
        vdgView.Table.Rows(vRidx - 1)("Date") = ""
        vdgView.Table.Rows(vRidx - 1)("Org") = ""
        vdgView.Table.Rows(vRidx - 1)("EventID") = ""
        vdgView.Table.Rows(vRidx - 1)("Area") = ""
        vdgView.Table.Rows(vRidx - 1)("Value") = ""
        vdgView.Table.Rows(vRidx - 1)("Filter") = ""
        vdgView.Table.Rows(vRidx - 1)("Copy") = 0

        If vCount > 0 Then
            For vGap = 1 To vCount - 1
                Dim vTmpAry As String() = Split(vData(vGap), ",")
                If vTmpAry.Length = 6 Then
                    vdgView.Table.Rows.Add()
                    vRidx = vdgView.Table.Rows.Count
                    vdgView.Table.Rows(vRidx - 1)("idx") = vRidx - 1
                    vdgView.Table.Rows(vRidx - 1)("Part") = "Log"
                    vdgView.Table.Rows(vRidx - 1)("Kind") = vKind
                    vdgView.Table.Rows(vRidx - 1)("name") = vTmpAry(0)
                    vdgView.Table.Rows(vRidx - 1)("Date") = vTmpAry(1)
                    vdgView.Table.Rows(vRidx - 1)("Org") = vTmpAry(2)
                    vdgView.Table.Rows(vRidx - 1)("EventID") = vTmpAry(3)
                    vdgView.Table.Rows(vRidx - 1)("Area") = vTmpAry(4)
                    vdgView.Table.Rows(vRidx - 1)("Value") = vTmpAry(5)
                    vdgView.Table.Rows(vRidx - 1)("Filter") = ""
                    vdgView.Table.Rows(vRidx - 1)("Copy") = 0
                    ' A value that starts with a double quote continues on the following lines;
                    ' vTmp collects the text until a line ends with a quote.
                    If Strings.Left(vTmpAry(5), 1) = Chr(34) Then
                        vTmp = vTmpAry(5) & vbCrLf
                    Else
                        vTmp = ""
                    End If
                ElseIf vData(vGap) <> "" Then
                    ' Closing line of a quoted value: the collected text replaces the Value of the
                    ' last Log row added. For example, the lines `"first` and `second"` give a
                    ' Value of `"first` CRLF `second"` CRLF.
                    If Strings.Right(vData(vGap), 1) = Chr(34) Then
                        vTmp &= vData(vGap) & vbCrLf
                        vdgView.Table.Rows(vRidx - 1)("Value") = vTmp
                        vdgView.Table.Rows(vRidx - 1)("Filter") = ""
                        vTmp = ""
                    Else
                        vTmp &= vData(vGap) & vbCrLf
                    End If
                Else
                    ' Empty lines are kept as blank lines inside a multi-line value.
                    vTmp &= vData(vGap) & vbCrLf
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Formats a byte count with at most two decimals, dividing by 1024 for KB and again for MB;
    ''' for example 6000 gives 5.86KB and 1200000 gives 1.14MB, and zero or negative gives 0 bytes.
    ''' </summary>
    Private Function funSize(ByVal vSize As Single) As String
        Dim vResult As String = ""

        If vSize > 0 Then
            If vSize >= 1024 Then
                vSize = Math.Round(vSize / 1024, 2)
                If vSize >= 1024 Then
                    vSize = Math.Round(vSize / 1024, 2)
                    vResult = vSize & "MB"
                Else
                    vResult = vSize & "KB"
                End If
            Else
                vResult = vSize & "바이트"
            End If
        Else
            vResult = "0바이트"
        End If
        Return vResult
    End Function

    Private Sub mnuFileOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileOption.Click

    End Sub

    Private Sub mnuActionHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuActionHelp.Click
        ' Shows a fixed notice that this feature is restricted.
        MsgBox("출제 의도상 기능이 제한 됩니다.", MsgBoxStyle.Information, "기능 제한")
    End Sub

    Private Sub mnuFileClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the answer file, and optionally a log file, into pDirUserData, named from pExamID and
    ''' pUserInfo(3); the directory string is joined to the name directly. Both files are UTF-8 and
    ''' start with a header of the user fields, pUseTime and pExamType, each followed by Chr(16).
    ''' </summary>
    Public Function funSaveExam()
        Dim vSaveFile As String = "", vSaveFile1 As String = "", vLogFile As String = "", vLogFile1 As String = ""
        Dim vCount As Integer, vGap As Integer
        Dim vtWriter As System.IO.TextWriter
        Dim vTmpVal As String = "", vTmpWrite As String
        Dim v As Integer

        vSaveFile1 = pExamID & "_" & pUserInfo(3) & ".ans"
        vLogFile1 = pExamID & "_" & pUserInfo(3) & ".log"
        If System.IO.File.Exists(pDirUserData & vSaveFile1) Then
            v = MsgBox("이전에 작성한 답안이 존재 합니다. 덮어쓰기를 하시겠습니까?" & vbCrLf & "예(새로운 파일로 덮어쓰기), 아니오(기존 답안 파일 유지)", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "저장")
            ' Answering No keeps the existing file and returns without writing anything.
            If v = MsgBoxResult.No Then
                Return True
            End If
        End If

        ' Only Prop rows the user changed, through a Value or a Filter, are saved.
        vdgView.RowFilter = "part='Prop' and (Value<>'' or Filter<>'') "
        vCount = vdgView.Count
        If vCount > 0 Then
            For vGap = 0 To vCount - 1
                With vdgView.Item(vGap)
                    ' Each record is idx, Chr(16), then Part through Copy separated by Chr(17),
                    ' ending in CRLF; vSaveFile is the first element, so each pass appends a
                    ' record. funOpenExamInfo splits this format when restoring.
                    Dim ary() As String = {vSaveFile, .Item("idx").ToString, Chr(16), .Item("Part").ToString, Chr(17), .Item("Kind").ToString, Chr(17), .Item("Name").ToString, Chr(17), .Item("Date").ToString, Chr(17), .Item("Org").ToString, Chr(17), .Item("EventID").ToString, Chr(17), .Item("Area").ToString, Chr(17), .Item("Value").ToString, Chr(17), .Item("Filter").ToString, Chr(17), .Item("Copy").ToString, vbCrLf}
                    vSaveFile = Join(ary, "")
                End With
            Next
        End If
        vdgView.RowFilter = ""
        ' The joined records pass through TagCheck before being written; the header does not.
        vSaveFile = TagCheck(vSaveFile)

        Dim vHead() As String = {pUserInfo(0), Chr(16), pUserInfo(1), Chr(16), pUserInfo(2), Chr(16), pUserInfo(3), Chr(16), pUseTime, Chr(16), pExamType, Chr(16), vbCrLf}
        vTmpWrite = Join(vHead, "")

        ' The second argument False makes the writer replace any existing file instead of
        ' appending.
        vtWriter = New System.IO.StreamWriter(pDirUserData & vSaveFile1, False, System.Text.Encoding.UTF8)
        vtWriter.WriteLine(vTmpWrite & vSaveFile)
        vtWriter.Flush()
        vtWriter.Close()
        vtWriter = Nothing

        ' Rows with Copy=1 are written to the .log file in the same record format; when there are
        ' none, no log file is written.
        vdgView.RowFilter = "Copy=1"
        vCount = vdgView.Count
        If vCount > 0 Then
            For vGap = 0 To vCount - 1
                With vdgView.Item(vGap)
                    Dim ary() As String = {vLogFile, .Item("idx").ToString, Chr(16), .Item("Part").ToString, Chr(17), .Item("Kind").ToString, Chr(17), .Item("Name").ToString, Chr(17), .Item("Date").ToString, Chr(17), .Item("Org").ToString, Chr(17), .Item("EventID").ToString, Chr(17), .Item("Area").ToString, Chr(17), .Item("Value").ToString, Chr(17), .Item("Filter").ToString, Chr(17), .Item("Copy").ToString, vbCrLf}
                    vLogFile = Join(ary, "")
                End With
            Next
            Dim head() As String = {pUserInfo(0), Chr(16), pUserInfo(1), Chr(16), pUserInfo(2), Chr(16), pUserInfo(3), Chr(16), pUseTime, Chr(16), pExamType, Chr(16), vbCrLf}
            Dim vSaveStr As String = Join(head, "")

            vtWriter = New System.IO.StreamWriter(pDirUserData & vLogFile1, False, System.Text.Encoding.UTF8)
            vtWriter.WriteLine(vSaveStr & vLogFile)
            vtWriter.Flush()
            vtWriter.Close()
            vtWriter = Nothing
        End If
        vdgView.RowFilter = ""
        vSaveOk = True
        ' For the admin exam ID, both saved files are opened in Notepad.
        If pExamID = pAdmin Then
            Call Process.Start("notepad.exe", pDirUserData & vSaveFile1)
            Call Process.Start("notepad.exe", pDirUserData & vLogFile1)
        End If

        Return True
    End Function

    Private Sub tvLeft_AfterSelect(sender As System.Object, e As System.Windows.Forms.TreeViewEventArgs) Handles tvLeft.AfterSelect
        Dim vTitle As String, txtTitle As String
        Dim vGap As Integer, vCompare As Integer
        Dim vView As ListViewItem
        Dim vIamge As Integer, vTmpStr As String, vTmpCh As String, vMinCount As Integer
        Dim vKind As String, vFirst As Integer

        mnuActionFilterDel.Visible = False
        dmenuFilterDel.Visible = False
        ' Level 0 (the root) hides every right-hand view; deeper nodes first hide all three views,
        ' then show the one that fits the node.
        If tvLeft.SelectedNode.Level >= 1 Then
            txtTitle = tvLeft.SelectedNode.Text
            vKind = tvLeft.SelectedNode.Tag
            If txtTitle <> "" Then
                For Each obj As Control In {lvLevel1, lvlevel2}
                    obj.Visible = False
                    obj.Dock = DockStyle.None
                Next
                panSubEtc.Visible = False
                panSubEtc.Dock = DockStyle.None

                ' The log-group node shows the per-log summary built at load.
                If txtTitle = "Windows 로그" Then
                    lvLevel1.Dock = DockStyle.Fill
                    lvLevel1.Visible = True
                ElseIf tvLeft.SelectedNode.Level = 2 Then
                    lvlevel2.Items.Clear()
                    Dim vVieitems(lvlevel2.Columns.Count - 1) As String
                    Dim vNode As TreeNode = tvLeft.SelectedNode

                    ' The Tag holds a name filter such as "A|B", which becomes " name='A' or
                    ' name='B' or"; cutting the last two characters drops the final "or".
                    If vKind <> "" Then
                        Dim vTagName As String() = Split(vKind, "|")
                        Dim vQuery As String = ""
                        For vCompare = 0 To vTagName.Length - 1
                            If vTagName(vCompare) <> "" Then
                                vQuery &= " name='" & vTagName(vCompare) & "' or"
                            End If
                        Next
                        If vQuery <> "" Then
                            vQuery = Strings.Left(vQuery, Len(vQuery) - 2)
                            ' The remove-filter menu items are shown only while a non-empty filter
                            ' narrows the list.
                            mnuActionFilterDel.Visible = True
                            dmenuFilterDel.Visible = True
                            vdgView.RowFilter = "Part='Log' and Kind='" & vNode.Text & "' and (" & vQuery & ")"

                        Else
                            vdgView.RowFilter = "Part='Log' and Kind='" & vNode.Text & "'"
                        End If
                    Else
                        vdgView.RowFilter = "Part='Log' and Kind='" & vNode.Text & "'"
                    End If
                    vMinCount = vdgView.Count
                    If vMinCount > 0 Then
                        For vCompare = 0 To vMinCount - 1
                            vTmpCh = vdgView(vCompare).Item("name").ToString
                            ' The event's name selects its list icon: 7 to 11 for the five known
                            ' names, and 7 for any other.
                            Select Case vTmpCh
                                Case "정보"
                                    vIamge = 7
                                Case "경고"
                                    vIamge = 8
                                Case "오류"
                                    vIamge = 9
                                Case "감사 성공"
                                    vIamge = 10
                                Case "감사 실패"
                                    vIamge = 11
                                Case Else
                                    vIamge = 7
                            End Select
                            vVieitems(0) = vTmpCh
                            vVieitems(1) = vdgView(vCompare).Item("Date").ToString
                            vVieitems(2) = vdgView(vCompare).Item("Org").ToString
                            vVieitems(3) = vdgView(vCompare).Item("EventID").ToString
                            vVieitems(4) = vdgView(vCompare).Item("Area").ToString

                            vView = New ListViewItem(vVieitems, vIamge)
                            ' The item keeps the row's idx so the row can be found again in the
                            ' table.
                            vView.Tag = vdgView(vCompare).Item("idx").ToString
                            lvlevel2.Items.Add(vView)
                        Next
                    End If
                    vdgView.RowFilter = ""

                    lvlevel2.Dock = DockStyle.Fill
                    lvlevel2.Visible = True

                Else
                    ' Any other node shows the fixed feature-restriction panel.
                    Call subEtctextSet(txtTitle)
                    panSubEtc.Dock = DockStyle.Fill
                    panSubEtc.Visible = True
                End If
            End If
        Else
            For Each obj As Control In {lvLevel1, lvlevel2}
                obj.Visible = False
                obj.Dock = DockStyle.None
            Next
            panSubEtc.Visible = False
            panSubEtc.Dock = DockStyle.None
        End If
    End Sub

    Private Sub subEtctextSet(ByVal vkind As String)
        Dim vTitle As String = ""
        Dim vEvent As String = vkind
        ' The node text passed in is not shown; the panel always gets the same title and message.
        vkind = "기능 제한"
        vTitle = "본 기능은 출제 범위 및 출제 의도상 기능을 제한 합니다."
        lblEtcTitle.Text = vkind
        lblEtcSub.Text = vTitle
    End Sub

    Private Sub tvLeft_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles tvLeft.MouseDown
        vMouseX = e.X
        vMouseY = e.Y
    End Sub

    Private Sub tvLeft_NodeMouseClick(sender As System.Object, e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvLeft.NodeMouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If tvLeft.Nodes.Count > 0 Then
                ' Right-clicking selects the node first, which raises AfterSelect, and shows the
                ' log menu only for a log node.
                tvLeft.SelectedNode = e.Node
                If Not IsNothing(tvLeft.SelectedNode) Then
                    If tvLeft.SelectedNode.Level = 2 Then
                        If tvLeft.SelectedNode.Parent.Text = "Windows 로그" Then
                            dmenu.Show(tvLeft, New Point(CInt(vMouseX), CInt(vMouseY)))
                        End If
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the event detail dialog modally, only when a row is selected.
    ''' </summary>
    Private Sub lvlevel2_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lvlevel2.MouseDoubleClick
        If lvlevel2.Items.Count > 0 Then
            If lvlevel2.SelectedItems.Count > 0 Then
                frmEvent.ShowDialog(Me)
            End If
        End If
    End Sub

    Private Sub lvLevel2_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvlevel2.MouseUp
        If lvlevel2.Items.Count > 0 Then
            If lvlevel2.SelectedItems.Count > 0 Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    ' The event menu appears at the click point only when a row is selected.
                    emenu.Show(CType(sender, Control), e.Location)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The properties dialog opens only for one of the log nodes under the log-group node.
    ''' </summary>
    Private Sub dmenuProp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dmenuProp.Click, mnuActionProp.Click
        If tvLeft.Nodes.Count > 0 Then
            If Not IsNothing(tvLeft.SelectedNode) Then
                If tvLeft.SelectedNode.Level = 2 Then
                    If tvLeft.SelectedNode.Parent.Text = "Windows 로그" Then
                        frmProp.ShowDialog(Me)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub emenuProp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles emenuProp.Click
        If lvlevel2.Items.Count > 0 Then
            If lvlevel2.SelectedItems.Count > 0 Then
                frmEvent.ShowDialog(Me)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves the tree selection to the child whose text matches the double-clicked summary row;
    ''' this assumes the log-group node is the one selected, as it is while lvLevel1 is shown.
    ''' </summary>
    Private Sub lvLevel1_MouseDoubleClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles lvLevel1.MouseDoubleClick
        If lvLevel1.Items.Count > 0 Then
            If lvLevel1.SelectedItems.Count > 0 Then
                Dim vTitle As String = lvLevel1.SelectedItems(0).Text
                Dim vGap As Integer

                With tvLeft.SelectedNode
                    For vGap = 0 To .Nodes.Count - 1
                        If vTitle = .Nodes(vGap).Text Then
                            tvLeft.SelectedNode = .Nodes(vGap)
                            Exit Sub
                        End If
                    Next
                End With
            End If
        End If
    End Sub

    Private Sub dmenuFiltering_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dmenuFiltering.Click, mnuActionFiltering.Click
        frmFilter.ShowDialog(Me)
    End Sub

    Private Sub dmenuFilterDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dmenuFilterDel.Click, mnuActionFilterDel.Click
        If tvLeft.Nodes.Count > 0 Then
            If Not IsNothing(tvLeft.SelectedNode) Then
                If tvLeft.SelectedNode.Level = 2 Then
                    Dim vNode As TreeNode = tvLeft.SelectedNode
                    If vNode.Parent.Text = "Windows 로그" Then
                        ' Clears the filter in both places it is kept: the node's Tag, which
                        ' AfterSelect reads, and the Prop row's Filter, which funSaveExam writes.
                        vNode.Tag = ""
                        Dim vTitle As String = vNode.Text
                        vdgView.RowFilter = "part='Prop' and kind='" & vTitle & "'"
                        If vdgView.Count > 0 Then
                            vdgView(0).Item("Filter") = ""
                        End If
                        vdgView.RowFilter = ""
                    End If
                    ' Setting SelectedNode to the node already selected raises no AfterSelect
                    ' event, so selecting the parent first makes the second assignment a real
                    ' change that rebuilds the unfiltered list.
                    tvLeft.SelectedNode = vNode.Parent
                    tvLeft.SelectedNode = vNode
                End If
            End If
        End If
    End Sub

    Private Sub tvLeft_GotFocus(sender As System.Object, e As System.EventArgs) Handles tvLeft.GotFocus
        ' A default Color is Color.Empty, so the node goes back to the tree's own background,
        ' undoing the gray set when focus is lost.
        Dim vColor As Color
        If Not IsNothing(tvLeft.SelectedNode) Then
            tvLeft.SelectedNode.BackColor = vColor
        End If
    End Sub

    Private Sub tvLeft_LostFocus(sender As System.Object, e As System.EventArgs) Handles tvLeft.LostFocus
        If Not IsNothing(tvLeft.SelectedNode) Then
            ' Keeps the selected node visibly marked while the tree does not have focus.
            tvLeft.SelectedNode.BackColor = Color.LightGray
        End If
    End Sub
End Class
