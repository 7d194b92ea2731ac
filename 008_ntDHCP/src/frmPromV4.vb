''' <summary>
''' Adds a reservation entry to the vdgView row whose idx equals pidx, and prefills the IP box from
''' that row's IP1 value when the form loads. On Add, the inputs are checked and turned into one
''' pipe-delimited record. The record is appended to the row's value1 field, where records are
''' separated by Chr(18), unless an existing record already uses the same IP or MAC. A saved record
''' also gets a node in frmMain.tvLeft. Both handlers set RowFilter to select the row and clear it
''' again afterwards.
''' </summary>
Public Class frmPromV4
    Private Sub frmPromV4_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub frmPromV4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim vs1 As String, ar1() As String


        vdgView.RowFilter = "idx=" & pidx
        If vdgView.Count > 0 Then
            vs1 = vdgView(0).Item("IP1").ToString
            ar1 = Split(vs1, ".")
            ar1(3) = ""
            ipA.Text = Join(ar1, ".")
        End If
        vdgView.RowFilter = ""
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim aa1 As Integer, cover As Boolean, vs1 As String, ar1() As String, vsName As String, vsIP As String, vsMac As String, _
            type As Integer, vsQ As String, vsQr As String, ar2() As String, xlast As TreeNode, xnew As TreeNode, _
            ar3() As String

        vsName = Trim(txtName.Text)
        vsIP = ipA.Text
        vsMac = Trim(txtMac.Text)
        ar1 = Split(vsIP, ".")
        For aa1 = 0 To ar1.Length - 1
            ' Any empty part fails, so the untouched prefill "10.0.0." is rejected until the last
            ' octet is entered.
            If ar1(aa1) = "" Then
                MsgBox("클라이언트 IP 주소가 잘못되었습니다.", MsgBoxStyle.Exclamation, "DHCP")
                Exit Sub
            End If
        Next aa1

        If vsMac = "" Then
            MsgBox("고유 클라이언트 식별자 문자열이 잘못되었습니다.", MsgBoxStyle.Exclamation, "DHCP")
            Exit Sub
        End If

        If InStr(vsName, "|") > 0 Or InStr(txtHelp.Text, "|") > 0 Then
            MsgBox("예약 이름 또는 설명에 '|' 문자를 사용할 수 없습니다.", MsgBoxStyle.Exclamation, "DHCP")
            Exit Sub
        End If

        If rdo1.Checked Then
            type = 0
        ElseIf rdo2.Checked Then
            type = 1
        Else
            type = 2
        End If
        cover = False ' 중복 확인
        ' The record layout is name|IP|MAC|description|type, with type 0, 1 or 2 taken from the
        ' radio buttons; '|' was rejected above because it is the field separator.
        vsQ = vsName & "|" & vsIP & "|" & vsMac & "|" & Trim(txtHelp.Text) & "|" & type ' 쿼리 첨가
        vdgView.RowFilter = "idx=" & pidx
        If vdgView.Count > 0 Then
            vsQr = vdgView(0).Item("value1").ToString '기존에 입력된 값
            If vsQr <> "" Then
                ar2 = Split(vsQr, Chr(18))
                For aa1 = 0 To ar2.Length - 1
                    ' Scanning stops at the first empty segment.
                    If ar2(aa1) = "" Then Exit For
                    vs1 = ar2(aa1)
                    ar3 = Split(vs1, "|")
                    ' Index 1 holds the IP and index 2 the MAC, so a match on either one blocks
                    ' the add.
                    If vsIP = ar3(1) Or vsMac = ar3(2) Then
                        cover = True
                        Exit For
                    End If
                Next aa1
                ' The new record is appended even when a duplicate was found, but value1 is
                ' written only when cover is False.
                vsQr = vsQr & Chr(18) & vsQ
            Else
                vsQr = vsQ
            End If

            If cover Then
                MsgBox("지정한 IP 주소 또는 하드웨어 주소를 다른 클라이언트에서 사용하고 있습니다.", MsgBoxStyle.Exclamation, "DHCP")
            Else '중복없을 때
                vdgView(0).Item("value1") = vsQr

                ' tree view
                xlast = frmMain.tvLeft.SelectedNode  ' 선택된 노드
                ar3 = Split(vsQ, "|")
                xnew = New TreeNode("[" & ar3(1) & "] " & ar3(0), 18, 18)
                xnew.Name = vdgView(0).Item("idx").ToString & "_" & ar3(0)
                xnew.Tag = vdgView(0).Item("part").ToString

                ' A level-4 node with this text takes the new node as a child; for any other
                ' selection, the new node goes under the selected node's parent.
                If xlast.Level = 4 And xlast.Text = "예약" Then
                    xlast.Nodes.Add(xnew)
                Else
                    xlast.Parent.Nodes.Add(xnew)
                End If
                ' Moving the selection away and back makes the TreeView raise its selection events
                ' for xlast again.
                frmMain.tvLeft.SelectedNode = xlast.Parent
                frmMain.tvLeft.SelectedNode = xlast
            End If
        End If
        vdgView.RowFilter = ""
    End Sub

End Class
