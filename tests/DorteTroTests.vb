Imports dorteTro

''' <summary>The stand-in exam/update server (stubs/server) on a free port, reached through the proxy setting.</summary>
Friend Module StandIn
    Public Function Start(ByVal dataFolder As String) As server.Server
        Dim s As New server.Server(dataFolder, 0)
        Dim t As New Threading.Thread(AddressOf s.Serve) With {.IsBackground = True}
        t.Start()
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", s.Port)
        Return s
    End Function

    Public ReadOnly Property RepoData As String
        Get
            Return Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "stubs", "server", "data"))
        End Get
    End Property

    ''' <summary>Clicks a picture "button" as the mouse does (raises its Click event).</summary>
    Public Sub ClickPic(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub
End Module

Public Class DorteTroTests
    Implements IDisposable

    Private Shared ReadOnly Exams As server.Server = StandIn.Start(StandIn.RepoData)

    Private Shared ReadOnly Property F As dorteTro.My.MyProject.MyForms
        Get
            Return dorteTro.My.MyProject.Forms
        End Get
    End Property

    Public Sub New()
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", Exams.Port)
        If Directory.Exists("c:\icqatest\") Then Directory.Delete("c:\icqatest\", True)
        pExamxmlDS = New DataSet
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Reset()
    End Sub

    Private Shared Sub Login(ByVal user As String, ByVal kind As String)
        F.frmLogin.Show()
        F.frmLogin.txtUser.Text = user
        F.frmLogin.txtExamID.Text = "E100"
        F.frmLogin.comKind.SelectedItem = kind
        F.frmLogin.comLevels.SelectedItem = "2급"
        StandIn.ClickPic(F.frmLogin.picOK)
    End Sub

    ''' <summary>The general exam of the shipped 컴퓨터소양 exam, as frmCheck3 leaves it for frmMain.</summary>
    Private Shared Sub LoadExam()
        Directory.CreateDirectory("c:\icqatest\userdata\")
        pExamxmlDS.ReadXml(Path.Combine(StandIn.RepoData, "exam", "ck2_1", "ck2_1.xml"), XmlReadMode.ReadSchema)
        pUserName = "홍길동" : pExamID = "E100" : pTitle = "컴퓨터소양 2급 예제 1회"
        pKind = "CK" : pLevels = "2" : pPS = "S" : pExTotal = 2 : pExTime = 1800
    End Sub

    <Fact>
    Public Sub LoginListsTheCatalogExamsAndGoesToTheHelpPage()
        Directory.CreateDirectory("c:\icqatest\")
        File.WriteAllText("c:\icqatest\old_1.zip", "zip")
        Ui.Run(Sub()
                   Login("홍길동", "컴퓨터소양")
                   Assert.True(F.frmCheckHelp.Visible)
               End Sub)
        Assert.Equal({"홍길동님 로그인 하였습니다."}, Ui.Messages)
        Assert.Equal("컴퓨터소양 2급 예제 1회", pTitleList)
        Assert.Equal("exam/ck2_1.zip", pFileList)
        Assert.Equal("CK", pKind)
        Assert.True(File.Exists("c:\icqabackup\old_1.zip"))
        Assert.False(File.Exists("c:\icqatest\old_1.zip"))
    End Sub

    <Fact>
    Public Sub AnErrorFrameIsShownAndLoginStays()
        Ui.Run(Sub()
                   Login("홍길동", "지능형로봇")
                   Assert.True(F.frmLogin.Visible)
               End Sub)
        Assert.Equal({"등록된 시험 종류가 아닙니다."}, Ui.Messages)
    End Sub

    <Fact>
    Public Sub AnEmptyFieldAsksNothing()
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
                   pFileList = "exam/none_1.zip"
                   StandIn.ClickPic(F.frmCheckHelp.picOk)
                   StandIn.ClickPic(F.frmCheck2.picDown)
                   Dim until = Now.AddSeconds(20)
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
                   CType(F.frmMain.panAns.Controls(2), CheckBox).Checked = True
                   CType(F.frmMain.panAns.Controls(4), CheckBox).Checked = True
                   F.frmMain.btnQu2.PerformClick()
                   Assert.True(F.frmMain.panExamViewW.Visible)
                   Assert.Equal(Color.LimeGreen, F.frmMain.btnQu1.BackColor)
                   F.frmMain.txtAns.Text = "RAM, ROM"
                   F.frmMain.btnQu1.PerformClick()
                   Assert.Equal(Color.LimeGreen, F.frmMain.btnQu2.BackColor)
                   Assert.True(CType(F.frmMain.panAns.Controls(4), CheckBox).Checked)
               End Sub)
        Dim q1 = File.ReadAllLines("c:\icqatest\userdata\E100_01.ans")
        Assert.StartsWith(String.Join(ChrW(16), {"홍길동", "E100", "컴퓨터소양 2급 예제 1회", "01"}), q1(0))
        Assert.EndsWith(ChrW(16) & "다지선다형" & ChrW(16), q1(0))
        Assert.Equal("3&#44;5", q1(1))
        Assert.Equal("RAM&#44; ROM", File.ReadAllLines("c:\icqatest\userdata\E100_02.ans")(1))
    End Sub

    <Fact>
    Public Sub WhenTimeRunsOutTheAnswerIsSavedAndTheExamEnds()
        LoadExam()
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
    Public Sub EndingTheExamSendsAndEmptiesTheFolders()
        LoadExam()
        Directory.CreateDirectory("c:\icqatest\exam\")
        File.WriteAllText("c:\icqatest\userdata\E100_01.ans", "answer")
        Ui.Answer(DialogResult.Yes)
        Ui.Run(Sub()
                   F.frmMain.Show()
                   F.frmMain.btnEnd.PerformClick()
                   Assert.True(F.frmCheckAns.Visible)
                   StandIn.ClickPic(F.frmCheckAns.picSend)
                   Assert.True(F.frmCheckEnd.Visible)
               End Sub)
        Assert.False(Directory.Exists("c:\icqatest\exam\"))
        Assert.False(Directory.Exists("c:\icqatest\userdata\"))
    End Sub
End Class
