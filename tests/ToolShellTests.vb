Imports pcFolder

''' <summary>
''' Each test writes the candidate file first, then drives the forms inside Ui.Run on the shared UI
''' thread; Dispose closes every window and clears queued answers and messages so no test sees
''' another's state.
''' </summary>
Public Class ToolShellTests
    Implements IDisposable

    ''' <summary>
    ''' Shorthand for the project's default form instances, the same ones the code under test uses.
    ''' </summary>
    Private Shared ReadOnly Property F As pcFolder.My.MyProject.MyForms
        Get
            Return pcFolder.My.MyProject.Forms
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Reset()
    End Sub

    <Fact>
    Public Sub NoCandidateFileClosesTheTool()
        Ui.WriteUserInfo(Ui.Header("E100", "01", "pcFolder"))
        ' Deleting the file just written leaves the folders empty, so loading finds no candidate
        ' file.
        File.Delete("c:\icqatest\userinfo\userinfo.inf")
        Ui.Run(Sub()
                   ' mdiMain closes itself in Load; Mono then refuses to show the disposed window.
                   Assert.Throws(Of ObjectDisposedException)(Sub() F.mdiMain.Show())
                   Assert.Equal({"수험자 정보가 없습니다. 더이상 진행할 수 없습니다."}, Ui.Messages)
                   Assert.False(F.frmMain.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub HeaderFieldsReachTheGlobals()
        ' The answer line holds key "0" and value "a&amp;b", separated by ChrW(16); the entity is
        ' expected to be decoded to "a&b".
        Ui.WriteUserInfo(Ui.Header("E200", "07", "pcFolder"), "0" & ChrW(16) & "a&amp;b")
        Ui.Run(Sub()
                   F.mdiMain.Show()
                   Assert.Equal("E200", modName.pExamID)
                   Assert.Equal(120L, modName.pUseTime)
                   Assert.Equal("pcFolder", modName.pExamType)
                   Assert.Equal({"0"}, modName.pQKey)
                   Assert.Equal({"a&b"}, modName.pQValue)
                   ' The label joins the header's name and exam ID with two spaces.
                   Assert.Equal("홍길동  E200", F.frmTop.lblInfo.Text)
                   ' The header number "07" is shown without its leading zero.
                   Assert.Equal("[문제7]", F.frmTop.lblExNo.Text)
               End Sub)
    End Sub
End Class
