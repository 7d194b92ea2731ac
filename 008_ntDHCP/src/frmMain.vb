Public Class frmMain

    ''' <summary>
    ''' Saving runs on every close, from the menu or the window, before the form goes away.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Call funSaveExam()
        mdiMain.Timer1.Enabled = True
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim vResult As Boolean
        Dim vPoint As Point = New Point(CInt(Math.Round((mdiMain.Width - Me.Width) / 2, 0)), CInt(Math.Round((mdiMain.Height - Me.Height) / 2, 0)))

        Me.MdiParent = mdiMain
        Me.Location = vPoint
        frmTop.Show()
        vResult = funOpenExamInfo()
        If vResult = False Then
            MsgBox("데이터 정보가 잘못되었습니다. 더이상 진행할 수 없습니다.", MsgBoxStyle.Critical, "오류")
            mdiMain.Timer1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Builds the scope table, writes the saved records over its rows and shows each scope in tvLeft.
    ''' Returns False if any step throws.
    ''' </summary>
    Private Function funOpenExamInfo() As Boolean
        Dim vGap As Integer, vCol As Integer

        vdgView = New DataView
        Dim vdt As New DataTable("Scope")
        vdt.Columns.Add("idx", Type.GetType("System.Int32"))
        vdt.Columns.Add("part")
        vdt.Columns.Add("ip1")
        vdt.Columns.Add("ip2")
        vdt.Columns.Add("ip3")
        vdt.Columns.Add("ip4")
        vdt.Columns.Add("value1")
        vdgView.Table = vdt
        Try
            ' ip1 is the scope's first address and ip2 its last; ip3 and ip4 hold the excluded ranges
            ' (frmAreaExtraV6) and value1 the reservations (frmPromV4, frmPromV6).
            vdt.Rows.Add(0, "IPv4", "192.168.0.1", "192.168.0.254", "", "", "")
            vdt.Rows.Add(1, "IPv6", "2001:db8::1", "2001:db8::ffff:ffff:ffff:ffff", "", "", "")
            ' A saved record is idx, then part, ip1 to ip4 and value1 joined by Chr(17), as funSaveExam
            ' writes it.
            For vGap = 0 To pQKey.Length - 1
                If pQKey(vGap) <> "" And pQValue(vGap) <> "" Then
                    Dim vAry() As String = Split(pQValue(vGap), Chr(17))
                    vdgView.RowFilter = "idx=" & pQKey(vGap)
                    If vdgView.Count > 0 And vAry.Length > 5 Then
                        For vCol = 1 To 5
                            vdgView(0).Item(vCol + 1) = vAry(vCol)
                        Next
                    End If
                    vdgView.RowFilter = ""
                End If
            Next

            For vGap = 0 To vdt.Rows.Count - 1
                Call subScopeSet(vdt.Rows(vGap))
            Next
            tvLeft.ExpandAll()
            tvLeft.SelectedNode = tvLeft.Nodes(0)
            Return True
        Catch ex As Exception
            vdgView.RowFilter = ""
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Adds the scope under its IPv4 or IPv6 node (level 3, its Tag the row's idx) with the "예약"
    ''' folder (level 4) holding one node per reservation, and for IPv6 the "제외" folder.
    ''' </summary>
    Private Sub subScopeSet(ByVal vRow As DataRow)
        Dim vPart As String = vRow("part").ToString
        Dim vParent As TreeNode = tvLeft.Nodes(0).Nodes(0).Nodes(If(vPart = "IPv4", 0, 1))
        Dim vScope As TreeNode = vParent.Nodes.Add("", "범위 [" & funPrefix(vRow) & "]", 4, 4)

        vScope.Tag = vRow("idx").ToString
        Dim vRes As TreeNode = vScope.Nodes.Add("", "예약", 5, 5)
        If vPart = "IPv6" Then vScope.Nodes.Add("", "제외", 5, 5)
        ' The nodes are made as the reservation dialogs make them.
        For Each vEntry As String In Split(vRow("value1").ToString, Chr(18))
            If vEntry <> "" Then
                Dim vAry() As String = Split(vEntry, "|")
                vRes.Nodes.Add(vRow("idx").ToString & "_" & vAry(0), "[" & vAry(1) & "] " & vAry(0), 18, 18).Tag = vPart
            End If
        Next
    End Sub

    ''' <summary>
    ''' The scope's network: 192.168.0.1 gives 192.168.0.0; an IPv6 first address loses its last
    ''' character, as in the dialogs, so 2001:db8::1 gives 2001:db8::.
    ''' </summary>
    Private Function funPrefix(ByVal vRow As DataRow) As String
        Dim vIP As String = vRow("ip1").ToString
        If vRow("part").ToString = "IPv4" Then Return Strings.Left(vIP, InStrRev(vIP, ".")) & "0"
        Return Strings.Left(vIP, Len(vIP) - 1)
    End Function

    ''' <summary>
    ''' 새 예약 is offered on a "예약" folder and on a reservation under it, 제외 범위 추가 on an IPv6
    ''' "제외" folder. The reservation dialogs select the parent and then the node again, so this
    ''' runs after each addition.
    ''' </summary>
    Private Sub tvLeft_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvLeft.AfterSelect
        Dim vNode As TreeNode = tvLeft.SelectedNode
        Dim vRes As Boolean = (vNode.Level = 4 And vNode.Text = "예약") Or vNode.Level = 5
        Dim vExc As Boolean = vNode.Level = 4 And vNode.Text = "제외"

        mnuActionRes.Visible = vRes
        dmenuRes.Visible = vRes
        mnuActionExc.Visible = vExc
        dmenuExc.Visible = vExc
        Call subListSet()
    End Sub

    ''' <summary>
    ''' Lists the selected folder's entries: a "예약" folder its reservations, a "제외" folder its
    ''' excluded ranges (ip3 holds the starts, ip4 the ends), any other node its child nodes.
    ''' </summary>
    Private Sub subListSet()
        Dim vNode As TreeNode = tvLeft.SelectedNode
        Dim vGap As Integer

        lvMain.Items.Clear()
        If vNode.Level = 4 Then
            vdgView.RowFilter = "idx=" & vNode.Parent.Tag
            If vNode.Text = "예약" Then
                For Each vEntry As String In Split(vdgView(0).Item("value1").ToString, Chr(18))
                    If vEntry <> "" Then
                        Dim vAry() As String = Split(vEntry, "|")
                        lvMain.Items.Add(New ListViewItem({"[" & vAry(1) & "] " & vAry(0), vAry(2), vAry(3)}, 18))
                    End If
                Next
            Else
                Dim vPrefix As String = funPrefix(vdgView(0).Row)
                Dim vStart() As String = Split(vdgView(0).Item("ip3").ToString, "|")
                Dim vEnd() As String = Split(vdgView(0).Item("ip4").ToString, "|")
                For vGap = 0 To vStart.Length - 1
                    If vStart(vGap) <> "" Then
                        lvMain.Items.Add(New ListViewItem({vPrefix & vStart(vGap) & " - " & vPrefix & vEnd(vGap), "", "제외할 주소 범위"}, 5))
                    End If
                Next
            End If
            vdgView.RowFilter = ""
        Else
            For Each vChild As TreeNode In vNode.Nodes
                lvMain.Items.Add(vChild.Text, vChild.ImageIndex)
            Next
        End If
    End Sub

    Private Sub tvLeft_NodeMouseClick(sender As System.Object, e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvLeft.NodeMouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Selecting the node first sets which items the menu offers.
            tvLeft.SelectedNode = e.Node
            If dmenuRes.Available Or dmenuExc.Available Then
                dmenu.Show(tvLeft, e.Location)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the reservation dialog of the selected folder's scope, pidx being the scope's idx.
    ''' </summary>
    Private Sub dmenuRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dmenuRes.Click, mnuActionRes.Click
        Dim vScope As TreeNode = tvLeft.SelectedNode
        Do While vScope.Level > 3
            vScope = vScope.Parent
        Loop
        pidx = vScope.Tag
        If vScope.Parent.Text = "IPv4" Then
            frmPromV4.ShowDialog(Me)
        Else
            frmPromV6.ShowDialog(Me)
        End If
    End Sub

    Private Sub dmenuExc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dmenuExc.Click, mnuActionExc.Click
        pidx = tvLeft.SelectedNode.Parent.Tag
        frmAreaExtraV6.ShowDialog(Me)
        Call subListSet()
    End Sub

    Private Sub mnuFileClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the answer file: the header line, then one record per scope row.
    ''' </summary>
    Public Function funSaveExam()
        Dim vSaveFile As String = ""
        Dim vGap As Integer

        ' Each record is idx, Chr(16), then part, ip1 to ip4 and value1 separated by Chr(17), ending
        ' in CRLF; value1 keeps its Chr(18) between reservations.
        For vGap = 0 To vdgView.Table.Rows.Count - 1
            With vdgView.Table.Rows(vGap)
                Dim ary() As String = {vSaveFile, .Item("idx").ToString, Chr(16), .Item("part").ToString, Chr(17), .Item("ip1").ToString, Chr(17), .Item("ip2").ToString, Chr(17), .Item("ip3").ToString, Chr(17), .Item("ip4").ToString, Chr(17), .Item("value1").ToString, vbCrLf}
                vSaveFile = Join(ary, "")
            End With
        Next
        Return funWriteAnswer(vSaveFile)
    End Function
End Class
