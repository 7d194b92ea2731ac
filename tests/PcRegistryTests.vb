Imports pcRegistry

''' <summary>
''' Tests for the registry editor tool; StartAtDesktop touches forms, so each test calls it inside
''' Ui.Run.
''' </summary>
Public Class PcRegistryTests
    Implements IDisposable

    ''' <summary>
    ''' Used both to find the tree node and as the key field in saved answer lines.
    ''' </summary>
    Private Const Desktop As String = "HKEY_CURRENT_USER\Control Panel\Desktop"

    Private Shared ReadOnly Property F As pcRegistry.My.MyProject.MyForms
        Get
            Return pcRegistry.My.MyProject.Forms
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Reset()
    End Sub

    ''' <summary>Starts the tool (on the UI thread) and selects Desktop: ScreenSaveActive, ScreenSaveTimeOut, Wallpaper, UserPreferencesMask.</summary>
    Private Shared Sub StartAtDesktop()
        F.mdiMain.Show()
        ' TreeNodeCollection.Find matches node Name, searching all children when the flag is True,
        ' so the Desktop node must be named with the full path; (0) throws if it is not found.
        F.frmMain.tvKey.SelectedNode = F.frmMain.tvKey.Nodes(0).Nodes.Find(Desktop, True)(0)
    End Sub

    ''' <summary>Selects a row, opens 수정, types the text into 문자열 편집 and presses 확인 or 취소.</summary>
    Private Shared Sub Edit(ByVal row As Integer, ByVal text As String, ByVal ok As Boolean)
        F.frmMain.lvEx.Items(row).Selected = True
        ' Registered before the menu click because the dialog is modal and PerformClick returns
        ' only after it closes.
        Ui.OnModal(Of frmEdit6)(Sub(d)
                                     d.txtData.Text = text
                                     If ok Then d.btnOk.PerformClick() Else d.btnCancel.PerformClick()
                                 End Sub)
        F.frmMain.mnuEditModify.PerformClick()
    End Sub

    Private Shared Function AnsLines() As String()
        ' Blank lines are dropped, leaving the header at index 0 and saved changes after it.
        Return File.ReadAllLines("c:\icqatest\userdata\E100_05.ans").Where(Function(l) l <> "").ToArray()
    End Function

    <Fact>
    Public Sub EditedStringIsListedAndSavedOnClose()
        Ui.WriteUserInfo(Ui.Header("E100", "05", "pcRegistry"))
        Ui.Run(Sub()
                   StartAtDesktop()
                   Assert.Equal({"Wallpaper", "REG_SZ", "C:\Windows\Web\Wallpaper\img0.jpg"}, F.frmMain.lvEx.Items(2).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))
                   ' The typed text has leading and trailing spaces and a comma; the list must
                   ' show it trimmed, and the saved line writes the comma as &#44;.
                   Edit(2, " C:\사진\a,b.jpg ", True)
                   Assert.Equal(2, pRow)
                   Assert.Equal("C:\사진\a,b.jpg", F.frmMain.lvEx.Items(2).SubItems(2).Text)
                   F.frmMain.Close()
                   Assert.True(F.mdiMain.Timer1.Enabled)
               End Sub)
        ' The saved line is 4, ChrW(16), then key path, value name and data joined by ChrW(17).
        Assert.Equal({String.Join(ChrW(16), {"홍길동", "E100", "제 1회 모의시험", "05", "120", "pcRegistry", ""}),
                      "4" & ChrW(16) & Desktop & ChrW(17) & "Wallpaper" & ChrW(17) & "C:\사진\a&#44;b.jpg"}, AnsLines())
    End Sub

    <Fact>
    Public Sub UnchangedValueAndCancelChangeNothing()
        Ui.WriteUserInfo(Ui.Header("E100", "05", "pcRegistry"))
        Ui.Run(Sub()
                   StartAtDesktop()
                   ' " 600" trims to the current value 600, so no change is recorded; the
                   ' cancelled 900 changes nothing, and only the header is saved.
                   Edit(1, " 600", True)
                   Edit(1, "900", False)
                   Assert.Equal("600", F.frmMain.lvEx.Items(1).SubItems(2).Text)
                   F.frmMain.Close()
               End Sub)
        Assert.Single(AnsLines())
    End Sub

    <Fact>
    Public Sub RestartRestoresSavedChanges()
        Dim saved = "3" & ChrW(16) & Desktop & ChrW(17) & "ScreenSaveTimeOut" & ChrW(17) & "900"
        Ui.WriteUserInfo(Ui.Header("E100", "05", "pcRegistry"), saved)
        Ui.Run(Sub()
                   StartAtDesktop()
                   Assert.Equal("900", F.frmMain.lvEx.Items(1).SubItems(2).Text)
                   F.frmMain.Close()
               End Sub)
        Assert.Equal(saved, AnsLines()(1))
    End Sub

    <Fact>
    Public Sub NoSelectionOpensNothing()
        Ui.WriteUserInfo(Ui.Header("E100", "05", "pcRegistry"))
        Ui.Run(Sub()
                   StartAtDesktop()
                   F.frmMain.mnuEditModify.PerformClick()
                   ' With no row selected pRow stays -1 and the edit dialog never opens.
                   Assert.Equal(-1, pRow)
                   Assert.False(F.frmEdit6.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub NonStringValueIsNotEdited()
        Ui.WriteUserInfo(Ui.Header("E100", "05", "pcRegistry"))
        Ui.Run(Sub()
                   StartAtDesktop()
                   ' Row 3 is UserPreferencesMask, not a string value; 수정 must show a message
                   ' instead of the dialog.
                   F.frmMain.lvEx.Items(3).Selected = True
                   F.frmMain.mnuEditModify.PerformClick()
                   Assert.Equal({"출제 의도상 기능이 제한 됩니다."}, Ui.Messages)
                   Assert.False(F.frmEdit6.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub QuestionViewerShowsTheQuestionAndPictures()
        Ui.WriteUserInfo(Ui.Header("E100", "05", "pcRegistry"))
        ' Only bmp1.jpg is written to the userinfo folder, so the viewer must fill the first
        ' picture and leave the second empty.
        Using b As New Bitmap(8, 8)
            b.Save("c:\icqatest\userinfo\bmp1.jpg", Imaging.ImageFormat.Jpeg)
        End Using
        Ui.Run(Sub()
                   F.mdiMain.Show()
                   F.frmTop.btnView.PerformClick()
                   Assert.True(F.frmExamView.Visible)
                   Assert.Same(F.mdiMain, F.frmExamView.MdiParent)
                   ' The viewer opens as an MDI child directly below frmTop, titled with the
                   ' question number 5.
                   Assert.Equal(F.frmTop.Height, F.frmExamView.Top)
                   Assert.Equal("[문제5]", F.frmExamView.Text)
                   Assert.Equal("문제 내용", F.frmExamView.lblTitle.Text)
                   Assert.NotNull(F.frmExamView.picExamView1.Image)
                   Assert.Null(F.frmExamView.picExamView2.Image)
               End Sub)
    End Sub
End Class
