Public Class frmMain
    ' The settings pages, in the order of the tree's nodes and of the answer records.
    Dim vPages() As Object = {New clsWebSiteHigh, New clsFTPSiteHigh, New clsWeb16}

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
    ''' Restores the saved pages: the key is the page's index, the value its title and then its
    ''' property values in declaration order, separated by Chr(17), each given to the property's
    ''' setter. Properties without a setter are skipped. The record after the pages holds the
    ''' connect-as text of 웹 사이트 추가 (frmAddWeb.lblUser).
    ''' </summary>
    Private Function funOpenExamInfo() As Boolean
        Dim vReturn As Boolean = False
        Dim vGap As Integer, vProp As Integer

        Try
            For vGap = 0 To pQKey.Length - 1
                If Val(pQKey(vGap)) = vPages.Length Then frmAddWeb.lblUser.Text = Mid(pQValue(vGap), InStr(pQValue(vGap), Chr(17)) + 1)
                If pQKey(vGap) <> "" And pQValue(vGap) <> "" And Val(pQKey(vGap)) < vPages.Length Then
                    Dim vObj As Object = vPages(Val(pQKey(vGap)))
                    Dim vProps() As Reflection.PropertyInfo = vObj.GetType().GetProperties()
                    Dim vAry() As String = Split(pQValue(vGap), Chr(17))
                    For vProp = 0 To vProps.Length - 1
                        If vProp + 1 < vAry.Length AndAlso vProps(vProp).CanWrite Then
                            vProps(vProp).SetValue(vObj, Convert.ChangeType(vAry(vProp + 1), vProps(vProp).PropertyType), Nothing)
                        End If
                    Next
                End If
            Next
            tvLeft.SelectedNode = tvLeft.Nodes(0)
            vReturn = True
        Catch ex As Exception
            vReturn = False
        End Try
        Return vReturn
    End Function

    Private Sub tvLeft_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvLeft.AfterSelect
        pgMain.SelectedObject = vPages(e.Node.Index)
    End Sub

    Private Sub btnAddWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddWeb.Click
        frmAddWeb.ShowDialog(Me)
    End Sub

    Private Sub mnuFileClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the answer file: the header line, then one record per page, its index, Chr(16), its
    ''' title and its property values in declaration order, separated by Chr(17); then one record
    ''' for 웹 사이트 추가, its title and its connect-as text.
    ''' </summary>
    Public Function funSaveExam()
        Dim vSaveFile As String = ""
        Dim vGap As Integer

        For vGap = 0 To vPages.Length - 1
            vSaveFile &= vGap & Chr(16) & tvLeft.Nodes(vGap).Text
            For Each vProp As Reflection.PropertyInfo In vPages(vGap).GetType().GetProperties()
                vSaveFile &= Chr(17) & CStr(vProp.GetValue(vPages(vGap), Nothing))
            Next
            vSaveFile &= vbCrLf
        Next
        vSaveFile &= vPages.Length & Chr(16) & frmAddWeb.Text & Chr(17) & frmAddWeb.lblUser.Text & vbCrLf
        Return funWriteAnswer(vSaveFile)
    End Function
End Class
