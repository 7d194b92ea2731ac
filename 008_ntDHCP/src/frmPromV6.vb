''' <summary>
''' Dialog for adding an IPv6 client reservation to one scope row of the shared view vdgView, then
''' showing it in frmMain's tree. Load and Add both filter vdgView to the row whose idx equals pidx,
''' use row 0, and clear RowFilter before leaving, so other users of the shared view see every row
''' again. Reservations are stored in that row's value1 column as records joined by Chr(18), each
''' holding five fields joined by "|". Closing the form disposes it.
''' </summary>
Public Class frmPromV6

    Private Sub frmPromV6_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub frmPromV6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        vdgView.RowFilter = "idx=" & pidx
        If vdgView.Count > 0 Then
            Dim pip As String = vdgView.Item(0).Item("IP1").ToString
            ' Drops the last character of IP1 to get the shown prefix, e.g. "fd00::" becomes
            ' "fd00:".
            pip = Microsoft.VisualBasic.Left(pip, Len(pip) - 1)
            lblIP.Text = pip
        End If
        vdgView.RowFilter = ""

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim pname, pEtc, pIP, pMac, pString, pIP6 As String
        pname = Trim(txtName.Text)
        pIP = Trim(txtIP.Text)
        pIP6 = lblIP.Text + pIP
        pMac = Trim(txtMac.Text)
        pEtc = Trim(txtEtc.Text)
        If pIP = "" Then
            MsgBox("올바른 IPv6 인터페이스 IP를 압력하십시오.", MsgBoxStyle.Exclamation, "DHCP")
            Exit Sub
        End If
        If pMac = "" Then
            MsgBox("고유 클라이언트 식별자 문자열이 잘못되었습니다.", MsgBoxStyle.Exclamation, "DHCP")
            Exit Sub
        End If
        If pEtc = "" Then
            MsgBox("IAID가 올바르지 않습니다.", MsgBoxStyle.Exclamation, "DHCP")
            Exit Sub
        End If
        If pname = "" Then
            MsgBox("클라이언트 이름이 잘못 되었습니다.", MsgBoxStyle.Exclamation, "DHCP")
            Exit Sub
        End If
        ' "|" is the field separator in stored records, so a name or description containing it
        ' would shift the fields on a later Split.
        If InStr(pname, "|") > 0 Or InStr(txtHelp.Text, "|") > 0 Then
            MsgBox("예약 이름 또는 설명에 '|' 문자를 사용할 수 없습니다.", MsgBoxStyle.Exclamation, "DHCP")
            Exit Sub
        End If

        '기존 저장 여부 확인
        Dim pcheck As Boolean = False

        '건수별 데이터 패키징
        pString = pname & "|" & pIP & "|" & pMac & "|" & Trim(txtHelp.Text) & "|" & pEtc

        vdgView.RowFilter = "idx=" & pidx
        If vdgView.Count > 0 Then

            ' An empty value1 means no reservations yet, so the new record is stored alone with no
            ' leading Chr(18).
            Dim pval As String = vdgView.Item(0).Item("value1").ToString
            If pval = "" Then
                pval = pString
            Else
                Dim plist() As String = Split(pval, Chr(18))
                Dim psub() As String
                Dim cidx As Integer
                For cidx = 0 To plist.Length - 1
                    ' Scanning stops at the first empty record, so records after an empty entry
                    ' are not checked.
                    If plist(cidx) = "" Then Exit For
                    psub = Split(plist(cidx), "|")
                    ' A clash on IP suffix, name or client identifier counts as a duplicate;
                    ' fields are compared as exact strings.
                    If pIP = psub(1) Or pname = psub(0) Or pMac = psub(2) Then
                        pcheck = True
                        Exit For
                    End If
                Next
                ' The record is appended even when a clash was found, but pval is only written
                ' back in the Else branch.
                pval = pval & Chr(18) & pString
            End If

            If pcheck = True Then
                MsgBox("지정한 IP 주소 또는 하드웨어 주소를 다른 클라이언트에서 사용하고 있습니다.", MsgBoxStyle.Exclamation, "DHCP")
            Else
                vdgView.Item(0).Item("value1") = pval

                Dim cNode As TreeNode = frmMain.tvLeft.SelectedNode
                Dim ptmp() As String = Split(pString, "|")
                Dim addnode As New TreeNode("[" & ptmp(1) & "] " & ptmp(0), 18, 18)
                ' The node key joins the row's idx and the reservation name, e.g. "3_host1".
                addnode.Name = vdgView.Item(0).Item("idx").ToString & "_" & ptmp(0)
                addnode.Tag = vdgView.Item(0).Item("part").ToString
                ' The new node goes under the selected node when it is the level-4 "예약" node,
                ' otherwise under its parent.
                If cNode.Level = 4 And cNode.Text = "예약" Then
                    cNode.Nodes.Add(addnode)
                Else
                    cNode.Parent.Nodes.Add(addnode)
                End If
                ' Moving the selection away and back raises the tree's selection events again for
                ' the same node.
                frmMain.tvLeft.SelectedNode = cNode.Parent
                frmMain.tvLeft.SelectedNode = cNode

            End If

        End If

        vdgView.RowFilter = ""

    End Sub

End Class
