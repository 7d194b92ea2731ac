''' <summary>
''' Shows the items of one setup menu, the rows of pdgView whose kindsort equals pStep, as a column
''' of name and value labels with help text for the selected item. Load builds the labels, records
''' the item count in pMenuSubN and restores the last selection from pR2. Up and Down move the
''' selection through subItemFocus. The value keys step an item through its ValueList by
''' subValueChange, which writes the new value back into the DataRow. Escape returns to frmMain.
''' </summary>
Public Class frmBiosSub
    Dim vRows() As DataRow   '-- 이 메뉴(pStep)의 항목 행
    Dim vValue() As Label    '-- 항목 값 라벨

    Public Sub New()
        InitializeComponent()
        Me.MdiParent = mdiMain '-- 보이기 전에 MDI 자식으로
    End Sub

    '-------------------------------------------------------
    '-- Class Name : Load
    '-- pStep 메뉴의 항목(kindsort=pStep)을 출력하고 지난번 선택 항목(pR2)을 선택한다
    '-------------------------------------------------------
    Private Sub frmBiosSub_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Location = New Point(CInt(Math.Round(((mdiMain.Width - Me.Width) / 2), 0)), CInt(Math.Round(((mdiMain.Height - Me.Height) / 2), 0))) '-- 화면의 중앙
        pdgView.RowFilter = "kindsort=" & pStep
        ' Both arrays are sized to the filtered count. The rows are taken before the filter is
        ' cleared, so each vRows entry still refers to the same DataRow afterwards.
        ReDim vRows(pdgView.Count - 1)
        ReDim vValue(pdgView.Count - 1)
        Dim i As Integer
        For i = 0 To vRows.Length - 1
            vRows(i) = pdgView(i).Row
            Dim vName As New Label
            ' Rows sit 30 pixels apart in panSub; for example, item 2 is placed at y = 60.
            vName.SetBounds(0, i * 30, 290, 24)
            vName.TextAlign = ContentAlignment.MiddleLeft
            vName.Text = vRows(i)("Cate1").ToString & "  " & vRows(i)("Cate2").ToString
            vValue(i) = New Label
            vValue(i).SetBounds(300, i * 30, 210, 24)
            vValue(i).TextAlign = ContentAlignment.MiddleLeft
            panSub.Controls.Add(vName)
            panSub.Controls.Add(vValue(i))
        Next
        lblTitle.Text = vRows(0)("kind").ToString
        pdgView.RowFilter = ""
        ' pStep counts menus from 1, so menu 1 uses slot 0 of pMenuSubN and pR2.
        pMenuSubN(pStep - 1) = vRows.Length
        Call subItemFocus(pR2(pStep - 1))
    End Sub

    '-------------------------------------------------------
    '-- Class Name : subItemFocus()
    '-- vIndex :: 항목 번호(0부터)
    '-- 값을 다시 출력하고 항목을 선택 표시하며 도움말을 출력한다
    '-------------------------------------------------------
    Private Sub subItemFocus(ByVal vIndex As Integer)
        Dim i As Integer
        For i = 0 To vValue.Length - 1
            vValue(i).Text = vRows(i)("ValueChange").ToString
            If vRows(i)("ValueList").ToString <> "" Then vValue(i).Text = "[" & vValue(i).Text & "]"
            vValue(i).BackColor = panSub.BackColor
        Next
        vValue(vIndex).BackColor = Color.Red
        pR2(pStep - 1) = vIndex
        lblHelp.Text = DeTagCheck(vRows(vIndex)("help").ToString)
    End Sub

    '-------------------------------------------------------
    '-- Class Name : subValueChange()
    '-- vIndex :: 항목 번호, vMove :: 1 다음 값, -1 이전 값
    '-- ValueList("|"로 나눈 값 목록)에서 값을 바꾼다. 목록이 없는 항목(날짜, 시간, 온도)은 보기만 한다
    '-------------------------------------------------------
    Private Sub subValueChange(ByVal vIndex As Integer, ByVal vMove As Integer)
        Dim vList() As String = Split(vRows(vIndex)("ValueList").ToString, "|")
        ' An empty ValueList splits into a single empty entry, so items without a list stop here.
        If vList(0) = "" Then Exit Sub
        Dim vNo As Integer = Array.IndexOf(vList, vRows(vIndex)("ValueChange").ToString) + vMove
        ' Adding the length before Mod keeps the index in range in both directions. In a two-value
        ' list, stepping back from index 0 gives (-1 + 2) Mod 2 = 1, and stepping on from index 1
        ' gives (2 + 2) Mod 2 = 0. A value not in the list has IndexOf -1, so the next step lands
        ' on the first entry.
        vRows(vIndex)("ValueChange") = vList((vNo + vList.Length) Mod vList.Length)
        Call subItemFocus(vIndex)
    End Sub

    Private Sub frmBiosSub_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Dim vIndex As Integer = pR2(pStep - 1)
        Select Case e.KeyCode
            Case Keys.Up
                If vIndex > 0 Then subItemFocus(vIndex - 1)
            Case Keys.Down
                If vIndex < vRows.Length - 1 Then subItemFocus(vIndex + 1)
            Case Keys.Enter, Keys.Add, Keys.Oemplus, Keys.PageUp
                Call subValueChange(vIndex, 1)
            Case Keys.Subtract, Keys.OemMinus, Keys.PageDown
                Call subValueChange(vIndex, -1)
            Case Keys.Escape '-- 메인 메뉴로
                Me.Close()
                frmMain.Show()
                frmMain.Focus()
        End Select
    End Sub
End Class
