Imports pcBios

''' <summary>
''' Each test drives the BIOS tool through its forms with simulated key presses and starts by
''' writing the user info for question 05; Dispose runs Ui.Reset after every test so no handler,
''' answer or form state carries over.
''' </summary>
Public Class PcBiosTests
    Implements IDisposable

    ''' <summary>
    ''' Gives the tests the program's own default form instances, so F.frmMain here is the same
    ''' object the pcBios code shows and hides.
    ''' </summary>
    Private Shared ReadOnly Property F As pcBios.My.MyProject.MyForms
        Get
            Return pcBios.My.MyProject.Forms
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Reset()
    End Sub

    ''' <summary>
    ''' The answer file for exam E100 and question 05, matching the header that Start writes; the
    ''' tests read it after Run returns.
    ''' </summary>
    Private Const Ans As String = "c:\icqatest\userdata\E100_05.ans"

    ''' <summary>Writes userinfo.inf for question 05 with the earlier answers and starts pcBios.</summary>
    Private Shared Sub Start(ParamArray answerLines() As String)
        ' Each answer line has the form idx, ChrW(16), value (for example "15" & ChrW(16) &
        ' "Disabled"); it is written before the MDI form is shown so the tool can restore it at
        ' startup.
        Ui.WriteUserInfo(Ui.Header("E100", "05", "pcBios"), answerLines)
        Ui.Run(Sub() F.mdiMain.Show())
    End Sub

    ''' <summary>
    ''' Select filters the grid table on idx as a quoted literal, for example idx='15', and takes
    ''' the first match; an idx with no row makes (0) throw IndexOutOfRangeException.
    ''' </summary>
    Private Shared Function Value(ByVal idx As Integer) As String
        Return pdgView.Table.Select("idx='" & idx & "'")(0)("ValueChange").ToString
    End Function

    Private Shared Sub SetValue(ByVal idx As Integer, ByVal text As String)
        ' Writes the table cell directly, bypassing the key handling, which is how the tests stage
        ' a change before saving or loading defaults.
        pdgView.Table.Select("idx='" & idx & "'")(0)("ValueChange") = text
    End Sub

    <Fact>
    Public Sub SubMenuChangesAnItemAndEscReturns()
        Start()
        Ui.Run(Sub()
                   Assert.Equal("Advanced BIOS Features", F.frmMain.lblBios102.Text)
                   Assert.Equal("Time, Date, Hard Disk Type ...", F.frmMain.lblBios1Help.Text)
                   Ui.KeyUp(F.frmMain, Keys.Enter)
                   Assert.False(F.frmMain.Visible)
                   Assert.Equal("Month, Day and Year", F.frmBiosSub.lblHelp.Text)
                   ' Whatever this key sequence does inside the submenu, the next two assertions
                   ' pin its outcome: row 2 must read 01:05:15 and row 4 must read None.
                   Ui.KeyUp(F.frmBiosSub, Keys.Enter, Keys.Down, Keys.Down, Keys.PageUp)
                   Assert.Equal("01:05:15", Value(2))
                   Assert.Equal("None", Value(4))
                   Ui.KeyUp(F.frmBiosSub, Keys.Escape)
                   Assert.True(F.frmMain.Visible)
                   ' After Escape these pcBios module values must hold 2 and 11; the test fixes
                   ' the values without depending on their meaning.
                   Assert.Equal(2, pR2(0))
                   Assert.Equal(11, pMenuSubN(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub LoadDefaultsDropsTheChangesButKeepsEarlierAnswers()
        Start("15" & ChrW(16) & "Disabled")
        ' The handler is registered before Run so it is ready when the Load Fail-Safe Defaults
        ' prompt opens the dialog; it answers Y.
        Ui.OnModal(Of frmBiosmsgExit)(Sub(d) Ui.KeyUp(d, Keys.Y))
        Ui.Run(Sub()
                   Assert.Equal("Disabled", Value(15))
                   SetValue(18, "Floppy")
                   Ui.KeyUp(F.frmMain, Keys.Right, Keys.Down, Keys.Enter)
                   Assert.Equal("Load Fail-Safe Defaults (Y/N)?", pMsg)
                   ' Loading defaults must undo the staged change to row 18 (back to Hard Disk)
                   ' but keep row 15, which came from the earlier answers.
                   Assert.Equal("Hard Disk", Value(18))
                   Assert.Equal("Disabled", Value(15))
               End Sub)
    End Sub

    <Fact>
    Public Sub PasswordIsSetOnlyWhenTheConfirmationMatches()
        ' Set inside the modal handler and asserted only after Run returns, because the dialog
        ' runs while the key press below is still in progress.
        Dim mismatch As String = ""
        Start()
        Ui.OnModal(Of frmBiosmsgPass)(Sub(p)
                       p.txtPass.Text = "1234"
                       Ui.KeyUp(p, Keys.Enter)
                       p.txtPass2.Text = "4321"
                       Ui.KeyUp(p, Keys.Enter)
                       ' Label text and Value(74) are joined so that the single assertion also
                       ' proves row 74 is still empty after the mismatch: the expected text is the
                       ' message alone.
                       mismatch = p.lblMsg.Text & Value(74)
                       p.txtPass.Text = "1234"
                       Ui.KeyUp(p, Keys.Enter)
                       p.txtPass2.Text = "1234"
                       Ui.KeyUp(p, Keys.Enter)
                   End Sub)
        ' Right, then three Downs, then Enter reach the password item that opens frmBiosmsgPass.
        Ui.Run(Sub() Ui.KeyUp(F.frmMain, Keys.Right, Keys.Down, Keys.Down, Keys.Down, Keys.Enter))
        Assert.Equal("비밀번호가 다릅니다.", mismatch)
        Assert.Equal("1234", Value(74))
    End Sub

    <Fact>
    Public Sub F10SavesTheChangedRowsAndTheLog()
        Start("15" & ChrW(16) & "Disabled")
        ' This Y answers the dialog that F10 opens, and F10 then saves.
        Ui.OnModal(Of frmBiosmsgExit)(Sub(d) Ui.KeyUp(d, Keys.Y))
        Ui.Run(Sub()
                   SetValue(74, "1234")
                   Ui.KeyUp(F.frmMain, Keys.F10)
                   Assert.True(F.mdiMain.Timer1.Enabled)
               End Sub)
        ' Blank lines are dropped so the checks count only real lines.
        Dim lines = File.ReadAllLines(Ans).Where(Function(l) l <> "").ToArray()
        ' The header joins name, exam, title, question, minutes and tool with ChrW(16), and the
        ' trailing empty string adds a final separator.
        Assert.Equal(String.Join(ChrW(16), {"홍길동", "E100", "제 1회 모의시험", "05", "120", "pcBios", ""}), lines(0))
        ' Only changed rows are written, after the header and in idx order: row 15 restored from
        ' the earlier answers, then row 74 set above.
        Assert.Equal({"15" & ChrW(16) & "Disabled", "74" & ChrW(16) & "1234"}, lines.Skip(1))
        Dim log = File.ReadAllLines("c:\icqatest\userdata\E100_05.log")
        ' A log line is idx, ChrW(16), then menu, item, an empty field and the value, all joined
        ' by ChrW(17).
        Assert.Contains("15" & ChrW(16) & "Advanced BIOS Features" & ChrW(17) & "CPU Internal Cache" & ChrW(17) & ChrW(17) & "Disabled", log)
        ' The expected count of non-empty log lines is 1 + 80 - 5 = 76.
        Assert.Equal(1 + 80 - 5, log.Count(Function(l) l <> ""))
    End Sub

    <Fact>
    Public Sub DateTimeAndTemperatureChangesAreNotWritten()
        Start()
        Ui.Run(Sub()
                   ' Rows 2, 3 and 58 are all changed, yet after saving only the header line may
                   ' remain, so none of these rows may reach the answer file.
                   For Each idx In {2, 3, 58}
                       SetValue(idx, "0")
                   Next
                   F.frmMain.funSaveExam()
               End Sub)
        Assert.Single(File.ReadAllLines(Ans).Where(Function(l) l <> ""))
    End Sub

    <Fact>
    Public Sub ExistingAnswerIsKeptWhenTheCandidateSaysNo()
        Start()
        ' The answer file is created after Start, so funSaveExam finds an existing answer and must
        ' ask before overwriting it.
        File.WriteAllText(Ans, "earlier")
        ' No is queued as the reply to the overwrite question; the file must keep its text and no
        ' log file may be created.
        Ui.Answer(DialogResult.No)
        Ui.Run(Sub() F.frmMain.funSaveExam())
        Assert.Single(Ui.Messages)
        Assert.Equal("earlier", File.ReadAllText(Ans))
        Assert.False(File.Exists("c:\icqatest\userdata\E100_05.log"))
    End Sub

    <Fact>
    Public Sub EscQuitsWithoutSavingOnlyAfterYes()
        Start()
        ' Handlers are used in the order they are registered: the first Escape is answered N and
        ' must leave the main menu up, and the second is answered Y.
        Ui.OnModal(Of frmBiosmsgExit)(Sub(d) Ui.KeyUp(d, Keys.N))
        Ui.OnModal(Of frmBiosmsgExit)(Sub(d) Ui.KeyUp(d, Keys.Y))
        Ui.Run(Sub()
                   Ui.KeyUp(F.frmMain, Keys.Escape)
                   Assert.True(F.frmMain.Visible)
                   ' Lets pending window messages run so that focus has returned to the main menu
                   ' before ContainsFocus is checked.
                   Ui.Pump()
                   Assert.True(F.frmMain.ContainsFocus, "the main menu takes the keys again")
                   Ui.KeyUp(F.frmMain, Keys.Escape)
                   Assert.Equal("Quit Without Saving (Y/N)?", pMsg)
                   Assert.True(F.mdiMain.Timer1.Enabled)
               End Sub)
        Assert.False(File.Exists(Ans))
    End Sub
End Class
