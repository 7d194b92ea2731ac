Imports dorteTro

''' <summary>The stand-in exam/update server (stubs/server) on a free port, reached through the proxy setting.</summary>
Friend Module StandIn
    ''' <summary>
    ''' Port 0 lets the system pick a free port, which Port then reports. Pointing
    ''' WebRequest.DefaultWebProxy here sends dorteTro's requests for its own host names to this
    ''' server, whose Answer strips the scheme and host from the proxy-form URL.
    ''' </summary>
    Public Function Start(ByVal dataFolder As String) As server.Server
        Dim s As New server.Server(dataFolder, 0)
        ' Serve loops until Stop is called; as a background thread it does not keep the test
        ' process alive.
        Dim t As New Threading.Thread(AddressOf s.Serve) With {.IsBackground = True}
        t.Start()
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", s.Port)
        Return s
    End Function

    Public ReadOnly Property RepoData As String
        Get
            ' The server's data folder (catalog.txt, exam\, update\), one folder above the test
            ' binaries' folder; LoadExam reads its exams from here too.
            Return Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "stubs", "server", "data"))
        End Get
    End Property

    ''' <summary>Clicks a picture "button" as the mouse does (raises its Click event).</summary>
    Public Sub ClickPic(ByVal c As Control)
        ' OnClick is Protected, so reflection with NonPublic and Instance finds it; invoking it on
        ' c raises Click with no real mouse.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Raises a mouse event (OnMouseDown, OnMouseMove, OnMouseUp, OnMouseDoubleClick) on the control at (x, y).</summary>
    Public Sub Mouse(ByVal c As Control, ByVal name As String, ByVal x As Integer, ByVal y As Integer)
        ' The args carry the left button, one click and no wheel delta, with x and y in c's client
        ' coordinates; an unknown name leaves GetMethod with Nothing and the call fails.
        GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    ''' <summary>Processes window messages until the condition holds (at most 20 seconds).</summary>
    Public Sub PumpUntil(ByVal condition As Func(Of Boolean))
        ' Passing the deadline only ends the wait, with no error, so a caller that depends on the
        ' condition asserts it afterwards.
        Dim until = Now.AddSeconds(20)
        Do While Not condition() AndAlso Now < until
            Ui.Pump(100)
        Loop
    End Sub
End Module

''' <summary>
''' xUnit builds a new instance for each test, so the constructor's clean-up runs before every test
''' and Dispose after it.
''' </summary>
Public Class DorteTroTests
    Implements IDisposable

    ''' <summary>
    ''' Shared, so one server answers every test of the class; it starts when the class is first
    ''' used and is never stopped.
    ''' </summary>
    Private Shared ReadOnly Exams As server.Server = StandIn.Start(StandIn.RepoData)

    Private Shared ReadOnly Property F As dorteTro.My.MyProject.MyForms
        Get
            Return dorteTro.My.MyProject.Forms
        End Get
    End Property

    Public Sub New()
        ' Start points the process-wide proxy at whichever server started last; setting it again
        ' here ties each test to Exams.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", Exams.Port)
        ' Deleting the whole folder keeps answer files, userinfo.inf and downloads of an earlier
        ' test from satisfying or spoiling this test's file checks.
        If Directory.Exists("c:\icqatest\") Then Directory.Delete("c:\icqatest\", True)
        pExamxmlDS = New DataSet
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Reset()
    End Sub

    ''' <summary>
    ''' Exam ID is E100 in every case; level defaults to 2급, matching the pLevels "2" that LoadExam
    ''' sets.
    ''' </summary>
    Private Shared Sub Login(ByVal user As String, ByVal kind As String, Optional ByVal level As String = "2급")
        F.frmLogin.Show()
        F.frmLogin.txtUser.Text = user
        F.frmLogin.txtExamID.Text = "E100"
        F.frmLogin.comKind.SelectedItem = kind
        F.frmLogin.comLevels.SelectedItem = level
        StandIn.ClickPic(F.frmLogin.picOK)
    End Sub

    ''' <summary>A shipped exam (컴퓨터소양 unless named) as frmCheck3 leaves it for the exam screens.</summary>
    Private Shared Sub LoadExam(Optional ByVal exam As String = "ck2_1", Optional ByVal kind As String = "CK")
        ' The tests read answers from userdata and tool data from userinfo, and the constructor
        ' deleted both, so they are made again here.
        Directory.CreateDirectory("c:\icqatest\userdata\")
        Directory.CreateDirectory("c:\icqatest\userinfo\")
        pExamxmlDS.ReadXml(Path.Combine(StandIn.RepoData, "exam", exam, exam & ".xml"), XmlReadMode.ReadSchema)
        pUserName = "홍길동" : pExamID = "E100" : pTitle = File.ReadAllText(Path.Combine(StandIn.RepoData, "exam", exam, "testinfo.inc")).Trim()
        ' pExTotal is the row count, one row per question; pExTime is 1800 for CK, otherwise 3600,
        ' in seconds, as the timeout test shows by ending a 1-second exam within 2.5 s.
        pKind = kind : pLevels = "2" : pPS = "S" : pExTotal = pExamxmlDS.Tables(0).Rows.Count : pExTime = If(kind = "CK", 1800, 3600)
        pExNo = 1 : pUseTime = 3000
    End Sub

    <Fact>
    Public Sub LoginListsTheCatalogExamsAndGoesToTheHelpPage()
        Directory.CreateDirectory("c:\icqatest\")
        ' A zip left over in the exam folder; after login it must sit in c:\icqabackup instead, a
        ' folder the constructor does not clear.
        File.WriteAllText("c:\icqatest\old_1.zip", "zip")
        Ui.Run(Sub()
                   Login("홍길동", "컴퓨터소양")
                   Assert.True(F.frmCheckHelp.Visible)
               End Sub)
        Assert.Equal({"홍길동님 로그인 하였습니다."}, Ui.Messages)
        ' The server joins each list with Chr(17), so a single value means one catalog row for
        ' 컴퓨터소양 2급.
        Assert.Equal("컴퓨터소양 2급 예제 1회", pTitleList)
        Assert.Equal("exam/ck2_1.zip", pFileList)
        Assert.Equal("CK", pKind)
        Assert.True(File.Exists("c:\icqabackup\old_1.zip"))
        Assert.False(File.Exists("c:\icqatest\old_1.zip"))
    End Sub

    <Fact>
    Public Sub AnErrorFrameIsShownAndLoginStays()
        Ui.Run(Sub()
                   ' No catalog row has this kind, so the server returns its error text between
                   ' Chr(15), which must be the only message, and frmLogin stays.
                   Login("홍길동", "지능형로봇")
                   Assert.True(F.frmLogin.Visible)
               End Sub)
        Assert.Equal({"등록된 시험 종류가 아닙니다."}, Ui.Messages)
    End Sub

    <Fact>
    Public Sub AnEmptyFieldAsksNothing()
        ' Cleared first, so an unchanged empty list shows that the blank user stopped login before
        ' the server was asked.
        pTitleList = ""
        Ui.Run(Sub() Login("", "컴퓨터소양"))
        Assert.Equal({"입력란이 비었습니다."}, Ui.Messages)
        Assert.Equal("", pTitleList)
    End Sub

    <Fact>
    Public Sub DownloadAndUnzipLoadTheExam()
        Ui.Run(Sub()
                   Login("홍길동", "컴퓨터소양")
                   StandIn.ClickPic(F.frmCheckHelp.picOk)
                   ' pFileList is exam/ck2_1.zip: the server zips folder exam\ck2_1 under the
                   ' password for file number 1, the first of pzipPass; the loop below waits up to
                   ' 20 s for frmCheck3.
                   StandIn.ClickPic(F.frmCheck2.picDown)
                   Dim until = Now.AddSeconds(20)
                   Do While Not F.frmCheck3.Visible AndAlso Now < until
                       Ui.Pump(100)
                   Loop
                   StandIn.ClickPic(F.frmCheck3.picOk)
                   Assert.True(F.frmCheckQ2.Visible)
               End Sub)
        Assert.Equal("시험 비밀번호를 확인하였습니다. 시험을 시작 합니다.", Ui.Messages.Last)
        Assert.True(File.Exists("c:\icqatest\exam\testinfo.inc"))
        Assert.False(File.Exists("c:\icqatest\exam\ck2_1.xml"))
        Assert.Equal(2, pExamxmlDS.Tables(0).Rows.Count)
        Assert.Equal("서술형", pExamxmlDS.Tables(0).Rows(1)("colStyle"))
        Assert.Equal(1800, pExTime)
    End Sub

    <Fact>
    Public Sub AMissingExamFileIsADownloadError()
        Ui.Run(Sub()
                   Login("홍길동", "컴퓨터소양")
                   ' Set after login, so picDown asks for a folder that does not exist; Route then
                   ' returns Nothing, which Answer sends as 404.
                   pFileList = "exam/none_1.zip"
                   StandIn.ClickPic(F.frmCheckHelp.picOk)
                   StandIn.ClickPic(F.frmCheck2.picDown)
                   Dim until = Now.AddSeconds(20)
                   ' Login leaves one entry, so this waits for a second one, the download error.
                   Do While Ui.Messages.Count < 2 AndAlso Now < until
                       Ui.Pump(100)
                   Loop
                   Assert.False(F.frmCheck3.Visible)
               End Sub)
        Assert.Equal("문제를 다운로드 중에 에러가 발생했습니다. 프로그램을 다시 시작 하십시오.", Ui.Messages.Last)
    End Sub

    <Fact>
    Public Sub AnswersAreSavedWhenMovingBetweenQuestions()
        LoadExam()
        Ui.Run(Sub()
                   F.frmMain.Show()
                   Assert.True(F.frmMain.panExamViewQ.Visible)
                   Assert.True(F.frmMain.panAns.Bottom < F.frmMain.panExamViewQ.Height)
                   ' Choices count from their position in panAns: indices 2 and 4 are saved as 3
                   ' and 5, joined by a comma written as &#44;, giving 3&#44;5.
                   CType(F.frmMain.panAns.Controls(2), CheckBox).Checked = True
                   CType(F.frmMain.panAns.Controls(4), CheckBox).Checked = True
                   ' Leaving question 1 saves it; LimeGreen on its button marks it answered, while
                   ' an unanswered one turns DarkOrange, as the missing-tool test shows.
                   F.frmMain.btnQu2.PerformClick()
                   Assert.True(F.frmMain.panExamViewW.Visible)
                   Assert.Equal(Color.LimeGreen, F.frmMain.btnQu1.BackColor)
                   F.frmMain.txtAns.Text = "RAM, ROM"
                   F.frmMain.btnQu1.PerformClick()
                   Assert.Equal(Color.LimeGreen, F.frmMain.btnQu2.BackColor)
                   Assert.True(CType(F.frmMain.panAns.Controls(4), CheckBox).Checked)
               End Sub)
        Dim q1 = File.ReadAllLines("c:\icqatest\userdata\E100_01.ans")
        ' The first line of an .ans file is user, exam ID, title and two-digit question number
        ' joined by Chr(16), ending in the question style and a Chr(16); the second line is the
        ' answer, with commas and full stops escaped.
        Assert.StartsWith(String.Join(ChrW(16), {"홍길동", "E100", "컴퓨터소양 2급 예제 1회", "01"}), q1(0))
        Assert.EndsWith(ChrW(16) & "다지선다형" & ChrW(16), q1(0))
        Assert.Equal("3&#44;5", q1(1))
        Assert.Equal("RAM&#44; ROM", File.ReadAllLines("c:\icqatest\userdata\E100_02.ans")(1))
    End Sub

    <Fact>
    Public Sub WhenTimeRunsOutTheAnswerIsSavedAndTheExamEnds()
        LoadExam()
        ' A one-second exam: pumping 2.5 s lets time run out, which must save the checked first
        ' choice as 1 and open frmCheckAns with nothing in Ui.Messages.
        pExTime = 1
        Ui.Run(Sub()
                   F.frmMain.Show()
                   CType(F.frmMain.panAns.Controls(0), CheckBox).Checked = True
                   Ui.Pump(2500)
                   Assert.True(F.frmCheckAns.Visible)
               End Sub)
        Assert.Empty(Ui.Messages)
        Assert.Equal("1", File.ReadAllLines("c:\icqatest\userdata\E100_01.ans")(1))
    End Sub

    <Fact>
    Public Sub EndingTheExamSavesTheAnswerOnScreenThenSendsAndEmptiesTheFolders()
        LoadExam()
        Directory.CreateDirectory("c:\icqatest\exam\")
        Ui.Answer(DialogResult.Yes)
        Ui.Run(Sub()
                   F.frmMain.Show()
                   F.frmMain.btnQu2.PerformClick()
                   F.frmMain.txtAns.Text = "RAM"
                   ' btnEnd is pressed while question 2 is still on screen, so RAM reaches
                   ' E100_02.ans only through btnEnd's own save.
                   F.frmMain.btnEnd.PerformClick()
                   Assert.True(F.frmCheckAns.Visible)
                   Assert.Equal("RAM", File.ReadAllLines("c:\icqatest\userdata\E100_02.ans")(1))
                   StandIn.ClickPic(F.frmCheckAns.picSend)
                   Assert.True(F.frmCheckEnd.Visible)
               End Sub)
        Assert.False(Directory.Exists("c:\icqatest\exam\"))
        Assert.False(Directory.Exists("c:\icqatest\userdata\"))
    End Sub

    ''' <summary>
    ''' Each row gives the kind and level to log in with, the Name of a check form to pass with
    ''' picOk after frmCheck3 (Nothing when there is none), and the Name of the form that shows the
    ''' first question.
    ''' </summary>
    <Theory>
    <InlineData("네트워크관리사", "1급", Nothing, "frmMain")>
    <InlineData("PC정비사", "2급", "frmCheckQ1", "frmMainQ1")>
    <InlineData("영상정보관제사", "2급", Nothing, "frmMainVI")>
    <InlineData("인터넷보안관리사", "2급", "frmCheckR", "frmMainSA")>
    Public Sub EachKindReachesItsFirstScreen(ByVal kind As String, ByVal level As String, ByVal check As String, ByVal first As String)
        Ui.Run(Sub()
                   Login("홍길동", kind, level)
                   StandIn.ClickPic(F.frmCheckHelp.picOk)
                   StandIn.ClickPic(F.frmCheck2.picDown)
                   StandIn.PumpUntil(Function() F.frmCheck3.Visible)
                   StandIn.ClickPic(F.frmCheck3.picOk)
                   ' Application.OpenForms finds the form by Name; Controls.Find with True
                   ' searches nested containers too, and (0) throws when nothing matches.
                   If check IsNot Nothing Then StandIn.ClickPic(Application.OpenForms(check).Controls.Find("picOk", True)(0))
                   Assert.True(Application.OpenForms(first).Visible)
                   Assert.Equal("[문제1]", Application.OpenForms(first).Controls.Find("lblExNo", True)(0).Text.Replace(" ", ""))
               End Sub)
        ' The three router rows of 네트워크관리사 are taken out with their time.
        If kind = "네트워크관리사" Then Assert.Equal({6, 1800}, {pExTotal, pExTime})
    End Sub

    ''' <summary>
    ''' Each row gives an exam whose first part has its own form, how many questions that part
    ''' holds, and the prompt expected for the next question.
    ''' </summary>
    <Theory>
    <InlineData("sa2_1", "SA", 7, "8번째 문제 시작 비밀번호")>
    <InlineData("vi2_1", "VI", 3, "4번째 문제 시작 비밀번호")>
    Public Sub TheFirstPartEndsIntoTheGeneralExam(ByVal exam As String, ByVal kind As String, ByVal part As Integer, ByVal password As String)
        LoadExam(exam, kind)
        Ui.Answer(DialogResult.Yes)
        Ui.Run(Sub()
                   Dim first As Form = If(kind = "SA", CType(F.frmMainSA, Form), F.frmMainVI)
                   first.Show()
                   Dim c = Function(name As String) first.Controls.Find(name, True)(0)
                   Assert.True({"panExamView", "panExamViewQ"}.Any(Function(p) c(p).Visible AndAlso c(p).Width > 100))
                   ' The part's last question button is enabled, but the first general one stays
                   ' off until the part ends.
                   Assert.True(c("btnQu" & part).Enabled)
                   Assert.False(c("btnQu" & part + 1).Enabled)
                   CType(c("btnEnd"), Button).PerformClick()
                   Assert.Equal(password, F.frmCheckQ2.lblSub.Text)
                   ' The part's time comes off the hour: SA 7 × 5 min gives 3600 - 2100 = 1500 s;
                   ' VI 3 × 10 min gives 3600 - 1800 = 1800 s.
                   Assert.Equal(3600 - part * If(kind = "SA", 5, 10) * 60, pUseTime)
                   StandIn.ClickPic(F.frmCheckQ2.picOk)
                   Assert.Equal("[문제" & part + 1 & "]", F.frmMain.lblExNo.Text)
                   Assert.False(F.frmMain.Controls.Find("btnQu" & part, True)(0).Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub AToolQuestionStartsTheToolAndIsAnsweredByWhatItSaves()
        LoadExam("pc2_1", "PC")
        pExNo = 6
        Dim started As New List(Of Process)
        Try
            Ui.Run(Sub()
                       F.frmMain.Show()
                       F.frmMain.btnStart.PerformClick()
                       started.AddRange(funProcesses("pcRegistry"))
                       Assert.Single(started)
                       Assert.True(F.frmMain.Timer2.Enabled)
                       ' The first line of userinfo.inf holds user, exam ID, title, question
                       ' number, pUseTime, tool name and question title (full stop as &#46;)
                       ' joined by Chr(16); the second line stays empty until an answer is handed
                       ' back.
                       Assert.Equal({String.Join(ChrW(16), {"홍길동", "E100", "PC정비사 2급 예제 1회", "06", "3000", "pcRegistry", "레지스트리 값을 바꾸시오&#46;"}), ""},
                                    File.ReadAllLines("c:\icqatest\userinfo\userinfo.inf"))
                       Assert.True(File.Exists("c:\icqatest\userinfo\bmp1.jpg") AndAlso File.Exists("c:\icqatest\userinfo\bmp2.jpg"))
                       ' What the tool saves (its own tests show how); 풀이 시작 again ends the copy and hands it back.
                       File.WriteAllLines("c:\icqatest\userdata\E100_06.ans", {"홍길동" & ChrW(16) & "E100" & ChrW(16), "3" & ChrW(16) & "HKEY_CURRENT_USER"})
                       ' Waits for Timer2 to run with exactly one pcRegistry process before
                       ' pressing btnStart again.
                       StandIn.PumpUntil(Function() F.frmMain.Timer2.Enabled AndAlso funProcesses("pcRegistry").Length = 1)
                       F.frmMain.btnStart.PerformClick()
                       started.AddRange(funProcesses("pcRegistry"))
                       ' The wait also returns on timeout, so the next line asserts that the first
                       ' process really exited.
                       StandIn.PumpUntil(Function() started(0).HasExited)
                       Assert.True(started(0).HasExited)
                       Assert.Equal("3" & ChrW(16) & "HKEY_CURRENT_USER", File.ReadAllLines("c:\icqatest\userinfo\userinfo.inf")(1))
                       ' The candidate closes the tool: frmMain stops waiting, and leaving the question shows it answered.
                       started.Last().Kill()
                       StandIn.PumpUntil(Function() Not F.frmMain.Timer2.Enabled)
                       Assert.False(F.frmMain.Timer2.Enabled)
                       F.frmMain.btnQu7.PerformClick()
                       Assert.Equal(Color.LimeGreen, F.frmMain.btnQu6.BackColor)
                   End Sub)
        Finally
            ' Kills any tool still running, so a failed assertion leaves no process behind for the
            ' next test.
            For Each p In started.Where(Function(x) Not x.HasExited)
                p.Kill()
            Next
        End Try
    End Sub

    <Fact>
    Public Sub AQuestionWhoseToolIsMissingStartsNothingAndStaysUnanswered()
        LoadExam("pc2_1", "PC")
        pExNo = 2
        ' Rows(1) is question 2, the one pExNo selects; its tool name is replaced by one with no
        ' program behind it.
        pExamxmlDS.Tables(0).Rows(1)("colWork") = "pcNone"
        Dim count = pToolStarted.Count
        Ui.Run(Sub()
                   F.frmMain.Show()
                   F.frmMain.btnStart.PerformClick()
                   Assert.False(F.frmMain.Timer2.Enabled)
                   F.frmMain.btnQu3.PerformClick()
                   Assert.Equal(Color.DarkOrange, F.frmMain.btnQu2.BackColor)
               End Sub)
        Assert.Equal(count, pToolStarted.Count)
        ' userinfo.inf is still written for the question, here with an empty fifth field.
        Assert.StartsWith(String.Join(ChrW(16), {"홍길동", "E100", "PC정비사 2급 예제 1회", "02", ""}), File.ReadAllLines("c:\icqatest\userinfo\userinfo.inf")(0))
    End Sub

    <Fact>
    Public Sub PicturesDroppedNearATargetSnapAndAreSavedWhereTheyLie()
        LoadExam("sa2_1", "SA")
        Ui.Answer(DialogResult.OK, DialogResult.OK)
        Ui.Run(Sub()
                   F.frmMainSA.Show()
                   ' Question 3 of sa2_1 is the drag-and-drop one (its .ans ends in 드래그앤드롭);
                   ' btnStart opens frmMainQDrag.
                   F.frmMainSA.btnQu3.PerformClick()
                   F.frmMainSA.btnStart.PerformClick()
                   Dim d = F.frmMainQDrag
                   Assert.NotNull(d.picMain.Image)
                   Dim g = d.CreateGraphics()
                   ' The target is 450 twips on each axis at 1440 twips per inch: at 96 dpi, 450 /
                   ' 1440 × 96 = 30 pixels.
                   Dim target As New Point(CInt(450 / 1440 * g.DpiX), CInt(450 / 1440 * g.DpiY))
                   Dim start = d.picSub2.Location
                   ' Picture 1 dropped 10 px off its target snaps onto it; picture 2 dropped 25 px off goes back.
                   StandIn.Mouse(d.picSub1, "OnMouseDown", 5, 5)
                   ' Move coordinates are in the picture's own client space: subtracting Left and
                   ' Top and adding the 5-pixel grab point puts its corner at target + (10, -10).
                   StandIn.Mouse(d.picSub1, "OnMouseMove", target.X + 10 - d.picSub1.Left + 5, target.Y - 10 - d.picSub1.Top + 5)
                   StandIn.Mouse(d.picSub1, "OnMouseUp", 5, 5)
                   Assert.Equal(target, d.picSub1.Location)
                   StandIn.Mouse(d.picSub2, "OnMouseDown", 5, 5)
                   StandIn.Mouse(d.picSub2, "OnMouseMove", target.X + 25 - d.picSub2.Left + 5, target.Y - d.picSub2.Top + 5)
                   StandIn.Mouse(d.picSub2, "OnMouseUp", 5, 5)
                   Assert.Equal(start, d.picSub2.Location)
                   d.btnView.PerformClick()
                   Assert.True(F.frmExamView.Visible)
                   d.btnView.PerformClick()
                   Assert.False(pEView)
                   d.btnClose.PerformClick()
                   Assert.False(d.Visible)
                   F.frmMainSA.btnStart.PerformClick()
                   Assert.Equal(target, F.frmMainQDrag.picSub1.Location)
               End Sub)
        Assert.Equal({"사용자의 답안이 저장 되었습니다.", "현재 문제를 닫습니다."}, Ui.Messages)
        Dim ans = File.ReadAllLines("c:\icqatest\userdata\E100_03.ans")
        Assert.EndsWith(ChrW(16) & "드래그앤드롭" & ChrW(16), ans(0))
        ' Positions are saved in twips, converted back from pixels: picture 1 at 450|450, then
        ' five empty fields, picture 2's among them since it went back.
        Assert.Equal("450|450,,,,,", ans(1))
    End Sub

    <Fact>
    Public Sub AnAnalysisOpenedFromThePartShowsItsPictureAndSavesTheAnswer()
        LoadExam("vi2_1", "VI")
        Ui.Answer(DialogResult.OK, DialogResult.OK)
        Ui.Run(Sub()
                   F.frmMainVI.Show()
                   ' btnStart on the first question opens frmMainQAnaly with the question's
                   ' picture and text.
                   F.frmMainVI.btnStart.PerformClick()
                   Assert.NotNull(F.frmMainQAnaly.picExamSub.Image)
                   Assert.Equal("주차장 출입구에서 차량 한 대가 차단기를 밀고 들어갔다.", F.frmMainQAnaly.txtExamSub.Text)
                   F.frmMainQAnaly.txtAns.Text = "차단기를 점검한다."
                   F.frmMainQAnaly.btnClose.PerformClick()
               End Sub)
        Dim ans = File.ReadAllLines("c:\icqatest\userdata\E100_01.ans")
        Assert.EndsWith(ChrW(16) & "분석" & ChrW(16), ans(0))
        Assert.Equal("차단기를 점검한다&#46;", ans(1))
    End Sub

    <Fact>
    Public Sub AVideoQuestionShowsItsCamerasAndSavesTheAnswer()
        LoadExam("vi2_1", "VI")
        ' Question 8 lies past vi2_1's three-question first part, so frmMain opens it, showing
        ' frmMainQCam.
        pExNo = 8
        Ui.Answer(DialogResult.OK, DialogResult.OK)
        Ui.Run(Sub()
                   F.frmMain.Show()
                   F.frmMain.btnStart.PerformClick()
                   Assert.True(F.frmMainQCam.Visible)
                   ' The page is made from colExamSub (Mono's WebBrowser has no engine to show it).
                   Assert.Contains("CAM2@http://up3.exam-upload.example/stexample/video/cam2.mp4", pTemp)
                   F.frmMainQCam.txtAns.Text = "담장을 넘는 사람"
                   F.frmMainQCam.btnClose.PerformClick()
               End Sub)
        Dim ans = File.ReadAllLines("c:\icqatest\userdata\E100_08.ans")
        Assert.EndsWith(ChrW(16) & "영상" & ChrW(16), ans(0))
        Assert.Equal("담장을 넘는 사람", ans(1))
    End Sub

    <Fact>
    Public Sub APictureOfTheQuestionOpensZoomedAndTheZoomClosesOnClick()
        ' A 120 × 80 bitmap as the question's first picture; the zoom must show it at that size.
        Directory.CreateDirectory("c:\icqatest\userinfo\")
        Using b As New Bitmap(120, 80)
            b.Save("c:\icqatest\userinfo\bmp1.jpg", Imaging.ImageFormat.Jpeg)
        End Using
        pExNo = 4 : pExTitle = "그림을 보고 답하시오."
        Ui.Run(Sub()
                   F.frmExamView.Show()
                   Assert.Equal("[문제4]", F.frmExamView.Text)
                   StandIn.ClickPic(F.frmExamView.picExamView1)
                   Dim zoom = Application.OpenForms.OfType(Of frmExamViewZoom).Single()
                   Assert.Equal(New Size(120, 80), zoom.picShow.Image.Size)
                   StandIn.ClickPic(zoom.picShow)
                   Assert.Empty(Application.OpenForms.OfType(Of frmExamViewZoom))
               End Sub)
    End Sub

    <Fact>
    Public Sub TheAdminTestOfThePartStaysBehindItsCode()
        LoadExam("sa2_1", "SA")
        ' The lambda only sets DialogResult to OK and enters no code, so double-clicking lblTimerA
        ' must write no answer file and leave Ui.Messages empty.
        Ui.OnModal(Of Form)(Sub(f) f.DialogResult = DialogResult.OK)
        Ui.Run(Sub()
                   F.frmMainSA.Show()
                   StandIn.Mouse(F.frmMainSA.lblTimerA, "OnMouseDoubleClick", 1, 1)
               End Sub)
        Assert.Empty(Directory.GetFiles("c:\icqatest\userdata\"))
        Assert.Empty(Ui.Messages)
    End Sub
End Class
