''' <summary>
''' Properties of the log selected in frmMain.tvLeft. OK keeps the maximum size and the three
''' when-full options "|"-joined in the log's Prop row Value (e.g. "20480|1|0|0"), which is saved.
''' </summary>
Public Class frmProp
    Private Sub frmProp_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The name, file path and, for Setup, the default size all follow the tree node's text; any
    ''' text not listed counts as ForwardedEvents.
    ''' </summary>
    Private Sub frmProp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim vKind As String = frmMain.tvLeft.SelectedNode.Text
        Dim vName As String, vStr As String

        Select Case vKind
            Case "응용 프로그램"
                vName = "Application"
            Case "보안"
                vName = "Security"
            Case "시스템"
                vName = "System"
            Case "Setup"
                vName = "Setup"
                ' This is only a preset, because a saved Value read below overrides it.
                nudMax.Value = 1028
            Case Else
                vName = "ForwardedEvents"
        End Select
        Me.Text = "로그 속성 - " & vKind & " (유형: 관리)"
        lblFullName.Text = vName
        txtPath.Text = "%SystemRoot%\System32\Winevt\Logs\" & vName & ".evtx"

        ' The shared view is narrowed to this log's Prop row, then cleared at the end so other
        ' code sees every row again.
        vdgView.RowFilter = "part='Prop' and kind='" & vKind & "'"
        If vdgView.Count > 0 Then
            vStr = vdgView(0).Item("Value").ToString
            If vStr <> "" Then
                ' The fields are the size and then the three option flags; with fewer than four
                ' fields the indexing below throws.
                Dim vAry() As String = Split(vStr, "|")
                nudMax.Value = Val(vAry(0))
                rdoFull1.Checked = vAry(1) = "1"
                rdoFull2.Checked = vAry(2) = "1"
                rdoFull3.Checked = vAry(3) = "1"
            End If
        End If
        vdgView.RowFilter = ""
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Built in the order Load reads it back, so 20480 with the first option gives
        ' "20480|1|0|0".
        Dim ary() As String = {nudMax.Value.ToString, IIf(rdoFull1.Checked, "1", "0"), IIf(rdoFull2.Checked, "1", "0"), IIf(rdoFull3.Checked, "1", "0")}

        vdgView.RowFilter = "part='Prop' and kind='" & frmMain.tvLeft.SelectedNode.Text & "'"
        ' If the log has no Prop row, nothing is stored and the dialog still closes.
        If vdgView.Count > 0 Then
            vdgView(0).Item("Value") = Join(ary, "|")
        End If
        vdgView.RowFilter = ""
        Me.Close()
    End Sub
End Class
