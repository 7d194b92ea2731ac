Imports ntEvent

Public Class NtEventTests
    Implements IDisposable

    Private Shared ReadOnly Property F As ntEvent.My.MyProject.MyForms
        Get
            Return ntEvent.My.MyProject.Forms
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Reset()
    End Sub

    ' Starts the tool as dorteTro does, with earlier answer lines.
    Private Shared Sub Start(ParamArray answerLines() As String)
        ' Start does not marshal itself, so every caller runs it inside Ui.Run.
        Ui.WriteUserInfo(Ui.Header("E100", "07", "ntEvent"), answerLines)
        F.mdiMain.Show()
    End Sub

    ' Selects the child of "Windows 로그" with this text, as a click in the tree does.
    Private Shared Function SelectLog(ByVal text As String) As TreeNode
        ' Nodes(0).Nodes(1) is the Windows logs folder; First throws InvalidOperationException
        ' when no child has this text.
        Dim node = F.frmMain.tvLeft.Nodes(0).Nodes(1).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = text)
        F.frmMain.tvLeft.SelectedNode = node
        Return node
    End Function

    Private Shared Function PropRow(ByVal kind As String) As DataRow
        ' The Prop row for a log is found by Part and Kind; (0) throws when the log has no such
        ' row.
        Return vdgView.Table.Select("Part='Prop' and Kind='" & kind & "'")(0)
    End Function

    Private Shared Sub CallPrivate(ByVal target As Object, ByVal name As String, ParamArray args() As Object)
        ' Only non-public instance methods are found; a wrong name makes GetMethod return Nothing
        ' and the call throw.
        target.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, args)
    End Sub

    <Fact>
    Public Sub SummaryDoubleClickOpensTheLogWithItsEvents()
        Ui.Run(Sub()
                   Start()
                   Dim summary = F.frmMain.lvLevel1
                   Assert.Equal({"응용 프로그램", "보안", "Setup", "시스템", "Forwarded Events"}, summary.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                   ' Column 2 of the summary is the event count; the 6 matches the rows the System
                   ' log shows after the double-click.
                   Assert.Equal("6", summary.Items(3).SubItems(2).Text)
                   summary.Items(3).Selected = True
                   ' The handler is given Nothing as its event args, so it works from the selected
                   ' item alone.
                   CallPrivate(F.frmMain, "lvLevel1_MouseDoubleClick", summary, Nothing)
                   Assert.Equal("시스템", F.frmMain.tvLeft.SelectedNode.Text)
                   Assert.Equal(6, F.frmMain.lvlevel2.Items.Count)
                   Assert.Equal("7000", F.frmMain.lvlevel2.Items(3).SubItems(3).Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub FilterShowsTheTickedLevelsUntilCleared()
        Ui.Run(Sub()
                   Start()
                   Dim node = SelectLog("시스템")
                   Ui.OnModal(Of frmFilter)(Sub(d)
                                                  ' Ticking chkLevel3 narrows the log to one level;
                                                  ' that level text goes both into the node's Tag and
                                                  ' into the Prop row's Filter, leaving 2 of 6 events.
                                                  d.chkLevel3.Checked = True
                                                  d.btnOK.PerformClick()
                                              End Sub)
                   F.frmMain.dmenuFiltering.PerformClick()
                   Assert.Equal("오류", node.Tag)
                   Assert.Equal("오류", PropRow("시스템")("Filter"))
                   Assert.Equal(2, F.frmMain.lvlevel2.Items.Count)
                   F.frmMain.dmenuFilterDel.PerformClick()
                   Assert.Equal("", PropRow("시스템")("Filter"))
                   Assert.Equal(6, F.frmMain.lvlevel2.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub CopiedEventIsWrittenToTheLogOnExit()
        Dim shown As String = ""
        Ui.Run(Sub()
                   Start()
                   SelectLog("시스템")
                   F.frmMain.lvlevel2.Items(3).Selected = True
                   Ui.OnModal(Of frmEvent)(Sub(d)
                                                 ' The dialog's text is captured here and checked
                                                 ' after Ui.Run, once the dialog is gone.
                                                 shown = d.lblEventID.Text & "|" & d.lblName.Text & "|" & d.txtValue.Text
                                                 d.btnCopy.PerformClick()
                                                 d.btnClose.PerformClick()
                                             End Sub)
                   F.frmMain.emenuProp.PerformClick()
                   F.frmMain.mnuFileClose.PerformClick()
                   Assert.True(F.mdiMain.Timer1.Enabled)
               End Sub)
        Assert.StartsWith("7000|오류|""Print Spooler", shown)
        Dim log = File.ReadAllText("c:\icqatest\userdata\E100_07.log")
        ' The copied event goes to E100_07.log as a Log record with the log and level, keeps its
        ' CRLF line breaks, and ends with two empty fields and "1".
        Assert.Contains(ChrW(16) & "Log" & ChrW(17) & "시스템" & ChrW(17) & "오류" & ChrW(17), log)
        Assert.Contains("못했습니다." & vbCrLf & "지정된", log)
        Assert.Contains(ChrW(17) & ChrW(17) & "1" & vbCrLf, log)
    End Sub

    <Fact>
    Public Sub LogPropertiesAreSavedInTheAnswer()
        Ui.Run(Sub()
                   Start()
                   SelectLog("보안")
                   Ui.OnModal(Of frmProp)(Sub(d)
                                                d.nudMax.Value = 40960
                                                d.rdoFull3.Checked = True
                                                d.btnOK.PerformClick()
                                            End Sub)
                   F.frmMain.dmenuProp.PerformClick()
                   F.frmMain.mnuFileClose.PerformClick()
               End Sub)
        Dim lines = File.ReadAllLines("c:\icqatest\userdata\E100_07.ans")
        ' Only properties changed, so the answer holds one Prop record with index 7; its eighth
        ' field packs the size and option flags, and no .log file is made.
        Assert.Equal("7" & ChrW(16) & "Prop" & ChrW(17) & "보안" & ChrW(17) & ChrW(17) & ChrW(17) & ChrW(17) & ChrW(17) & ChrW(17) & "40960|0|0|1" & ChrW(17) & ChrW(17) & "0", lines(1))
        Assert.False(File.Exists("c:\icqatest\userdata\E100_07.log"))
    End Sub

    <Fact>
    Public Sub EarlierAnswersAreRestoredOnRestart()
        ' p builds a Prop record of ten fields, with the value eighth and the filter ninth, as in
        ' the saved line above.
        Dim p = Function(idx As String, kind As String, value As String, filter As String) idx & ChrW(16) & String.Join(ChrW(17), {"Prop", kind, "", "", "", "", "", value, filter, "0"})
        Dim maxSize As Decimal, full3 As Boolean
        Ui.Run(Sub()
                   Start(p("7", "보안", "40960|0|0|1", ""), p("18", "시스템", "", "경고|오류"))
                   Dim node = SelectLog("시스템")
                   Assert.Equal("경고|오류", node.Tag)
                   ' A filter of two levels joined by "|" shows 3 of the System log's 6 events.
                   Assert.Equal(3, F.frmMain.lvlevel2.Items.Count)
                   SelectLog("보안")
                   Ui.OnModal(Of frmProp)(Sub(d)
                                                maxSize = d.nudMax.Value
                                                full3 = d.rdoFull3.Checked
                                                d.btnCancel.PerformClick()
                                            End Sub)
                   F.frmMain.dmenuProp.PerformClick()
               End Sub)
        Assert.Equal(40960D, maxSize)
        Assert.True(full3)
    End Sub

    <Fact>
    Public Sub QuotedDescriptionSpansLinesAndACommaDropsTheEvent()
        ' These are CSV lines: a quoted description may run over lines and is joined with CRLF
        ' plus a trailing CRLF, while the line whose description has an unquoted comma is dropped,
        ' so only IDs 1 and 3 remain.
        Dim lines = {"수준,날짜 및 시간,원본,이벤트 ID,작업 범주,설명",
                     "정보,d,src,1,없음,""첫 줄", "둘째 줄""",
                     "오류,d,src,2,없음,설명, 쉼표",
                     "경고,d,src,3,없음,끝"}
        Ui.Run(Sub()
                   Start()
                   CallPrivate(F.frmMain, "subLogSet", lines, "테스트")
               End Sub)
        Dim events = vdgView.Table.Select("Part='Log' and Kind='테스트'")
        Assert.Equal({"1", "3"}, events.Select(Function(r) r("EventID").ToString))
        Assert.Equal("""첫 줄" & vbCrLf & "둘째 줄""" & vbCrLf, events(0)("Value"))
    End Sub
End Class
