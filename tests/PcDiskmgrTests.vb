Imports System.Reflection
Imports pcDiskmgr

''' <summary>
''' Tests for the disk management tool; volumes and disks are chosen by clicking their graph panels,
''' and the dialogs are answered by handlers registered before the click that opens them.
''' </summary>
Public Class PcDiskmgrTests
    Implements IDisposable

    Private Shared ReadOnly Property F As pcDiskmgr.My.MyProject.MyForms
        Get
            Return pcDiskmgr.My.MyProject.Forms
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Reset()
    End Sub

    ' Saved records of 디스크 0 (grid rows: 0 C:, 1 D:, 2 free space, 3 a volume with no letter; ids 1 to 4).
    Private Shared ReadOnly Records As String() = {
        Rec(0, "Disk", "디스크 0", "기본", "1000.00GB", "400.00GB", "온라인", "IDE", "MBR", ""),
        Rec(0, "Volum", "새 볼륨", "(C:)", "단순", "기본", "NTFS", "정상(부팅&#44; 주 파티션)", "100GB", "50GB", "50%", "아니요", "0%", "디스크 0"),
        Rec(1, "Volum", "데이터", "(D:)", "단순", "기본", "NTFS", "정상 (주 파티션)", "300GB", "300GB", "100%", "아니요", "0%", "디스크 0"),
        Rec(2, "Volum", "", "", "단순", "기본", "", "할당되지 않음", "400GB", "400GB", "100%", "아니요", "0%", "디스크 0"),
        Rec(3, "Volum", "숨김", "", "단순", "기본", "NTFS", "정상 (주 파티션)", "200GB", "200GB", "100%", "아니요", "0%", "디스크 0")}

    ''' <summary>
    ''' Builds a record line: the number, ChrW(16), then the fields joined by ChrW(17); for example
    ''' Rec(2, "a", "b") gives "2" &amp; ChrW(16) &amp; "a" &amp; ChrW(17) &amp; "b". In Records the
    ''' disk line and the first volume line both use 0.
    ''' </summary>
    Private Shared Function Rec(ByVal no As Integer, ParamArray fields() As String) As String
        Return no & ChrW(16) & String.Join(ChrW(17), fields)
    End Function

    Private Shared Sub Start(ParamArray records() As String)
        ' With no records the tool falls back to its sample disk, which
        ' FirstStartShowsTheSampleDisk checks.
        Ui.WriteUserInfo(Ui.Header("E100", "05", "pcDiskmgr"), records)
        Ui.Run(Sub() F.mdiMain.Show())
    End Sub

    ''' <summary>Clicks the graph panel of the volume or disk (vpanc_/vpanleft_ plus its id) as the mouse does.</summary>
    Private Shared Sub ClickGraph(ByVal name As String, ByVal button As MouseButtons)
        ' Find with searchAllChildren set searches the nested panels by Name; (0) throws if no
        ' panel has that name.
        Dim pan = F.frmMain.tpanSub.Controls.Find(name, True)(0)
        ' Reflection calls the protected Control.OnMouseClick, so the panel's MouseClick handlers
        ' run as they would for a real click at (5, 5) with the given button; panels have no
        ' PerformClick.
        GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(pan, {New MouseEventArgs(button, 1, 5, 5, 0)})
    End Sub

    Private Shared Function Cell(ByVal row As Integer, ByVal col As String) As String
        ' The cell Value is an Object returned as String, which needs implicit conversion to
        ' compile.
        Return F.frmMain.dgVolum.Rows(row).Cells(col).Value
    End Function

    <Fact>
    Public Sub ChangesTheLetterOfTheVolumeClickedInTheGraph()
        Start(Records)
        Ui.OnModal(Of frmDiskmgrDrive)(Sub(dlg)
                        ' The volume without a letter opens the dialog with the "no letter" option
                        ' checked.
                        Assert.True(dlg.rdoNone.Checked)
                        dlg.rdoDrive.Checked = True
                        ' The combo box holds Char items, so E is selected as "E"c.
                        dlg.comDrive.SelectedItem = "E"c
                        dlg.btnOK.PerformClick()
                    End Sub)
        Ui.Run(Sub()
                   ' The grid's current row is deliberately D: (row 1); the graph click must
                   ' decide the target, so E has to land on row 3 while row 1 keeps D.
                   F.frmMain.dgVolum.CurrentCell = F.frmMain.dgVolum.Rows(1).Cells(1)
                   ClickGraph("vpanc_4", MouseButtons.Left)
                   F.frmMain.tmenuDriveID.PerformClick()
                   Assert.Equal("(E:)", Cell(3, "colDriveID"))
                   Assert.Equal("(D:)", Cell(1, "colDriveID"))
               End Sub)
    End Sub

    <Fact>
    Public Sub LetterDialogOffersTheVolumesOwnLetterButNoneInUse()
        Start(Records)
        Ui.OnModal(Of frmDiskmgrDrive)(Sub(dlg)
                        ' For D: the dialog preselects its own letter D and leaves out C, which
                        ' another volume uses.
                        Assert.Equal("D"c, dlg.comDrive.SelectedItem)
                        Assert.False(dlg.comDrive.Items.Contains("C"c))
                        dlg.rdoNone.Checked = True
                        dlg.btnOK.PerformClick()
                    End Sub)
        Ui.Run(Sub()
                   ClickGraph("vpanc_2", MouseButtons.Left)
                   F.frmMain.tmenuDriveID.PerformClick()
                   Assert.Equal("", Cell(1, "colDriveID"))
               End Sub)
    End Sub

    <Fact>
    Public Sub FormatsTheVolumeClickedInTheGraph()
        Start(Records)
        Ui.OnModal(Of frmDiskmgrFormat)(Sub(dlg)
                        ' The label box starts as 새 볼륨 even though the clicked volume (id 4) is
                        ' labelled 숨김.
                        Assert.Equal("새 볼륨", dlg.txtVolume.Text)
                        dlg.txtVolume.Text = "시스템"
                        dlg.comFAT.SelectedItem = "FAT32"
                        dlg.btnOK.PerformClick()
                    End Sub)
        Ui.Run(Sub()
                   ClickGraph("vpanc_4", MouseButtons.Left)
                   F.frmMain.tmenuFormat.PerformClick()
                   ' Only row 3 changes; row 0 still has its own label.
                   Assert.Equal("시스템", Cell(3, "colVolum"))
                   Assert.Equal("FAT32", Cell(3, "colFileType"))
                   Assert.Equal("새 볼륨", Cell(0, "colVolum"))
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteLeavesFreeSpaceMergedWithTheFreeSpaceNextToIt()
        Start(Records)
        ' OK answers the delete confirmation, which must be the only message box.
        Ui.Answer(DialogResult.OK)
        Ui.Run(Sub()
                   ClickGraph("vpanc_2", MouseButtons.Left)
                   F.frmMain.tmenuDel.PerformClick()
                   ' Removing D: (300GB in row 1) next to the 400GB free row leaves one free row
                   ' of 300 + 400 = 700GB, so four rows become three and the volume 숨김 moves up to
                   ' row 2.
                   Assert.Equal(3, F.frmMain.dgVolum.Rows.Count)
                   Assert.Equal("할당되지 않음", Cell(1, "colState"))
                   Assert.Equal("700GB", Cell(1, "colSize1"))
                   Assert.Equal("700GB", Cell(1, "colSize2"))
                   Assert.Equal("숨김", Cell(2, "colVolum"))
               End Sub)
        Assert.Single(Ui.Messages)
    End Sub

    <Fact>
    Public Sub NewSimpleVolumeTakesPartOfTheFreeSpace()
        Start(Records)
        Ui.OnModal(Of frmDiskmgrVol1)(Sub(w)
                        ' The first Next leaves the opening page; the size is in MB, so 102400 /
                        ' 1024 = 100GB, and four more Next presses finish the wizard.
                        w.btnNext.PerformClick()
                        w.txtSize3.Text = "102400"
                        For i = 1 To 4
                            w.btnNext.PerformClick()
                        Next
                    End Sub)
        Ui.Run(Sub()
                   ClickGraph("vpanc_3", MouseButtons.Left)
                   F.frmMain.tmenu2VolNew.PerformClick()
                   ' The new volume takes row 2 with E (C and D are in use), and the remaining 400
                   ' - 100 = 300GB stays unallocated in row 3.
                   Assert.Equal("(E:)", Cell(2, "colDriveID"))
                   Assert.Equal("100GB", Cell(2, "colSize1"))
                   Assert.Equal("할당되지 않음", Cell(3, "colState"))
                   Assert.Equal("300GB", Cell(3, "colSize1"))
               End Sub)
    End Sub

    <Fact>
    Public Sub CreatedVhdIsANewDiskThatCanBeInitialised()
        Start(Records)
        Ui.OnModal(Of frmDiskmgrVHDmake)(Sub(dlg)
                        dlg.txtDir.Text = "c:\vhd\a.vhd"
                        dlg.txtSize.Text = "20"
                        dlg.comUnit.SelectedItem = "GB"
                        dlg.btnOK.PerformClick()
                    End Sub)
        Ui.OnModal(Of frmDiskmgrDiskFirstSet)(Sub(dlg)
                        ' The new disk must be listed as 디스크 1, numbered after the restored 디스크 0.
                        Assert.Equal("디스크 1", dlg.lstDisk.Items(0))
                        dlg.btnOK.PerformClick()
                    End Sub)
        Ui.Run(Sub()
                   F.frmMain.mnuActionVHDmake.PerformClick()
                   Dim disk = F.frmMain.dgDisk.Rows(1)
                   Assert.Equal("디스크 1", disk.Cells("colDDisk").Value)
                   Assert.Equal("20GB", disk.Cells("colDSize1").Value)
                   Assert.Equal("초기화 안 됨", disk.Cells("colDState").Value)
                   Assert.Equal("c:\vhd\a.vhd", disk.Cells("colDFile").Value)
                   ' The disk's left panel is named vpanleft_ plus its colDidx value; a right
                   ' click opens cmenuLeft, which is closed before its initialise item is clicked
                   ' directly.
                   ClickGraph("vpanleft_" & disk.Cells("colDidx").Value, MouseButtons.Right)
                   F.frmMain.cmenuLeft.Close()
                   F.frmMain.lmenuSet.PerformClick()
                   ' Initialising moves the disk from 초기화 안 됨 to 온라인 with MBR as the partition
                   ' style.
                   Assert.Equal("온라인", disk.Cells("colDState").Value)
                   Assert.Equal("MBR", disk.Cells("colDPType").Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub AttachedVhdTakesItsSizeFromTheFileAndIsNotAttachedTwice()
        Directory.CreateDirectory("c:\vhd")
        ' A file of 3 * 1024 * 1024 zero bytes; the disk must show 3MB, so the size comes from the
        ' file length and not from any typed value.
        File.WriteAllBytes("c:\vhd\b.vhd", New Byte(3 * 1024 * 1024 - 1) {})
        Start(Records)
        ' The same handler is registered twice because the attach menu is used twice; the second
        ' attach of the same file must be refused with a message and leave two disk rows.
        Dim attach As Action(Of frmDiskmgrVHDcnn) = Sub(d)
                                                        d.txtDir.Text = "c:\vhd\b.vhd"
                                                        d.btnOK.PerformClick()
                                                    End Sub
        Ui.OnModal(attach)
        Ui.OnModal(attach)
        Ui.Run(Sub()
                   F.frmMain.mnuActionVHDcnn.PerformClick()
                   Assert.Equal("3MB", F.frmMain.dgDisk.Rows(1).Cells("colDSize1").Value)
                   F.frmMain.mnuActionVHDcnn.PerformClick()
                   Assert.Equal(2, F.frmMain.dgDisk.Rows.Count)
               End Sub)
        Assert.Equal({"이미 가상 디스크가 연결된 상태입니다."}, Ui.Messages)
    End Sub

    <Fact>
    Public Sub RestoresTheSavedDiskAndSavesItOnExit()
        Start(Records)
        Ui.Run(Sub()
                   Assert.Equal(1, F.frmMain.dgDisk.Rows.Count)
                   ' Row 3 holds the volume with no letter: it is hidden in the grid but still has
                   ' its graph panel vpanc_4.
                   Assert.False(F.frmMain.dgVolum.Rows(3).Visible)
                   Assert.NotEmpty(F.frmMain.tpanSub.Controls.Find("vpanc_4", True))
                   ' Closing through the File menu saves; Take(5) compares only the five lines
                   ' after the header, which must equal Records unchanged.
                   F.frmMain.mnuFileClose.PerformClick()
                   Assert.True(F.mdiMain.Timer1.Enabled)
               End Sub)
        Dim lines = File.ReadAllLines("c:\icqatest\userdata\E100_05.ans")
        Assert.Equal(String.Join(ChrW(16), {"홍길동", "E100", "제 1회 모의시험", "05", "120", "pcDiskmgr", ""}), lines(0))
        Assert.Equal(Records, lines.Skip(1).Take(5))
    End Sub

    <Fact>
    Public Sub FirstStartShowsTheSampleDisk()
        Start()
        Ui.Run(Sub()
                   ' The sample disk is 1000.00GB, with C: in row 0 and a 750.00GB row 1.
                   Assert.Equal("1000.00GB", F.frmMain.dgDisk.Rows(0).Cells("colDSize1").Value)
                   Assert.Equal("(C:)", Cell(0, "colDriveID"))
                   Assert.Equal("750.00GB", Cell(1, "colSize1"))
                   Assert.NotEmpty(F.frmMain.tpanSub.Controls.Find("vpanc_2", True))
               End Sub)
    End Sub
End Class
