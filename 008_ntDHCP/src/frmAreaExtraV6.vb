''' <summary>
''' Lets the user add IP ranges to the vdgView row whose idx equals pidx. On load, both labels show
''' that row's ip1 without its last character. Add appends the trimmed start and end to ip3 and ip4,
''' so each index in ip3 pairs with the same index in ip4. Each handler filters the view to that row
''' and then clears the filter.
''' </summary>
Public Class frmAreaExtraV6

  Private Sub frmAreaExtraV6_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    Dispose()
  End Sub

  Private Sub frmAreaExtraV6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    vdgView.RowFilter = "idx=" & pidx
    If vdgView.Count > 0 Then
      Dim pstr As String = vdgView(0).Item("ip1").ToString
      lblIP1.Text = Strings.Left(pstr, Len(pstr) - 1)
      lblIP2.Text = lblIP1.Text
    End If
    vdgView.RowFilter = ""
  End Sub

  Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
    Close()
  End Sub

  Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
    Dim strIP1 As String = Trim(txtIp1.Text)
    Dim strIP2 As String = Trim(txtIP2.Text)

    ' A blank end makes a single-address range.
    If strIP2 = "" Then strIP2 = strIP1

    If Trim(strIP1) = "" Or Trim(strIP2) = "" Then
      MsgBox("IP 주소 범위가 전체 범위에 포함되지 않습니다.", vbExclamation)
      Exit Sub
    End If

    vdgView.RowFilter = "idx=" & pidx
    If vdgView.Count > 0 Then
      Dim pstr1 As String = vdgView(0).Item("ip3").ToString
      Dim pstr2 As String = vdgView(0).Item("ip4").ToString

      ' For example, ip3 "a" plus start "b" becomes "a|b".
      If pstr1 <> "" Then
        pstr1 = pstr1 & "|" & strIP1
        pstr2 = pstr2 & "|" & strIP2
      Else
        pstr1 = strIP1
        pstr2 = strIP2
      End If

      vdgView(0).Item("ip3") = pstr1
      vdgView(0).Item("ip4") = pstr2
    End If
    ' Clearing the filter lets the view show all rows again.
    vdgView.RowFilter = ""
  End Sub
End Class
