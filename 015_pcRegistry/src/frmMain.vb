Public Class frmMain
    ' One entry per value of regdata.txt, in file order: key, name, type, data, and the data as shipped.
    Dim vReg As New List(Of String())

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
    ''' Reads the shipped keys and values into vReg and the key tree, then applies the saved answers
    ''' (idx, Chr(16), key, name and data separated by Chr(17)) to the values they name.
    ''' </summary>
    Private Function funOpenExamInfo() As Boolean
        Dim vReturn As Boolean = False
        Dim vGap As Integer

        Try
            Dim vReader As New IO.StreamReader(GetType(frmMain).Assembly.GetManifestResourceStream("regdata.txt"), System.Text.Encoding.UTF8)
            Dim vLines() As String = Split(vReader.ReadToEnd(), vbLf)
            vReader.Close()
            For Each vLine As String In vLines
                Dim vAry() As String = Split(Replace(vLine, vbCr, ""), vbTab)
                If vAry.Length = 4 Then
                    funNode(vAry(0))
                    vReg.Add({vAry(0), vAry(1), vAry(2), vAry(3), vAry(3)})
                End If
            Next

            For vGap = 0 To pQKey.Length - 1
                If pQKey(vGap) <> "" And pQValue(vGap) <> "" Then
                    Dim vAry() As String = Split(pQValue(vGap), Chr(17))
                    Dim vIdx As Integer = Val(pQKey(vGap))
                    If vAry.Length > 2 And vIdx < vReg.Count Then
                        If vReg(vIdx)(0) = vAry(0) And vReg(vIdx)(1) = vAry(1) Then
                            vReg(vIdx)(3) = vAry(2)
                        End If
                    End If
                End If
            Next

            tvKey.Nodes(0).Expand()
            tvKey.SelectedNode = tvKey.Nodes(0)
            vReturn = True
        Catch ex As Exception
            vReturn = False
        End Try
        Return vReturn
    End Function

    ''' <summary>
    ''' The tree node of a key path such as "HKEY_CURRENT_USER\Control Panel", made with its parents
    ''' under 컴퓨터 when missing. A node's Name is its full path.
    ''' </summary>
    Private Function funNode(ByVal vKey As String) As TreeNode
        Dim vFound() As TreeNode = tvKey.Nodes(0).Nodes.Find(vKey, True)
        Dim vPos As Integer = InStrRev(vKey, "\")

        If vFound.Length > 0 Then
            Return vFound(0)
        ElseIf vPos > 0 Then
            Return funNode(Strings.Left(vKey, vPos - 1)).Nodes.Add(vKey, Mid(vKey, vPos + 1))
        Else
            Return tvKey.Nodes(0).Nodes.Add(vKey, vKey)
        End If
    End Function

    ''' <summary>
    ''' Lists the values of the selected key; each item's Tag is its index in vReg.
    ''' </summary>
    Private Sub tvKey_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvKey.AfterSelect
        Dim vGap As Integer

        lvEx.Items.Clear()
        For vGap = 0 To vReg.Count - 1
            If vReg(vGap)(0) = e.Node.Name Then
                Dim vItem As New ListViewItem({vReg(vGap)(1), vReg(vGap)(2), vReg(vGap)(3)})
                vItem.Tag = vGap
                lvEx.Items.Add(vItem)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Opens 문자열 편집 on the selected value; with no selection pRow is -1 and frmEdit6 cancels
    ''' itself. On OK frmEdit6 has written the new data into the list, which is kept in vReg.
    ''' </summary>
    Private Sub mnuEditModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditModify.Click, lvEx.DoubleClick
        If lvEx.SelectedItems.Count > 0 Then
            pRow = lvEx.SelectedItems(0).Index
        Else
            pRow = -1
        End If
        If pRow >= 0 AndAlso lvEx.Items(pRow).SubItems(1).Text <> "REG_SZ" Then
            MsgBox("출제 의도상 기능이 제한 됩니다.", MsgBoxStyle.Information, "기능 제한")
            Exit Sub
        End If
        If frmEdit6.ShowDialog(Me) = DialogResult.OK Then
            vReg(lvEx.Items(pRow).Tag)(3) = lvEx.Items(pRow).SubItems(2).Text
        End If
    End Sub

    Private Sub mnuFileClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the answer file: the header line, then one record per value whose data differs from
    ''' the shipped data.
    ''' </summary>
    Public Function funSaveExam()
        Dim vSaveFile As String = ""
        Dim vGap As Integer

        For vGap = 0 To vReg.Count - 1
            If vReg(vGap)(3) <> vReg(vGap)(4) Then
                vSaveFile &= vGap & Chr(16) & vReg(vGap)(0) & Chr(17) & vReg(vGap)(1) & Chr(17) & vReg(vGap)(3) & vbCrLf
            End If
        Next
        Return funWriteAnswer(vSaveFile)
    End Function
End Class
