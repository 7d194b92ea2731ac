Imports ntIIS

Public Class NtIisTests
    Implements IDisposable

    Private Shared ReadOnly Property F As ntIIS.My.MyProject.MyForms
        Get
            Return ntIIS.My.MyProject.Forms
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Run(Sub() F.frmAddWeb = Nothing) ' hidden after its dialog, it outlives Reset
        Ui.Reset()
    End Sub

    ''' <summary>Picks page i in the tree and returns the object its PropertyGrid shows.</summary>
    Private Shared Function Page(ByVal i As Integer) As Object
        ' Selecting a tree node swaps the PropertyGrid's object, so each Page call picks the page
        ' again before any cast.
        F.frmMain.tvLeft.SelectedNode = F.frmMain.tvLeft.Nodes(i)
        Return F.frmMain.pgMain.SelectedObject
    End Function

    Private Shared Function Record(ByVal ParamArray fields() As String) As String
        Return fields(0) & ChrW(16) & String.Join(ChrW(17), fields.Skip(1))
    End Function

    ''' <summary>
    ''' Web, Ftp and Asp are each page's expected save: the values set in the first test, with
    ''' defaults elsewhere. AddWeb carries the pass-through text as its only field.
    ''' </summary>
    Private Shared ReadOnly Web As String = Record("0", "웹 사이트 고급 설정", "0", "", "C:\inetpub\wwwroot", "", "", "", "", "True", "", "300", "0", "0")
    Private Shared ReadOnly Ftp As String = Record("1", "FTP 사이트 고급 설정", "0", "False", "", "", "", "False", "30", "0", "False", "0", "0", "False", "0", "False", "False", "False")
    Private Shared ReadOnly Asp As String = Record("2", "ASP", "True", "False", "0", "False", "False", "0", "", "", "0", "False", "False", "00:30:00", "4294967295")
    Private Shared ReadOnly AddWeb As String = Record("3", "웹 사이트 추가", "통과 인증")

    <Fact>
    Public Sub ValuesChangedOnEachPageAreSavedOnClose()
        Ui.WriteUserInfo(Ui.Header("E100", "06", "ntIIS"))
        Ui.Run(Sub()
                   F.mdiMain.Show()
                   CType(Page(0), clsWebSiteHigh).A3 = "C:\inetpub\wwwroot"
                   CType(Page(0), clsWebSiteHigh).A8 = True
                   CType(Page(0), clsWebSiteHigh).A10 = 300
                   CType(Page(1), clsFTPSiteHigh).A7 = 30
                   CType(Page(2), clsWeb16).A12 = "00:30:00"
                   CType(Page(2), clsWeb16).A13 = 4294967295L
                   F.frmMain.mnuFileClose.PerformClick()
                   Assert.True(F.mdiMain.Timer1.Enabled)
               End Sub)
        ' Empty lines are dropped, so only the header and the four records are compared; with
        ' pass-through not chosen, record 3's field is empty.
        Dim lines = File.ReadAllLines("c:\icqatest\userdata\E100_06.ans").Where(Function(l) l <> "").ToArray()
        Assert.Equal({String.Join(ChrW(16), {"홍길동", "E100", "제 1회 모의시험", "06", "120", "ntIIS", ""}), Web, Ftp, Asp, Record("3", "웹 사이트 추가", "")}, lines)
    End Sub

    <Fact>
    Public Sub RestartRestoresTheSavedValues()
        Ui.WriteUserInfo(Ui.Header("E100", "06", "ntIIS"), Web, Ftp, Asp, AddWeb)
        Ui.Run(Sub()
                   F.mdiMain.Show()
                   Assert.Empty(Ui.Messages)
                   ' frmAddWeb's label is restored from record 3 at startup, without the dialog
                   ' being opened.
                   Assert.Equal("통과 인증", F.frmAddWeb.lblUser.Text)
                   Assert.Equal("C:\inetpub\wwwroot", CType(Page(0), clsWebSiteHigh).A3)
                   Assert.True(CType(Page(0), clsWebSiteHigh).A8)
                   Assert.Equal(30, CType(Page(1), clsFTPSiteHigh).A7)
                   Assert.Equal(4294967295L, CType(Page(2), clsWeb16).A13)
               End Sub)
    End Sub

    <Fact>
    Public Sub ConnectAsWritesPassThroughIntoAddWebSiteAndTheAnswer()
        Ui.WriteUserInfo(Ui.Header("E100", "06", "ntIIS"))
        Dim shown As String = Nothing
        Ui.Run(Sub()
                   F.mdiMain.Show()
                   ' Both handlers are registered first: btnAddWeb opens frmAddWeb, whose btnUser
                   ' opens frmAddWebUser, and its OK fills in lblUser.
                   Ui.OnModal(Of frmAddWeb)(Sub(w)
                                                 w.btnUser.PerformClick()
                                                 shown = w.lblUser.Text
                                                 w.btnOk.PerformClick()
                                             End Sub)
                   Ui.OnModal(Of frmAddWebUser)(Sub(u) u.btnOk.PerformClick())
                   F.frmMain.btnAddWeb.PerformClick()
                   ' OK hides frmAddWeb rather than closing it, which is why Dispose clears the
                   ' instance.
                   Assert.False(F.frmAddWeb.Visible)
                   F.frmMain.mnuFileClose.PerformClick()
               End Sub)
        Assert.Equal("통과 인증", shown)
        Assert.Contains(AddWeb, File.ReadAllLines("c:\icqatest\userdata\E100_06.ans"))
    End Sub
End Class
