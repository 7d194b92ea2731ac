Imports System.Reflection
Imports pcUserAdd

''' <summary>
''' Tests for the user accounts tool; each test writes question 04 answers, works through the link
''' labels and step forms, and SaveAndRead closes the main window to save and read the result.
''' </summary>
Public Class PcUserAddTests
    Implements IDisposable

    Private Shared ReadOnly Property F As pcUserAdd.My.MyProject.MyForms
        Get
            Return pcUserAdd.My.MyProject.Forms
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Reset()
    End Sub

    ''' <summary>A saved account line: idx␐Name␑Group␑Pass␑Show␑Pic␑Edit␑Setup.</summary>
    Private Shared Function Rec(ByVal idx As Integer, ParamArray fields() As String) As String
        ' For example Rec(0, "MyPC", "Administrator", "pw", "1", "2", "2", "") ends with ChrW(17)
        ' because of the empty Setup field.
        Return idx & ChrW(16) & String.Join(ChrW(17), fields)
    End Function

    Private Shared Sub WriteUserInfo(ParamArray answerLines() As String)
        Ui.WriteUserInfo(Ui.Header("E100", "04", "pcUserAdd"), answerLines)
    End Sub

    ''' <summary>Clicks a link as the user does (a LinkLabel has no PerformClick).</summary>
    Private Shared Sub Click(ByVal link As LinkLabel)
        ' Reflection calls the protected OnLinkClicked with the label's first link, raising
        ' LinkClicked as a real click would.
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    ''' <summary>Closes the 사용자 계정 window, which saves, and returns the saved records after the header.</summary>
    Private Shared Function SaveAndRead() As String()
        Ui.Run(Sub() F.frmMain.Close())
        ' Skip(1) drops the header; blank lines are removed.
        Return File.ReadAllLines("c:\icqatest\userdata\E100_04.ans").Skip(1).Where(Function(l) l <> "").ToArray()
    End Function

    <Fact>
    Public Sub RestoresSavedAccountsAndSavesThemAgain()
        Dim mine = Rec(0, "MyPC", "Administrator", "pw", "1", "2", "2", "")
        Dim added = Rec(2, "Kim", "표준 사용자", "", "0", "3", "2", "")
        WriteUserInfo(mine, added)
        Ui.Run(Sub()
                   F.mdiMain.Show()
                   Assert.True(F.frmMain.Visible)
                   Assert.Equal("MyPC", F.frmMain.lblMainUserName.Text)
                   Assert.Equal("Administrator", F.frmMain.lblMainUserGroup.Text)
                   ' A non-empty Pass shows 암호 사용, and the remove-password link lblMain00 is
                   ' hidden.
                   Assert.Equal("암호 사용", F.frmMain.lblMainUserPass.Text)
                   Assert.False(F.frmMain.lblMain00.Visible)
                   ' Two saved accounts (idx 0 and 2) are restored alongside a third row, so
                   ' pdgUser has three rows while only the two saved lines are written back.
                   Assert.Equal(3, modName.pdgUser.Count)
               End Sub)
        Assert.Equal({mine, added}, SaveAndRead())
        Assert.Equal(String.Join(ChrW(16), {"홍길동", "E100", "제 1회 모의시험", "04", "120", "pcUserAdd", ""}), File.ReadAllLines("c:\icqatest\userdata\E100_04.ans")(0))
        Ui.Run(Sub() Assert.True(F.mdiMain.Timer1.Enabled))
    End Sub

    <Fact>
    Public Sub AnEmptyFirstKeyAmongSeveralStartsWithTheDefaultAccount()
        ' The first line's key before ChrW(16) is empty, so the tool must start with its default
        ' account MyPC.
        WriteUserInfo(ChrW(16) & "x", Rec(2, "Kim", "표준 사용자", "", "1", "3", "2", ""))
        Ui.Run(Sub()
                   F.mdiMain.Show()
                   Assert.Equal("MyPC", F.frmMain.lblMainUserName.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChangesThePassword()
        WriteUserInfo(Rec(0, "MyPC", "Administrator", "old", "1", "1", "2", ""))
        Ui.Run(Sub()
                   F.mdiMain.Show()
                   Click(F.frmMain.lblMain01)
                   Assert.False(F.frmMain.Visible)
                   Assert.Equal("MyPC", F.frmStep1.lblStep1Name.Text)
                   ' The first box has spaces around new and the second has none; the password is
                   ' accepted and saved as new.
                   F.frmStep1.txtStep102.Text = " new "
                   F.frmStep1.txtStep103.Text = "new"
                   F.frmStep1.picStep1Next.PerformClick()
                   Assert.True(F.frmMain.Visible)
               End Sub)
        Assert.Equal({Rec(0, "MyPC", "Administrator", "new", "1", "1", "2", "")}, SaveAndRead())
    End Sub

    <Fact>
    Public Sub EmptyOrUnequalPasswordsAreRefused()
        WriteUserInfo(Rec(0, "MyPC", "Administrator", "old", "1", "1", "2", ""))
        Ui.Run(Sub()
                   F.mdiMain.Show()
                   Click(F.frmMain.lblMain01)
                   F.frmStep1.txtStep102.Text = "a"
                   ' Next with only the first box filled gives the first message; with an unequal
                   ' second box it gives the second; the form stays open and the password stays
                   ' old.
                   F.frmStep1.picStep1Next.PerformClick()
                   F.frmStep1.txtStep103.Text = "b"
                   F.frmStep1.picStep1Next.PerformClick()
                   Assert.Equal({"암호를 변경할 수 없습니다.", "입력한 암호가 일치하지 않습니다. 두 입력한에 새 암호를 다시 입력하십시오."}, Ui.Messages)
                   Assert.True(F.frmStep1.Visible)
                   Assert.Equal("old", modName.pdgUser.Table.Rows(0)("Pass"))
               End Sub)
    End Sub

    <Fact>
    Public Sub RemovesThePassword()
        WriteUserInfo(Rec(0, "MyPC", "Administrator", "old", "1", "1", "2", ""))
        Ui.Run(Sub()
                   F.mdiMain.Show()
                   Click(F.frmMain.lblMain02)
                   ' Removing the password shows lblMain00 again, clears the password label and
                   ' saves an empty Pass field.
                   F.frmStep2.picStep2Next.PerformClick()
                   Assert.True(F.frmMain.lblMain00.Visible)
                   Assert.Equal("", F.frmMain.lblMainUserPass.Text)
               End Sub)
        Assert.Equal({Rec(0, "MyPC", "Administrator", "", "1", "1", "2", "")}, SaveAndRead())
    End Sub

    <Fact>
    Public Sub ChangesThePicture()
        ' With no answers the default account is MyPC, Administrator, picture 1.
        WriteUserInfo()
        Ui.Run(Sub()
                   F.mdiMain.Show()
                   Click(F.frmMain.lblMain03)
                   Assert.Equal(8, F.frmStep3.lvStep3Pic.Items.Count)
                   ' Selecting picture index 5 saves Pic as 5.
                   F.frmStep3.lvStep3Pic.Items(5).Selected = True
                   F.frmStep3.picStep3Next.PerformClick()
               End Sub)
        Assert.Equal({Rec(0, "MyPC", "Administrator", "", "1", "5", "2", "")}, SaveAndRead())
    End Sub

    <Fact>
    Public Sub RenamesTheAccount()
        WriteUserInfo()
        Ui.Run(Sub()
                   F.mdiMain.Show()
                   Click(F.frmMain.lblMain04)
                   F.frmStep4.txtStep401.Text = "Kim"
                   F.frmStep4.picStep4Next.PerformClick()
                   Assert.Equal("Kim", F.frmMain.lblMainUserName.Text)
               End Sub)
        Assert.Equal({Rec(0, "Kim", "Administrator", "", "1", "1", "2", "")}, SaveAndRead())
    End Sub

    <Fact>
    Public Sub EmptyNameIsRefused()
        WriteUserInfo()
        Ui.Run(Sub()
                   F.mdiMain.Show()
                   Click(F.frmMain.lblMain04)
                   ' A name of spaces only counts as empty and is refused.
                   F.frmStep4.txtStep401.Text = "  "
                   F.frmStep4.picStep4Next.PerformClick()
                   Assert.Equal({"새 계정 이름을 입력하십시오."}, Ui.Messages)
                   Assert.True(F.frmStep4.Visible)
                   Assert.Equal("MyPC", modName.pdgUser.Table.Rows(0)("Name"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ChangesTheAccountType()
        WriteUserInfo()
        Ui.Run(Sub()
                   F.mdiMain.Show()
                   Click(F.frmMain.lblMain05)
                   ' Administrator opens with rdoStep502 preselected; rdoStep501 switches it to 표준
                   ' 사용자.
                   Assert.True(F.frmStep5.rdoStep502.Checked)
                   F.frmStep5.rdoStep501.Checked = True
                   F.frmStep5.picStep5Next.PerformClick()
                   Assert.Equal("표준 사용자", F.frmMain.lblMainUserGroup.Text)
               End Sub)
        Assert.Equal({Rec(0, "MyPC", "표준 사용자", "", "1", "1", "2", "")}, SaveAndRead())
    End Sub

    <Fact>
    Public Sub CreatesAndChangesAnotherAccountsPasswordAndDeletesIt()
        WriteUserInfo()
        Ui.Run(Sub()
                   F.mdiMain.Show()
                   Click(F.frmMain.lblMain06)
                   Assert.Equal({"MyPC", "Guest"}, F.frmStep6.lvStep6User.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                   ' Selecting Guest in the list opens frmStep7 directly; while Guest has no
                   ' password the change link lblStep701 is hidden.
                   F.frmStep6.lvStep6User.Items(1).Selected = True
                   Assert.True(F.frmStep7.Visible)
                   Assert.Equal("Guest 계정 사용 안 함", F.frmStep7.lblStep7Group.Text)
                   Assert.False(F.frmStep7.lblStep701.Visible)
                   Click(F.frmStep7.lblStep700)
                   F.frmStep9.txtStep902.Text = "g"
                   F.frmStep9.txtStep903.Text = "g"
                   ' Creating Guest's password through frmStep9 turns its label into 암호 사용 and
                   ' makes the change link usable.
                   F.frmStep9.picStep9Next.PerformClick()
                   Assert.Equal("암호 사용", F.frmStep7.lblStep7Pass.Text)
                   Click(F.frmStep7.lblStep701)
                   ' frmStep1 is reused for the other account; Next returns to frmStep7, not the
                   ' main window, and the main account's name stays MyPC.
                   Assert.Equal("Guest", F.frmStep1.lblStep1Name.Text)
                   F.frmStep1.txtStep102.Text = "g2"
                   F.frmStep1.txtStep103.Text = "g2"
                   F.frmStep1.picStep1Next.PerformClick()
                   Assert.True(F.frmStep7.Visible)
                   Assert.Equal("MyPC", F.frmMain.lblMainUserName.Text)
                   Click(F.frmStep7.lblStep706)
                   Assert.Equal("Guest 계정을 삭제하시겠습니까?", F.frmStep10.lblStep10Title.Text)
                   F.frmStep10.picStep9Next.PerformClick()
                   Assert.True(F.frmMain.Visible)
                   Click(F.frmMain.lblMain06)
                   Assert.Equal(1, F.frmStep6.lvStep6User.Items.Count)
                   F.frmStep6.picStep6Cancel.PerformClick()
               End Sub)
        ' Only Guest's line, idx 1 with the g2 password, is expected after the header; the
        ' unchanged MyPC row is not written.
        Assert.Equal({Rec(1, "Guest", "Guest", "g2", "0", "0", "-1", "")}, SaveAndRead())
    End Sub

    <Fact>
    Public Sub StoresTheUserAccountControlSetting()
        Dim defaultChecked As Boolean
        WriteUserInfo()
        Ui.Run(Sub()
                   F.mdiMain.Show()
                   ' Registered inside Run just before the click that opens frmUserSet;
                   ' defaultChecked is asserted after Run returns.
                   Ui.OnModal(Of frmUserSet)(Sub(d)
                                                 defaultChecked = d.rdoUserSet1.Checked
                                                 d.rdoUserSet3.Checked = True
                                                 d.picUserSetNext.PerformClick()
                                             End Sub)
                   Click(F.frmMain.lblMain07)
               End Sub)
        Assert.True(defaultChecked)
        ' Setting 3 is saved as the last field (Setup) of the main account's line.
        Assert.Equal({Rec(0, "MyPC", "Administrator", "", "1", "1", "2", "3")}, SaveAndRead())
    End Sub
End Class
