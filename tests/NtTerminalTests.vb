Imports ntTerminal

Public Class NtTerminalTests
    Implements IDisposable

    Private Shared ReadOnly Property F As ntTerminal.My.MyProject.MyForms
        Get
            Return ntTerminal.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Row reads table row 0, which is the only connection row, as the first test checks.
    ''' </summary>
    Private Shared ReadOnly Property Row As DataRow
        Get
            Return ntTerminal.modName.vdgView.Table.Rows(0)
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Reset()
    End Sub

    ''' <summary>Starts the tool and opens the connection's dialog, which the code drives and closes.</summary>
    Private Shared Sub OpenDialog(ByVal code As Action(Of frmProp1))
        F.mdiMain.Show()
        ' Each dialog starts on tabP8 before the caller's code runs; the handler is set before the
        ' Properties click that opens the dialog.
        Ui.OnModal(Of frmProp1)(Sub(p)
                                    p.tabMain.SelectedTab = p.tabP8
                                    code(p)
                                End Sub)
        ' Properties acts on the selected list item, so the first item is selected first.
        F.frmMain.lvLevel1.Items(0).Selected = True
        F.frmMain.mnuActionProp.PerformClick()
    End Sub

    <Fact>
    Public Sub ListsTheConnectionAndConfirmsSeveralTabsIntoANewRow()
        Ui.WriteUserInfo(Ui.Header("E100", "07", "ntTerminal"))
        Ui.Run(Sub()
                   OpenDialog(Sub(p)
                                  Assert.Equal("RDP-Tcp 속성", p.Text)
                                  p.txtP13.Text = "원격 관리"
                                  p.comP15.SelectedIndex = 2
                                  p.chkP31.Checked = True
                                  p.comP33.SelectedIndex = 4
                                  ' SYSTEM, the entry shown first: 특정 권한 allowed.
                                  p.dgStep5.Rows(3).Cells(1).Value = True
                                  p.btnOk.PerformClick()
                              End Sub)
                   Dim item = F.frmMain.lvLevel1.Items(0)
                   Assert.Equal("RD 세션 호스트 구성: " & ntTerminal.modName.pNetname, F.frmMain.Text)
                   Assert.Equal({"RDP-Tcp", "Microsoft RDP 7.1", "tcp", "높음", "원격 관리"}, item.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))
                   ' The row exists only after OK; value3's leading "1|0|4|0|" carries the tick
                   ' and index set above.
                   Assert.Equal(1, ntTerminal.modName.vdgView.Table.Rows.Count)
                   Assert.Equal("0", CStr(item.Tag))
                   Assert.Equal("Microsoft RDP 7.1|RDP-Tcp|tcp|원격 관리|협상|높음|0", Row("value1"))
                   Assert.StartsWith("1|0|4|0|", CStr(Row("value3")))
                   ' value8 holds entries split by ChrW(18), each as name|four allow flags|four
                   ' deny flags.
                   Assert.StartsWith("SYSTEM|1,1,1,1|0,0,0,0" & ChrW(18), CStr(Row("value8")))
               End Sub)
    End Sub

    <Fact>
    Public Sub AddsAUserOnSecurityAndRemovesAnother()
        Ui.WriteUserInfo(Ui.Header("E100", "07", "ntTerminal"))
        Ui.Run(Sub()
                   OpenDialog(Sub(p)
                                  Ui.OnModal(Of frmUserGet)(Sub(u)
                                                                u.lvUser.Items(1).Selected = True
                                                                u.btnOk.PerformClick()
                                                            End Sub)
                                  p.btnStep5Add.PerformClick()
                                  ' The user picked in frmUserGet is added as the seventh entry,
                                  ' after the six shown by default.
                                  Dim added = p.lvStep51.Items(6)
                                  Assert.Equal("Guest", added.Text)
                                  Assert.Equal(0, added.ImageIndex)
                                  ' INTERRACTIVE is shown, then removed; Guest then shows its own flags.
                                  p.lvStep51.Items(5).Selected = True
                                  p.btnStep5Eject.PerformClick()
                                  added.Selected = True
                                  ' Guest has only the default flag allowed; ticking Rows(1),
                                  ' column 2, sets the second deny flag, giving "0,1,0,0".
                                  Assert.Equal({False, False, True, False}, p.dgStep5.Rows.Cast(Of DataGridViewRow).Select(Function(r) CBool(r.Cells(1).Value)))
                                  p.dgStep5.Rows(1).Cells(2).Value = True
                                  p.btnOk.PerformClick()
                              End Sub)
                   Dim v8 = CStr(Row("value8"))
                   Assert.DoesNotContain("INTERRACTIVE", v8)
                   Assert.EndsWith(ChrW(18) & "Guest|0,0,1,0|0,1,0,0", v8)
               End Sub)
    End Sub

    <Fact>
    Public Sub SavesOnCloseAndRestoresIntoTheDialog()
        Dim values = String.Join(ChrW(17), {"RD 세션 호스트 구성: SRV", "", "RDP-Tcp", "Microsoft RDP 7.1|RDP-Tcp|tcp|원격 관리|SSL(TLS 1.0)|높음|1", "0|||||0", "0|0|0|0|0|1|0", "1||", "0|1|0", "1|1|4|0|0|0|0|0|1|1|0|0", "0|0|0", "Administrator|0,1,1,0|0,0,0,1" & ChrW(18) & "Guest|0,0,1,0|0,1,0,0", "", "", "", ""})
        ' The same TagCheck result is both the loaded line and the expected saved line, so a load
        ' followed by a save must leave it unchanged.
        Dim record = ntTerminal.modName.TagCheck("0" & ChrW(16) & values)
        Ui.WriteUserInfo(Ui.Header("E100", "07", "ntTerminal"), record)
        Ui.Run(Sub()
                   OpenDialog(Sub(p)
                                  Assert.Equal("원격 관리", p.txtP13.Text)
                                  Assert.Equal("SSL(TLS 1.0)", p.comP14.SelectedItem)
                                  Assert.True(p.chkP16.Checked)
                                  Assert.Equal({"Administrator", "Guest"}, p.lvStep51.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                                  ' The first stored entry is shown with its own flags, not those of the default list's first.
                                  Assert.Equal({False, True, True, False}, p.dgStep5.Rows.Cast(Of DataGridViewRow).Select(Function(r) CBool(r.Cells(1).Value)))
                                  p.txtP13.Text = "버림"
                                  ' Cancel drops "버림", so the list keeps the restored text.
                                  p.btnCancel.PerformClick()
                              End Sub)
                   Assert.Equal("원격 관리", F.frmMain.lvLevel1.Items(0).SubItems(4).Text)
                   ' Closing frmMain directly saves and starts Timer1, as the menu does.
                   F.frmMain.Close()
                   Assert.True(F.mdiMain.Timer1.Enabled)
               End Sub)
        Dim lines = File.ReadAllLines("c:\icqatest\userdata\E100_07.ans")
        Assert.Equal(String.Join(ChrW(16), {"홍길동", "E100", "제 1회 모의시험", "07", "120", "ntTerminal", ""}), lines(0))
        Assert.Equal(record, lines(1))
    End Sub

    <Fact>
    Public Sub WithoutASelectionNothingOpens()
        Ui.WriteUserInfo(Ui.Header("E100", "07", "ntTerminal"))
        Ui.Run(Sub()
                   F.mdiMain.Show()
                   ' With no item selected, Properties leaves pidx as set here, and no dialog
                   ' opens, so no handler is needed.
                   ntTerminal.modName.pidx = "x"
                   F.frmMain.mnuActionProp.PerformClick()
                   Assert.Equal("x", ntTerminal.modName.pidx)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheLastSecurityEntryStays()
        Ui.WriteUserInfo(Ui.Header("E100", "07", "ntTerminal"))
        Ui.Run(Sub()
                   OpenDialog(Sub(p)
                                  ' Six removals from six defaults leave one entry, so the last
                                  ' removal is refused; Cancel then leaves the table with no row.
                                  For i = 1 To 6
                                      p.lvStep51.Items(0).Selected = True
                                      p.btnStep5Eject.PerformClick()
                                  Next
                                  Assert.Equal(1, p.lvStep51.Items.Count)
                                  p.btnCancel.PerformClick()
                              End Sub)
                   Assert.Equal(0, ntTerminal.modName.vdgView.Table.Rows.Count)
               End Sub)
    End Sub
End Class
