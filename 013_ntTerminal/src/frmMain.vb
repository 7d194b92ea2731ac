''' <summary>
''' The main window: the list of connections (lvLevel1) and the shared table vdgView that holds one
''' row per connection whose properties were confirmed in frmProp1.
''' </summary>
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
        vResult = funOpenExamInfo()
        If vResult = False Then
            MsgBox("데이터 정보가 잘못되었습니다. 더이상 진행할 수 없습니다.", MsgBoxStyle.Critical, "오류")
            mdiMain.Timer1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Builds the connection table, lists the connection and restores the saved rows into both.
    ''' Returns False if any step throws.
    ''' </summary>
    Private Function funOpenExamInfo() As Boolean
        Dim vReturn As Boolean = False
        Dim vCount As Integer, vGap As Integer, vCol As Integer
        Dim vRidx As Integer

        pNetname = My.Computer.Name
        Me.Text = "RD 세션 호스트 구성: " & pNetname

        vdgView = New DataView
        Dim vdt As New DataTable("Terminal")
        vdt.Columns.Add("idx", Type.GetType("System.Int32"))
        vdt.Columns.Add("part")
        vdt.Columns.Add("kind")
        vdt.Columns.Add("name")
        For vCol = 1 To 8
            vdt.Columns.Add("value" & vCol)
        Next
        For vCol = 1 To 4
            vdt.Columns.Add("Set" & vCol)
        Next
        vdgView.Table = vdt
        Try
            Dim vItems() As String = {"RDP-Tcp", "Microsoft RDP 7.1", "tcp", "클라이언트 호환 가능", ""}
            lvLevel1.Items.Add(New ListViewItem(vItems))

            vCount = pQKey.Length
            For vGap = 0 To vCount - 1
                If pQKey(vGap) <> "" And pQValue(vGap) <> "" Then
                    ' Fields follow funSaveExam: part, kind, name, value1 to value8, Set1 to Set4.
                    ' A row's idx is its position, as frmProp1 gives new rows.
                    Dim vAry() As String = Split(pQValue(vGap), Chr(17))
                    vdt.Rows.Add()
                    vRidx = vdt.Rows.Count
                    vdt.Rows(vRidx - 1)("idx") = vRidx - 1
                    For vCol = 1 To vdt.Columns.Count - 1
                        vdt.Rows(vRidx - 1)(vCol) = vAry(vCol - 1)
                    Next
                    For Each vItem As ListViewItem In lvLevel1.Items
                        If vItem.Text = vAry(2) Then
                            ' The list shows Value1's encryption (field 5) and description (field 3).
                            Dim vStr1() As String = Split(vAry(3), "|")
                            vItem.SubItems(3).Text = vStr1(5)
                            vItem.SubItems(4).Text = vStr1(3)
                            vItem.Tag = vRidx - 1
                        End If
                    Next
                End If
            Next
            vReturn = True
        Catch ex As Exception
            vReturn = False
        End Try
        Return vReturn
    End Function

    Private Sub mnuFileClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileClose.Click
        Me.Close()
    End Sub

    Private Sub mnuActionProp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuActionProp.Click, lvLevel1.MouseDoubleClick
        If lvLevel1.SelectedItems.Count > 0 Then
            ' The item Tag holds the idx of the connection's row; with no row yet it is Nothing,
            ' which gives "", so frmProp1 appends one on 확인.
            pidx = CStr(lvLevel1.SelectedItems(0).Tag)
            frmProp1.ShowDialog(Me)
        End If
    End Sub

    ''' <summary>
    ''' Writes the answer file, one record per row. Names are appended directly to pDirUserData, so
    ''' it must end with a path separator.
    ''' </summary>
    Public Function funSaveExam()
        Dim vSaveFile As String = ""
        Dim vCount As Integer, vGap As Integer, vCol As Integer

        ' Each record is idx, Chr(16), then part through Set4 separated by Chr(17), ending in CRLF.
        ' funOpenExamInfo splits on Chr(17), so no field may contain that character.
        vCount = vdgView.Table.Rows.Count
        For vGap = 0 To vCount - 1
            With vdgView.Table.Rows(vGap)
                vSaveFile &= .Item("idx").ToString & Chr(16) & .Item("part").ToString
                For vCol = 2 To vdgView.Table.Columns.Count - 1
                    vSaveFile &= Chr(17) & .Item(vCol).ToString
                Next
                vSaveFile &= vbCrLf
            End With
        Next
        Return funWriteAnswer(vSaveFile)
    End Function
End Class
