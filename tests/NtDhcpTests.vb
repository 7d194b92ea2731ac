Imports ntDHCP

Public Class NtDhcpTests
    Implements IDisposable

    ''' <summary>
    ''' My.Forms hands out one default instance per form type until it is disposed or set to
    ''' Nothing, so every F.frmMain in a test is the same window.
    ''' </summary>
    Private Shared ReadOnly Property F As ntDHCP.My.MyProject.MyForms
        Get
            Return ntDHCP.My.MyProject.Forms
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Reset()
    End Sub

    Private Shared Function R(ParamArray fields() As String) As String
        ' A saved record is field 0, then ChrW(16), then the rest joined by ChrW(17). For example,
        ' R("0", "IPv4", "a") gives "0" & ChrW(16) & "IPv4" & ChrW(17) & "a".
        Return fields(0) & ChrW(16) & String.Join(ChrW(17), fields.Skip(1))
    End Function

    ''' <summary>Starts the tool on a userinfo.inf holding the given earlier answers.</summary>
    Private Shared Sub Start(ParamArray answers() As String)
        ' The header's "E100" and "04" name the answer file that a close writes, E100_04.ans,
        ' which the save test reads back.
        Ui.WriteUserInfo(Ui.Header("E100", "04", "ntDHCP"), answers)
        Ui.Run(Sub() F.mdiMain.Show())
    End Sub

    ''' <summary>The tree node under DHCP > server: (0 = IPv4 or 1 = IPv6, scope, folder, entry).</summary>
    Private Shared Function Node(ParamArray path() As Integer) As TreeNode
        ' Nodes(0).Nodes(0) is the server node, and each index then steps one level down. For
        ' example, Node(1, 0, 1) is the IPv6 scope's second folder, and an index past the end
        ' throws ArgumentOutOfRangeException.
        Dim n As TreeNode = F.frmMain.tvLeft.Nodes(0).Nodes(0)
        For Each i In path
            n = n.Nodes(i)
        Next
        Return n
    End Function

    ''' <summary>Runs the code in the next modal dialog (which blocks the caller until it closes), then closes it.</summary>
    Private Shared Function Row(ByVal idx As Integer) As DataRow
        ' Row gives the shared view table's row idx: row 0 holds the IPv4 scope's fields and row 1
        ' the IPv6 scope's, as the assertions below read them.
        Return modName.vdgView.Table.Rows(idx)
    End Function

    <Fact>
    Public Sub NewReservationOnAnIPv4Scope()
        Start()
        Ui.Run(Sub()
                   F.frmMain.tvLeft.SelectedNode = Node(0, 0, 0)
                   ' The handler is registered before the menu click, since that click returns
                   ' only after the dialog has closed.
                   Ui.OnModal(Of frmPromV4)(Sub(d)
                                ' The dialog opens with the scope's first three octets already
                                ' filled in, so only the host part is new.
                                Assert.Equal("192.168.0.", d.ipA.Text)
                                d.txtName.Text = "pc1"
                                d.ipA.Text = "192.168.0.10"
                                d.txtMac.Text = "00-11-22-33-44-55"
                                d.txtHelp.Text = "개발"
                                d.btnAdd.PerformClick()
                                d.Close()
                            End Sub)
                   F.frmMain.dmenuRes.PerformClick()
                   ' value1 joins the reservation's fields with "|" in dialog order: name,
                   ' address, MAC, description, then a trailing flag.
                   Assert.Equal("pc1|192.168.0.10|00-11-22-33-44-55|개발|0", Row(0)("value1"))
                   Assert.Equal("[192.168.0.10] pc1", Node(0, 0, 0, 0).Text)
                   Assert.Equal("[192.168.0.10] pc1", F.frmMain.lvMain.Items(0).Text)
               End Sub)
        ' Ui.Messages collects every message box shown; empty means no input was refused.
        Assert.Empty(Ui.Messages)
    End Sub

    <Fact>
    Public Sub NewReservationOnAnIPv6Scope()
        Start()
        Ui.Run(Sub()
                   F.frmMain.tvLeft.SelectedNode = Node(1, 0, 0)
                   Ui.OnModal(Of frmPromV6)(Sub(d)
                                ' On IPv6 the prefix is only a label; txtIP takes the suffix, and
                                ' "10" is stored and shown as "[10]".
                                Assert.Equal("2001:db8::", d.lblIP.Text)
                                d.txtName.Text = "srv"
                                d.txtIP.Text = "10"
                                d.txtMac.Text = "000100011"
                                d.txtEtc.Text = "1"
                                d.btnAdd.PerformClick()
                                d.Close()
                            End Sub)
                   F.frmMain.mnuActionRes.PerformClick()
                   ' txtEtc lands in the fifth field, and the fourth is left empty, hence the
                   ' "||".
                   Assert.Equal("srv|10|000100011||1", Row(1)("value1"))
                   Assert.Equal("[10] srv", Node(1, 0, 0, 0).Text)
                   Assert.Equal("000100011", F.frmMain.lvMain.Items(0).SubItems(1).Text)
               End Sub)
        Assert.Empty(Ui.Messages)
    End Sub

    <Fact>
    Public Sub ExclusionRangeOnAnIPv6Scope()
        Start()
        Ui.Run(Sub()
                   F.frmMain.tvLeft.SelectedNode = Node(1, 0, 1)
                   ' On the exclusion folder the reservation menu is hidden, and only the
                   ' exclusion entry works.
                   Assert.False(F.frmMain.dmenuRes.Available)
                   Ui.OnModal(Of frmAreaExtraV6)(Sub(d)
                                d.txtIp1.Text = "100"
                                d.txtIP2.Text = "1ff"
                                d.btnAdd.PerformClick()
                                d.Close()
                            End Sub)
                   F.frmMain.dmenuExc.PerformClick()
                   ' ip3 and ip4 keep just the suffixes; the list joins each one to the prefix, as
                   ' in "2001:db8::100".
                   Assert.Equal("100", Row(1)("ip3"))
                   Assert.Equal("1ff", Row(1)("ip4"))
                   Assert.Equal("2001:db8::100 - 2001:db8::1ff", F.frmMain.lvMain.Items(0).Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingSavesEveryScopeAndARestartRestoresThem()
        Dim v4 = R("0", "IPv4", "192.168.0.1", "192.168.0.254", "", "", "pc1|192.168.0.10|aa||0")
        ' Exclusion starts and ends sit in separate fields and pair up by position: 100 with 1ff,
        ' and 200 with 2ff. That is why list item 1 reads "…::200 - …::2ff". Reservations are
        ' split by ChrW(18).
        Dim v6 = R("1", "IPv6", "2001:db8::1", "2001:db8::ffff:ffff:ffff:ffff", "100|200", "1ff|2ff", "a|10|d1||1" & ChrW(18) & "b|11|d2||2")
        Start(v4, v6)
        Ui.Run(Sub()
                   Assert.Equal("[192.168.0.10] pc1", Node(0, 0, 0, 0).Text)
                   Assert.Equal("[11] b", Node(1, 0, 0, 1).Text)
                   F.frmMain.tvLeft.SelectedNode = Node(1, 0, 1)
                   Assert.Equal("2001:db8::200 - 2001:db8::2ff", F.frmMain.lvMain.Items(1).Text)
                   F.frmMain.mnuFileClose.PerformClick()
                   ' Closing does not end at once; it turns on the MDI parent's Timer1, and the
                   ' answer file is already written by then.
                   Assert.True(F.mdiMain.Timer1.Enabled)
               End Sub)
        ' The saved file is the header line joined by ChrW(16), then each record exactly as it was
        ' loaded, then one empty line.
        Assert.Equal({String.Join(ChrW(16), {"홍길동", "E100", "제 1회 모의시험", "04", "120", "ntDHCP", ""}), v4, v6, ""},
                     File.ReadAllLines("c:\icqatest\userdata\E100_04.ans"))
    End Sub

    <Fact>
    Public Sub ABrokenSavedRecordStopsTheTool()
        ' "x" is not a valid record index, so loading shows the error and turns on Timer1, and the
        ' tool goes no further.
        Start(R("x", "IPv4", "", "", "", "", ""))
        Assert.Equal({"데이터 정보가 잘못되었습니다. 더이상 진행할 수 없습니다."}, Ui.Messages)
        Ui.Run(Sub() Assert.True(F.mdiMain.Timer1.Enabled))
    End Sub

    <Fact>
    Public Sub IPv4ReservationRefusesAnEmptyOctetAnEmptyMacAndAnAddressInUse()
        Start(R("0", "IPv4", "192.168.0.1", "192.168.0.254", "", "", "pc1|192.168.0.10|aa||0"))
        Ui.Run(Sub()
                   F.frmMain.tvLeft.SelectedNode = Node(0, 0, 0)
                   ' pidx is normally set by the menu; because the form is opened here with a
                   ' non-modal Show, it is set by hand, and the test can press Add three times.
                   modName.pidx = "0"
                   F.frmPromV4.Show()
                   F.frmPromV4.txtName.Text = "pc2"
                   F.frmPromV4.btnAdd.PerformClick()
                   F.frmPromV4.ipA.Text = "192.168.0.10"
                   F.frmPromV4.btnAdd.PerformClick()
                   F.frmPromV4.txtMac.Text = "bb"
                   F.frmPromV4.btnAdd.PerformClick()
               End Sub)
        Assert.Equal({"클라이언트 IP 주소가 잘못되었습니다.", "고유 클라이언트 식별자 문자열이 잘못되었습니다.",
                      "지정한 IP 주소 또는 하드웨어 주소를 다른 클라이언트에서 사용하고 있습니다."}, Ui.Messages)
        Ui.Run(Sub() Assert.Equal("pc1|192.168.0.10|aa||0", Row(0)("value1")))
    End Sub

    <Fact>
    Public Sub IPv6ReservationRefusesARepeatedAddress()
        ' The new entry differs in name and MAC but repeats suffix 10, and that alone is enough to
        ' refuse it.
        Start(R("1", "IPv6", "2001:db8::1", "", "", "", "a|10|d1||1"))
        Ui.Run(Sub()
                   F.frmMain.tvLeft.SelectedNode = Node(1, 0, 0)
                   modName.pidx = "1"
                   F.frmPromV6.Show()
                   F.frmPromV6.txtName.Text = "b"
                   F.frmPromV6.txtIP.Text = "10"
                   F.frmPromV6.txtMac.Text = "d2"
                   F.frmPromV6.txtEtc.Text = "2"
                   F.frmPromV6.btnAdd.PerformClick()
                   Assert.Equal("a|10|d1||1", Row(1)("value1"))
               End Sub)
        Assert.Equal({"지정한 IP 주소 또는 하드웨어 주소를 다른 클라이언트에서 사용하고 있습니다."}, Ui.Messages)
    End Sub

    <Fact>
    Public Sub ExclusionRefusesAnEmptyStart()
        Start()
        Ui.Run(Sub()
                   ' No tree node is selected; pidx "1" alone points the dialog at the IPv6 row,
                   ' which stays untouched because the start is empty.
                   modName.pidx = "1"
                   F.frmAreaExtraV6.Show()
                   F.frmAreaExtraV6.txtIP2.Text = "1ff"
                   F.frmAreaExtraV6.btnAdd.PerformClick()
                   Assert.Equal("", Row(1)("ip3"))
               End Sub)
        Assert.Equal({"IP 주소 범위가 전체 범위에 포함되지 않습니다."}, Ui.Messages)
    End Sub

    <Fact>
    Public Sub DnsOctetFieldsMoveOnAfterThreeDigitsAndBackOnBackspace()
        ' OnKeyUp is protected, so it is called through reflection to raise KeyUp the way a real
        ' key would.
        Dim keyUp = Sub(box As Control, k As Keys) GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {New KeyEventArgs(k)})
        Ui.Run(Sub()
                   Dim t = ntDNS.My.MyProject.Forms.frmTest
                   t.Show()
                   t.mtxtIP1.Focus()
                   t.mtxtIP1.Text = "192"
                   ' The box already holds three digits, so the key-up moves focus to the next
                   ' box; Back in the empty next box moves it back.
                   keyUp(t.mtxtIP1, Keys.D2)
                   Assert.True(t.mtxtIP2.Focused)
                   keyUp(t.mtxtIP2, Keys.Back)
                   Assert.True(t.mtxtIP1.Focused)
                   t.ipStep3A1.Text = "10.0.0.1"
                   Assert.Equal("10.0.0.1", t.ipStep3A1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub IpControlTakesTypedAddressesAndBackspaceGoesBack()
        Ui.Run(Sub()
                   Dim t = ntDNS.My.MyProject.Forms.frmTest
                   t.Show()
                   Dim fields = t.ipStep3A1.Controls.OfType(Of TextBox).OrderBy(Function(b) b.TabIndex).ToArray()
                   Dim type = Sub(keys As String)
                                  For Each c In keys
                                      ' Single throws unless exactly one box has focus, so each
                                      ' typed character checks where focus went.
                                      Dim box = fields.Single(Function(b) b.Focused)
                                      Dim e As New KeyPressEventArgs(c)
                                      GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {e})
                                      ' A key the control does not handle is inserted as typing
                                      ' would insert it; the "." keys are expected to be handled
                                      ' and move to the next box.
                                      If Not e.Handled Then box.SelectedText = c
                                  Next
                              End Sub
                   For Each address In {"192.168.1.20", "10.0.0.5"}
                       t.ipStep3A1.Text = ""
                       fields(0).Focus()
                       type(address)
                       Assert.Equal(address, t.ipStep3A1.Text)
                   Next
                   fields(3).Text = ""
                   type(ControlChars.Back)
                   Assert.True(fields(2).Focused)
                   Assert.Equal(1, fields(2).SelectionStart)
               End Sub)
    End Sub
End Class
