''' <summary>
''' Builds an in-memory user-account table and shows one account's summary. On load it fills the
''' pdgUser view from the embedded resUser text, merges records from pQKey/pQValue into it by name,
''' and shows the chosen account's picture, name, group and password state. The link labels hide
''' this form and open step forms, which share pdgUser and pStepB. subUserSet is public so the
''' summary can be redrawn for any idx. On closing, funSaveExam writes the changed rows to an .ans
''' file and re-enables the MDI parent's Timer1.
''' </summary>
Public Class frmMain
    Dim vSaveOk As Boolean

    ''' <summary>
    ''' Re-centers the form within mdiMain each time it is activated, such as when a step form hands
    ''' control back. Math.Round rounds halves to even: a width difference of 425 gives 212.5, which
    ''' becomes 212.
    ''' </summary>
    Private Sub frmMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Dim vLocation As New Point
        vLocation.X = Math.Round((mdiMain.Width - Me.Width) / 2, 0)
        vLocation.Y = Math.Round((mdiMain.Height - Me.Height) / 2, 0)
        Me.Location = vLocation
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' The answers are saved before Timer1 on the parent is turned back on, so the save prompt
        ' appears while the timer is still off.
        funSaveExam()
        mdiMain.Timer1.Enabled = True
    End Sub

    Private Sub frmmain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim vLocation As New Point
        Dim vOk As Boolean
        vLocation.X = Math.Round((mdiMain.Width - Me.Width) / 2, 0)
        vLocation.Y = Math.Round((mdiMain.Height - Me.Height) / 2, 0)
        ' Setting MdiParent makes the form a child window of mdiMain before it is placed and
        ' shown.
        Me.MdiParent = mdiMain
        Me.Location = vLocation
        frmTop.Show()

        vOk = funOpenExamInfo()
        If vOk = False Then
            MsgBox("데이터 정보가 잘못되었습니다. 더이상 진행할 수 없습니다.", MsgBoxStyle.Critical, "오류")
            ' On failure the timer is restored here, because FormClosing, which normally restores
            ' it, does not run when loading stops.
            mdiMain.Timer1.Enabled = True
            Exit Sub
        End If

        pStepB = False
    End Sub

    ''' <summary>
    ''' Returns True once the table has been built and the main account has been shown.
    ''' </summary>
    Private Function funOpenExamInfo() As Boolean
        Dim vOk As Boolean = False
        Dim vOk2 As Boolean
        Dim i, vMax, vMaxKey As Integer
        Dim vStr As String
        Dim vMainIdx As Integer
        Dim vDT As DataTable
        Dim vTxtUser As String = My.Resources.resUser.user
        Dim vArr(), vArr2() As String

        ' pdgUser is shared with other forms, so it is replaced with a fresh view and table on
        ' every load.
        pdgUser = New DataView
        vDT = New DataTable("User")
        vDT.Columns.Add("idx", Type.GetType("System.Int32"))
        vDT.Columns.Add("Name")
        vDT.Columns.Add("Group")
        vDT.Columns.Add("Pass")
        vDT.Columns.Add("Show", Type.GetType("System.Int32"))
        vDT.Columns.Add("Pic", Type.GetType("System.Int32"))
        vDT.Columns.Add("Edit", Type.GetType("System.Int32"))
        vDT.Columns.Add("Setup")
        pdgUser.Table = vDT

        vMax = 0
        ' Each CRLF-separated line of the resource is one account, with fields separated by
        ' ChrW(17) in this order: Name, Group, Pass, Show, Pic, Edit and an optional Setup.
        vArr = Split(vTxtUser, vbCrLf)

        For i = 0 To vArr.Length - 1
            ' Reading stops at the first blank line, so any lines after it are ignored. Because
            ' rows are added in order, idx always equals the row position.
            If vArr(i) = "" Then Exit For
            vArr2 = Split(vArr(i), ChrW(17))

            pdgUser.Table.Rows.Add()
            pdgUser.Table.Rows(i)("idx") = i
            pdgUser.Table.Rows(i)("Name") = vArr2(0)
            pdgUser.Table.Rows(i)("Group") = vArr2(1)
            pdgUser.Table.Rows(i)("Pass") = vArr2(2)
            ' Val turns missing or non-numeric text into 0.
            pdgUser.Table.Rows(i)("Show") = Val(vArr2(3))
            pdgUser.Table.Rows(i)("Pic") = Val(vArr2(4))
            pdgUser.Table.Rows(i)("Edit") = Val(vArr2(5))
            If vArr2.Length > 6 Then
                pdgUser.Table.Rows(i)("Setup") = vArr2(6)
            Else
                pdgUser.Table.Rows(i)("Setup") = ""
            End If


        Next

        ' vMaxKey is taken again once the default below replaces pQKey, so the default record
        ' is merged as well.
        vMaxKey = pQKey.Length
        vStr = ""
        If vMaxKey < 1 Then
            ' The trailing ChrW(17) leaves an empty seventh field, so Split yields seven parts and
            ' Setup becomes empty. Pass is empty, Show is 1, Pic is 1 and Edit is 0.
            vStr = "MyPC" & ChrW(17) & "Administrator" & ChrW(17) & ChrW(17) & "1" & ChrW(17) & "1" & ChrW(17) & "0" & ChrW(17)
        Else
            If pQKey(0) = "" Then
                vStr = "MyPC" & ChrW(17) & "Administrator" & ChrW(17) & ChrW(17) & "1" & ChrW(17) & "1" & ChrW(17) & "0" & ChrW(17)
            End If
        End If
        If vStr <> "" Then
            ' Split("0", vbCrLf) gives a one-element array {"0"}, so the default record is the
            ' only entry to merge.
            pQKey = Split("0", vbCrLf)
            pQValue = Split(vStr, vbCrLf)
            vMaxKey = pQKey.Length
        End If
        If vMaxKey > 0 Then
            For i = 0 To vMaxKey - 1
                If pQKey(i) <> "" Then
                    vArr = Split(pQValue(i), ChrW(17))
                    vOk = False
                    ' Single quotes in the name are doubled so the name stays a valid RowFilter
                    ' string literal.
                    pdgUser.RowFilter = "name='" & Replace(vArr(0), "'", "''") & "'"
                    If pdgUser.Count > 0 Then
                        '기존목록에 수정하기
                        vOk = True
                        pdgUser(0)("group") = vArr(1)
                        pdgUser(0)("pass") = vArr(2)
                        pdgUser(0)("Show") = Val(vArr(3))
                        pdgUser(0)("pic") = Val(vArr(4))
                        pdgUser(0)("edit") = Val(vArr(5))
                        If vArr.Length > 6 Then
                            pdgUser(0)("Setup") = vArr(6)
                        Else
                            pdgUser(0)("Setup") = ""
                        End If

                    End If
                    ' The filter is cleared before any row is appended, so a later filter does not
                    ' start from the narrowed view.
                    pdgUser.RowFilter = ""
                    If vOk = False Then
                        '이름이 같지 않으면 새로만들기
                        pdgUser.Table.Rows.Add()
                        ' A new row takes the next idx after the existing rows. With three rows
                        ' loaded from the resource, the appended row gets idx 3.
                        vMax = pdgUser.Table.Rows.Count
                        pdgUser.Table.Rows(vMax - 1)("idx") = vMax - 1
                        pdgUser.Table.Rows(vMax - 1)("Name") = vArr(0)
                        pdgUser.Table.Rows(vMax - 1)("Group") = vArr(1)
                        pdgUser.Table.Rows(vMax - 1)("Pass") = vArr(2)
                        pdgUser.Table.Rows(vMax - 1)("Show") = Val(vArr(3))
                        pdgUser.Table.Rows(vMax - 1)("pic") = Val(vArr(4))
                        pdgUser.Table.Rows(vMax - 1)("Edit") = Val(vArr(5))
                        If vArr.Length > 6 Then
                            pdgUser.Table.Rows(vMax - 1)("Setup") = vArr(6)
                        Else
                            pdgUser.Table.Rows(vMax - 1)("Setup") = ""
                        End If

                    End If

                End If
            Next
        End If

        ' The shown account is the first with Show=1 that is not deleted (Edit -1), or the first row
        ' if none is. At least one row must exist.
        pdgUser.RowFilter = "Show=1 AND Edit<>-1"
        If pdgUser.Count < 1 Then
            vMainIdx = Val(pdgUser.Table.Rows(0)("idx").ToString)
        Else
            vMainIdx = Val(pdgUser(0)("idx").ToString)
        End If
        pdgUser.RowFilter = ""

        ' The label keeps the main account's idx for other code to read.
        Me.lblMainidx.Text = vMainIdx

        subUserSet(vMainIdx)


        vOk = True
        Return vOk

    End Function

    Public Sub subUserSet(ByVal vidx As Integer)
        Dim vPic As Integer = 0

        ' The view is narrowed to the single row with this idx. If no row has it, nothing is
        ' updated.
        pdgUser.RowFilter = "idx=" & vidx
        If pdgUser.Count > 0 Then
            vPic = Val(pdgUser(0)("Pic").ToString)
            ' Pic is used as an index into imgList, so it must fall within the images stored
            ' there.
            Me.picMainUser.Image = Me.imgList.Images(vPic)

            Me.lblMainUserName.Text = pdgUser(0)("name").ToString
            ' The comparison ignores case, so "Guest" and "GUEST" also get the fixed guest text
            ' instead of their group.
            If LCase(pdgUser(0)("name").ToString) = "guest" Then
                Me.lblMainUserGroup.Text = "Guest 계정 사용 안 함"
            Else
                Me.lblMainUserGroup.Text = pdgUser(0)("Group").ToString
            End If

            ' With a password set, lblMain01 and lblMain02 are shown and lblMain00 is hidden.
            ' Without one, only lblMain00 is shown.
            If pdgUser(0)("Pass").ToString <> "" Then
                Me.lblMainUserPass.Text = "암호 사용"
                Me.lblMain00.Visible = False
                Me.lblMain01.Visible = True

                Me.lblMain02.Visible = True

            Else
                Me.lblMainUserPass.Text = ""
                Me.lblMain00.Visible = True
                Me.lblMain01.Visible = False
                Me.lblMain02.Visible = False


            End If

        End If
        ' The filter is cleared so that other users of the shared pdgUser see every row again.
        pdgUser.RowFilter = ""

    End Sub

    Public Function funSaveExam()

        Dim i, vMax As Integer
        Dim vOut As System.IO.TextWriter, vStr, vStr2, vFile As String
        vStr = ""
        ' The file name combines pExamID with pUserInfo(3). pDirUserData is joined to it directly,
        ' so it must end with a path separator.
        vFile = pExamID & "_" & pUserInfo(3) & ".ans"
        If System.IO.File.Exists(pDirUserData & vFile) = True Then
            Dim msgT As MsgBoxResult = MsgBox("이전에 작성한 답안이 존재 합니다. 덮어쓰기를 하시겠습니까?" & vbCrLf & "예(새로운 파일로 덮어쓰기), 아니오(기존 답안 파일 유지)", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question, "저장")

            ' No keeps the existing answer file, and nothing is written.
            If msgT = MsgBoxResult.No Then
                Return True
            End If
        End If

        vMax = pdgUser.Table.Rows.Count
        For i = 0 To vMax - 1
            ' Rows with Edit 0 are left out. This includes the default record built by
            ' funOpenExamInfo, unless it has been changed.
            If pdgUser.Table.Rows(i)("Edit") <> 0 Then
                ' Each line holds idx, then ChrW(16), then the seven fields separated by ChrW(17).
                ' For example, idx 2 gives a line that begins "2", ChrW(16), and then the name.
                vStr = vStr & pdgUser.Table.Rows(i)("idx").ToString & ChrW(16) & pdgUser.Table.Rows(i)("Name").ToString & ChrW(17) & pdgUser.Table.Rows(i)("Group").ToString & ChrW(17) & pdgUser.Table.Rows(i)("Pass").ToString & ChrW(17) & pdgUser.Table.Rows(i)("Show").ToString & ChrW(17) & pdgUser.Table.Rows(i)("Pic").ToString & ChrW(17) & pdgUser.Table.Rows(i)("Edit").ToString & ChrW(17) & pdgUser.Table.Rows(i)("Setup").ToString & vbCrLf
            End If
        Next
        vStr = TagCheck(vStr)
        ' The header line holds the four pUserInfo fields, pUseTime and pExamType, each followed
        ' by ChrW(16).
        vStr2 = pUserInfo(0) & ChrW(16) & pUserInfo(1) & ChrW(16) & pUserInfo(2) & ChrW(16) & pUserInfo(3) & ChrW(16) & pUseTime & ChrW(16) & pExamType & ChrW(16) & vbCrLf
        ' Passing False to the writer replaces any existing file instead of appending to it. The
        ' text is written as UTF-8.
        vOut = New System.IO.StreamWriter(pDirUserData & vFile, False, System.Text.Encoding.UTF8)
        vOut.WriteLine(vStr2 & vStr)
        vOut.Flush()
        vOut.Close()
        vOut = Nothing
        vSaveOk = True

        ' When the exam ID equals pAdmin, the saved file is opened in Notepad for inspection.
        If pExamID = pAdmin Then
            System.Diagnostics.Process.Start("notepad.exe", pDirUserData & vFile)
        End If
        Return True

    End Function

    Private Sub lblMain00_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblMain00.LinkClicked
        ' Each navigation link clears pStepB, hides this form and shows the matching step form,
        ' while keeping the shared data in memory.
        pStepB = False
        Me.Hide()
        frmStep9.Show()
    End Sub
    Private Sub lblMain01_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblMain01.LinkClicked
        pStepB = False
        Me.Hide()
        frmStep1.Show()
    End Sub
    Private Sub lblMain02_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblMain02.LinkClicked
        pStepB = False
        Me.Hide()
        frmStep2.Show()
    End Sub
    Private Sub lblMain03_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblMain03.LinkClicked
        pStepB = False
        Me.Hide()
        frmStep3.Show()
    End Sub
    Private Sub lblMain04_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblMain04.LinkClicked
        pStepB = False
        Me.Hide()
        frmStep4.Show()
    End Sub
    Private Sub lblMain05_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblMain05.LinkClicked
        pStepB = False
        Me.Hide()
        frmStep5.Show()
    End Sub

    Private Sub lblMain06_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblMain06.LinkClicked
        pStepB = False
        Me.Hide()
        frmStep6.Show()
    End Sub

    Private Sub lblMain07_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblMain07.LinkClicked
        ' frmUserSet opens as a modal dialog owned by this form, so this form is not hidden.
        frmUserSet.ShowDialog(Me)
    End Sub

End Class
