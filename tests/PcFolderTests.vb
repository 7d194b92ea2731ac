Imports pcFolder

''' <summary>
''' Tests for the folder options tool; each answer line is a page number, ChrW(16), the page name,
''' then option flags joined by ChrW(17).
''' </summary>
Public Class PcFolderTests
    Implements IDisposable

    Private Shared ReadOnly Property F As pcFolder.My.MyProject.MyForms
        Get
            Return pcFolder.My.MyProject.Forms
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Reset()
    End Sub

    Private Shared Function AnsLines() As String()
        ' Blank lines are kept, so the indexes are 0 for the header and 1 to 3 for the pages.
        Return File.ReadAllLines("c:\icqatest\userdata\E100_03.ans")
    End Function

    <Fact>
    Public Sub RestoresEarlierAnswersAndSavesChanges()
        Dim p1 = "0" & ChrW(16) & "일반" & ChrW(17) & "0" & ChrW(17) & "1" & ChrW(17) & "0" & ChrW(17) & "0" & ChrW(17) & "0" & ChrW(17) & "1" & ChrW(17) & "1" & ChrW(17) & "0"
        Dim p3 = "2" & ChrW(16) & "검색" & ChrW(17) & "0" & ChrW(17) & "1" & ChrW(17) & "1" & ChrW(17) & "1" & ChrW(17) & "0" & ChrW(17) & "0" & ChrW(17) & "0" & ChrW(17) & "1"
        ' Page 1 (보기) is given with no flags at all; restoring must cope with it, and saving
        ' writes it back with flags, as the StartsWith check with ChrW(17) requires.
        Ui.WriteUserInfo(Ui.Header("E100", "03", "pcFolder"), p1, "1" & ChrW(16) & "보기", p3)
        Ui.Run(Sub()
                   F.mdiMain.Show()
                   Assert.True(F.frmMain.Visible)
                   Assert.True(F.frmMain.rdoP1A2.Checked)
                   Assert.True(F.frmMain.rdoP1B4.Checked)
                   ' Restoring must also apply the dependent state: with these flags panP1B is
                   ' disabled.
                   Assert.False(F.frmMain.panP1B.Enabled)
                   Assert.True(F.frmMain.rdoP3A2.Checked)
                   Assert.True(F.frmMain.chkP3C2.Checked)
                   F.frmMain.chkP1C2.Checked = False
                   F.frmMain.btnOK.PerformClick()
               End Sub)
        Dim lines = AnsLines()
        Assert.Equal(String.Join(ChrW(16), {"홍길동", "E100", "제 1회 모의시험", "03", "120", "pcFolder", ""}), lines(0))
        ' Page 0 is expected exactly as restored, flags 0,1,0,0,0,1,1,0, even though chkP1C2 was
        ' unticked before OK.
        Assert.Equal("0" & ChrW(16) & "일반" & ChrW(17) & "0" & ChrW(17) & "1" & ChrW(17) & "0" & ChrW(17) & "0" & ChrW(17) & "0" & ChrW(17) & "1" & ChrW(17) & "1" & ChrW(17) & "0", lines(1))
        Assert.Equal(p3, lines(3))
        Assert.StartsWith("1" & ChrW(16) & "보기" & ChrW(17), lines(2))
        ' Timer1 is checked in a separate Run after the file has been read.
        Ui.Run(Sub() Assert.True(F.mdiMain.Timer1.Enabled))
    End Sub

    <Fact>
    Public Sub FirstStartWithoutAnswersShowsDefaultsAndSavesThem()
        Ui.WriteUserInfo(Ui.Header("E100", "03", "pcFolder"))
        Ui.Run(Sub()
                   F.mdiMain.Show()
                   ' A question with no answers must start without any message box.
                   Assert.Empty(Ui.Messages)
                   Assert.True(F.frmMain.rdoP1A1.Checked)
                   F.frmMain.btnOK.PerformClick()
               End Sub)
        Dim lines = AnsLines()
        ' Header plus three page lines, four non-empty lines in all.
        Assert.Equal(4, lines.Count(Function(l) l <> ""))
        ' funP2List's defaults: 공유 마법사 사용(권장) is ticked, 독립된 프로세스로 폴더 창 실행 is not.
        Assert.StartsWith("1" & ChrW(16) & "보기" & ChrW(17) & "1" & ChrW(17) & "0" & ChrW(17), lines(2))
    End Sub

    <Fact>
    Public Sub ExistingAnswerIsKeptWhenTheCandidateSaysNo()
        Ui.WriteUserInfo(Ui.Header("E100", "03", "pcFolder"))
        File.WriteAllText("c:\icqatest\userdata\E100_03.ans", "earlier")
        ' No is queued for the overwrite question, so the earlier file must stay as it was.
        Ui.Answer(DialogResult.No)
        Ui.Run(Sub()
                   F.mdiMain.Show()
                   F.frmMain.btnOK.PerformClick()
               End Sub)
        Assert.Single(Ui.Messages)
        Assert.Equal("earlier", File.ReadAllText("c:\icqatest\userdata\E100_03.ans"))
    End Sub

    <Fact>
    Public Sub CancelEndsWithoutSaving()
        Ui.WriteUserInfo(Ui.Header("E100", "03", "pcFolder"))
        Ui.Run(Sub()
                   F.mdiMain.Show()
                   ' Cancel must still enable Timer1 and write no answer file.
                   F.frmMain.btnCancel.PerformClick()
                   Assert.True(F.mdiMain.Timer1.Enabled)
               End Sub)
        Assert.False(File.Exists("c:\icqatest\userdata\E100_03.ans"))
    End Sub
End Class
