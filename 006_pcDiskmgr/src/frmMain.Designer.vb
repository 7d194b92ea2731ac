Partial Class frmMain
    Inherits System.Windows.Forms.Form

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim nodSub2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("디스크 관리")
        Dim nodSub1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("저장소", New System.Windows.Forms.TreeNode() {nodSub2})
        Dim nodRoot As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("컴퓨터 관리(로컬)", New System.Windows.Forms.TreeNode() {nodSub1})
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.timWait = New System.Windows.Forms.Timer(Me.components)
        Me.timMsg = New System.Windows.Forms.Timer(Me.components)
        Me.mnuMain = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileOption = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFileClose = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAction = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuActionRefresh = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuActionRecheck = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuActionVHDmake = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuActionVHDcnn = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuActionHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuView = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewUp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewUpDisk = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewUpVolum = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewUpGraph = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewDown = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewDownDisk = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewDownVolum = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewDownGraph = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewDownHide = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewSetup = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewDrive = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuViewUser = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuHelp3 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp4 = New System.Windows.Forms.ToolStripMenuItem
        Me.stateMain = New System.Windows.Forms.StatusStrip
        Me.toolMain = New System.Windows.Forms.ToolStrip
        Me.tool1 = New System.Windows.Forms.ToolStripButton
        Me.spMain = New System.Windows.Forms.SplitContainer
        Me.tvLeft = New System.Windows.Forms.TreeView
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.spsub = New System.Windows.Forms.SplitContainer
        Me.dgDisk = New System.Windows.Forms.DataGridView
        Me.colDImg = New System.Windows.Forms.DataGridViewImageColumn
        Me.colDDisk = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDSize1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDSize2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDState = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDDiskType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDPType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDFile = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDidx = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgVolum = New System.Windows.Forms.DataGridView
        Me.colImg = New System.Windows.Forms.DataGridViewImageColumn
        Me.colVolum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDriveID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colLayout = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDiskType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colFileType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colState = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSize1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSize2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSize3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colFlaw = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colOver = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDisk = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colidx = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tpanMain = New System.Windows.Forms.TableLayoutPanel
        Me.pansub1 = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.tpanSub = New System.Windows.Forms.TableLayoutPanel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tmenuOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.tmenuExp = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.tmenuDriveID = New System.Windows.Forms.ToolStripMenuItem
        Me.tmenuFormat = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.tmenuVolMax = New System.Windows.Forms.ToolStripMenuItem
        Me.tmenuVolMin = New System.Windows.Forms.ToolStripMenuItem
        Me.tmenuVolMirror = New System.Windows.Forms.ToolStripMenuItem
        Me.tmenuDel = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.tmenuProp = New System.Windows.Forms.ToolStripMenuItem
        Me.tmenuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.cmenu2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tmenu2VolNew = New System.Windows.Forms.ToolStripMenuItem
        Me.tmenu2VolSpan = New System.Windows.Forms.ToolStripMenuItem
        Me.tmenu2VolStripe = New System.Windows.Forms.ToolStripMenuItem
        Me.tmenu2Mirror = New System.Windows.Forms.ToolStripMenuItem
        Me.tmenu2VolRaid = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.tmenu2Prop = New System.Windows.Forms.ToolStripMenuItem
        Me.tmenu2Help = New System.Windows.Forms.ToolStripMenuItem
        Me.cmenuLeft = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.lmenuSet = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.lmenuProp = New System.Windows.Forms.ToolStripMenuItem
        Me.lmenuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMain.SuspendLayout()
        Me.toolMain.SuspendLayout()
        Me.spMain.Panel1.SuspendLayout()
        Me.spMain.Panel2.SuspendLayout()
        Me.spMain.SuspendLayout()
        Me.spsub.Panel1.SuspendLayout()
        Me.spsub.Panel2.SuspendLayout()
        Me.spsub.SuspendLayout()
        CType(Me.dgDisk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgVolum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpanMain.SuspendLayout()
        Me.pansub1.SuspendLayout()
        Me.cMenu.SuspendLayout()
        Me.cmenu2.SuspendLayout()
        Me.cmenuLeft.SuspendLayout()
        Me.SuspendLayout()
        '
        'timWait
        '
        Me.timWait.Interval = 1000
        '
        'timMsg
        '
        Me.timMsg.Interval = 1000
        '
        'mnuMain
        '
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuAction, Me.mnuView, Me.mnuHelp})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(962, 24)
        Me.mnuMain.TabIndex = 27
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileOption, Me.ToolStripSeparator1, Me.mnuFileClose})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(58, 20)
        Me.mnuFile.Text = "파일(&F)"
        '
        'mnuFileOption
        '
        Me.mnuFileOption.Name = "mnuFileOption"
        Me.mnuFileOption.Size = New System.Drawing.Size(130, 22)
        Me.mnuFileOption.Text = "옵션(&P)..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(127, 6)
        '
        'mnuFileClose
        '
        Me.mnuFileClose.Name = "mnuFileClose"
        Me.mnuFileClose.Size = New System.Drawing.Size(130, 22)
        Me.mnuFileClose.Text = "끝내기(&X)"
        '
        'mnuAction
        '
        Me.mnuAction.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuActionRefresh, Me.mnuActionRecheck, Me.mnuActionVHDmake, Me.mnuActionVHDcnn, Me.ToolStripSeparator2, Me.mnuActionHelp})
        Me.mnuAction.Name = "mnuAction"
        Me.mnuAction.Size = New System.Drawing.Size(59, 20)
        Me.mnuAction.Text = "동작(&A)"
        '
        'mnuActionRefresh
        '
        Me.mnuActionRefresh.Name = "mnuActionRefresh"
        Me.mnuActionRefresh.Size = New System.Drawing.Size(186, 22)
        Me.mnuActionRefresh.Text = "새로 고침(&F)"
        '
        'mnuActionRecheck
        '
        Me.mnuActionRecheck.Name = "mnuActionRecheck"
        Me.mnuActionRecheck.Size = New System.Drawing.Size(186, 22)
        Me.mnuActionRecheck.Text = "디스크 다시 검사(&R)"
        '
        'mnuActionVHDmake
        '
        Me.mnuActionVHDmake.Name = "mnuActionVHDmake"
        Me.mnuActionVHDmake.Size = New System.Drawing.Size(186, 22)
        Me.mnuActionVHDmake.Text = "VHD 만들기"
        '
        'mnuActionVHDcnn
        '
        Me.mnuActionVHDcnn.Name = "mnuActionVHDcnn"
        Me.mnuActionVHDcnn.Size = New System.Drawing.Size(186, 22)
        Me.mnuActionVHDcnn.Text = "VHD 연결"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(183, 6)
        '
        'mnuActionHelp
        '
        Me.mnuActionHelp.Name = "mnuActionHelp"
        Me.mnuActionHelp.Size = New System.Drawing.Size(186, 22)
        Me.mnuActionHelp.Text = "도움말(&H)"
        '
        'mnuView
        '
        Me.mnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuViewUp, Me.mnuViewDown, Me.mnuViewSetup, Me.mnuViewDrive, Me.ToolStripSeparator3, Me.mnuViewUser})
        Me.mnuView.Name = "mnuView"
        Me.mnuView.Size = New System.Drawing.Size(59, 20)
        Me.mnuView.Text = "보기(&V)"
        '
        'mnuViewUp
        '
        Me.mnuViewUp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuViewUpDisk, Me.mnuViewUpVolum, Me.mnuViewUpGraph})
        Me.mnuViewUp.Name = "mnuViewUp"
        Me.mnuViewUp.Size = New System.Drawing.Size(182, 22)
        Me.mnuViewUp.Text = "위쪽(&O)"
        '
        'mnuViewUpDisk
        '
        Me.mnuViewUpDisk.Enabled = False
        Me.mnuViewUpDisk.Name = "mnuViewUpDisk"
        Me.mnuViewUpDisk.Size = New System.Drawing.Size(183, 22)
        Me.mnuViewUpDisk.Text = "디스크 목록(&D)"
        '
        'mnuViewUpVolum
        '
        Me.mnuViewUpVolum.Checked = True
        Me.mnuViewUpVolum.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuViewUpVolum.Enabled = False
        Me.mnuViewUpVolum.Name = "mnuViewUpVolum"
        Me.mnuViewUpVolum.Size = New System.Drawing.Size(183, 22)
        Me.mnuViewUpVolum.Text = "볼륨 목록(&V)"
        '
        'mnuViewUpGraph
        '
        Me.mnuViewUpGraph.Enabled = False
        Me.mnuViewUpGraph.Name = "mnuViewUpGraph"
        Me.mnuViewUpGraph.Size = New System.Drawing.Size(183, 22)
        Me.mnuViewUpGraph.Text = "그래픽으로 보기(&G)"
        '
        'mnuViewDown
        '
        Me.mnuViewDown.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuViewDownDisk, Me.mnuViewDownVolum, Me.mnuViewDownGraph, Me.mnuViewDownHide})
        Me.mnuViewDown.Name = "mnuViewDown"
        Me.mnuViewDown.Size = New System.Drawing.Size(182, 22)
        Me.mnuViewDown.Text = "아래쪽(&M)"
        '
        'mnuViewDownDisk
        '
        Me.mnuViewDownDisk.Enabled = False
        Me.mnuViewDownDisk.Name = "mnuViewDownDisk"
        Me.mnuViewDownDisk.Size = New System.Drawing.Size(183, 22)
        Me.mnuViewDownDisk.Text = "디스크 목록(&D)"
        '
        'mnuViewDownVolum
        '
        Me.mnuViewDownVolum.Enabled = False
        Me.mnuViewDownVolum.Name = "mnuViewDownVolum"
        Me.mnuViewDownVolum.Size = New System.Drawing.Size(183, 22)
        Me.mnuViewDownVolum.Text = "볼륨 목록(&V)"
        '
        'mnuViewDownGraph
        '
        Me.mnuViewDownGraph.Checked = True
        Me.mnuViewDownGraph.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuViewDownGraph.Enabled = False
        Me.mnuViewDownGraph.Name = "mnuViewDownGraph"
        Me.mnuViewDownGraph.Size = New System.Drawing.Size(183, 22)
        Me.mnuViewDownGraph.Text = "그래픽으로 보기(&G)"
        '
        'mnuViewDownHide
        '
        Me.mnuViewDownHide.Enabled = False
        Me.mnuViewDownHide.Name = "mnuViewDownHide"
        Me.mnuViewDownHide.Size = New System.Drawing.Size(183, 22)
        Me.mnuViewDownHide.Text = "숨김(&N)"
        '
        'mnuViewSetup
        '
        Me.mnuViewSetup.Enabled = False
        Me.mnuViewSetup.Name = "mnuViewSetup"
        Me.mnuViewSetup.Size = New System.Drawing.Size(182, 22)
        Me.mnuViewSetup.Text = "설정(&E)..."
        '
        'mnuViewDrive
        '
        Me.mnuViewDrive.Enabled = False
        Me.mnuViewDrive.Name = "mnuViewDrive"
        Me.mnuViewDrive.Size = New System.Drawing.Size(182, 22)
        Me.mnuViewDrive.Text = "드라이브 경로(&D)..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(179, 6)
        '
        'mnuViewUser
        '
        Me.mnuViewUser.Enabled = False
        Me.mnuViewUser.Name = "mnuViewUser"
        Me.mnuViewUser.Size = New System.Drawing.Size(182, 22)
        Me.mnuViewUser.Text = "사용자 지정(&U)..."
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelp1, Me.mnuHelp2, Me.ToolStripSeparator4, Me.mnuHelp3, Me.mnuHelp4})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(71, 20)
        Me.mnuHelp.Text = "도움말(&H)"
        '
        'mnuHelp1
        '
        Me.mnuHelp1.Enabled = False
        Me.mnuHelp1.Name = "mnuHelp1"
        Me.mnuHelp1.Size = New System.Drawing.Size(285, 22)
        Me.mnuHelp1.Text = "도움말 항목"
        '
        'mnuHelp2
        '
        Me.mnuHelp2.Enabled = False
        Me.mnuHelp2.Name = "mnuHelp2"
        Me.mnuHelp2.Size = New System.Drawing.Size(285, 22)
        Me.mnuHelp2.Text = "TechCenter 웹 사이트"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(282, 6)
        '
        'mnuHelp3
        '
        Me.mnuHelp3.Enabled = False
        Me.mnuHelp3.Name = "mnuHelp3"
        Me.mnuHelp3.Size = New System.Drawing.Size(285, 22)
        Me.mnuHelp3.Text = "Microsoft Management Console 정보"
        '
        'mnuHelp4
        '
        Me.mnuHelp4.Enabled = False
        Me.mnuHelp4.Name = "mnuHelp4"
        Me.mnuHelp4.Size = New System.Drawing.Size(285, 22)
        Me.mnuHelp4.Text = "디스크 관리 확장 기능 정보"
        '
        'stateMain
        '
        Me.stateMain.Location = New System.Drawing.Point(0, 677)
        Me.stateMain.Name = "stateMain"
        Me.stateMain.Size = New System.Drawing.Size(962, 22)
        Me.stateMain.TabIndex = 28
        '
        'toolMain
        '
        Me.toolMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tool1})
        Me.toolMain.Location = New System.Drawing.Point(0, 24)
        Me.toolMain.Name = "toolMain"
        Me.toolMain.ShowItemToolTips = False
        Me.toolMain.Size = New System.Drawing.Size(962, 25)
        Me.toolMain.TabIndex = 29
        '
        'tool1
        '
        Me.tool1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tool1.Image = CType(resources.GetObject("tool1.Image"), System.Drawing.Image)
        Me.tool1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tool1.Name = "tool1"
        Me.tool1.Size = New System.Drawing.Size(23, 22)
        Me.tool1.Text = "ToolStripButton1"
        '
        'spMain
        '
        Me.spMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spMain.Location = New System.Drawing.Point(0, 49)
        Me.spMain.Name = "spMain"
        '
        'spMain.Panel1
        '
        Me.spMain.Panel1.Controls.Add(Me.tvLeft)
        '
        'spMain.Panel2
        '
        Me.spMain.Panel2.Controls.Add(Me.spsub)
        Me.spMain.Size = New System.Drawing.Size(962, 628)
        Me.spMain.SplitterDistance = 183
        Me.spMain.TabIndex = 30
        '
        'tvLeft
        '
        Me.tvLeft.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvLeft.ImageIndex = 0
        Me.tvLeft.ImageList = Me.imgList
        Me.tvLeft.Location = New System.Drawing.Point(0, 0)
        Me.tvLeft.Name = "tvLeft"
        nodSub2.ImageKey = "icon3.png"
        nodSub2.Name = "nodSub2"
        nodSub2.SelectedImageKey = "icon3.png"
        nodSub2.Text = "디스크 관리"
        nodSub1.ImageKey = "icon2.png"
        nodSub1.Name = "nodSub1"
        nodSub1.SelectedImageKey = "icon2.png"
        nodSub1.Text = "저장소"
        nodRoot.ImageKey = "icon1.png"
        nodRoot.Name = "nodRoot"
        nodRoot.SelectedImageKey = "icon1.png"
        nodRoot.StateImageKey = "(없음)"
        nodRoot.Text = "컴퓨터 관리(로컬)"
        Me.tvLeft.Nodes.AddRange(New System.Windows.Forms.TreeNode() {nodRoot})
        Me.tvLeft.SelectedImageIndex = 0
        Me.tvLeft.ShowLines = False
        Me.tvLeft.ShowRootLines = False
        Me.tvLeft.Size = New System.Drawing.Size(183, 628)
        Me.tvLeft.StateImageList = Me.imgList
        Me.tvLeft.TabIndex = 0
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgList.Images.SetKeyName(0, "icon1.png")
        Me.imgList.Images.SetKeyName(1, "icon2.png")
        Me.imgList.Images.SetKeyName(2, "icon3.png")
        Me.imgList.Images.SetKeyName(3, "icon4.png")
        Me.imgList.Images.SetKeyName(4, "icon5.png")
        Me.imgList.Images.SetKeyName(5, "icon6.png")
        Me.imgList.Images.SetKeyName(6, "icon7.png")
        Me.imgList.Images.SetKeyName(7, "icon8.png")
        Me.imgList.Images.SetKeyName(8, "icon9.png")
        '
        'spsub
        '
        Me.spsub.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spsub.Location = New System.Drawing.Point(0, 0)
        Me.spsub.Name = "spsub"
        Me.spsub.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'spsub.Panel1
        '
        Me.spsub.Panel1.AutoScroll = True
        Me.spsub.Panel1.BackColor = System.Drawing.Color.White
        Me.spsub.Panel1.Controls.Add(Me.dgDisk)
        Me.spsub.Panel1.Controls.Add(Me.dgVolum)
        '
        'spsub.Panel2
        '
        Me.spsub.Panel2.AutoScroll = True
        Me.spsub.Panel2.BackColor = System.Drawing.Color.White
        Me.spsub.Panel2.Controls.Add(Me.tpanMain)
        Me.spsub.Size = New System.Drawing.Size(775, 628)
        Me.spsub.SplitterDistance = 193
        Me.spsub.TabIndex = 0
        '
        'dgDisk
        '
        Me.dgDisk.AllowUserToAddRows = False
        Me.dgDisk.AllowUserToDeleteRows = False
        Me.dgDisk.AllowUserToResizeRows = False
        Me.dgDisk.BackgroundColor = System.Drawing.Color.White
        Me.dgDisk.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgDisk.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgDisk.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgDisk.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDisk.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colDImg, Me.colDDisk, Me.colDType, Me.colDSize1, Me.colDSize2, Me.colDState, Me.colDDiskType, Me.colDPType, Me.colDFile, Me.colDidx})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgDisk.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgDisk.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgDisk.Location = New System.Drawing.Point(0, 0)
        Me.dgDisk.MultiSelect = False
        Me.dgDisk.Name = "dgDisk"
        Me.dgDisk.RowHeadersVisible = False
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgDisk.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.dgDisk.RowTemplate.Height = 23
        Me.dgDisk.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgDisk.Size = New System.Drawing.Size(647, 173)
        Me.dgDisk.TabIndex = 27
        Me.dgDisk.Visible = False
        '
        'colDImg
        '
        Me.colDImg.FillWeight = 40.0!
        Me.colDImg.Frozen = True
        Me.colDImg.HeaderText = ""
        Me.colDImg.Name = "colDImg"
        Me.colDImg.ReadOnly = True
        Me.colDImg.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDImg.Width = 45
        '
        'colDDisk
        '
        Me.colDDisk.Frozen = True
        Me.colDDisk.HeaderText = "디스크"
        Me.colDDisk.Name = "colDDisk"
        '
        'colDType
        '
        Me.colDType.Frozen = True
        Me.colDType.HeaderText = "형식"
        Me.colDType.Name = "colDType"
        '
        'colDSize1
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.colDSize1.DefaultCellStyle = DataGridViewCellStyle1
        Me.colDSize1.Frozen = True
        Me.colDSize1.HeaderText = "용량"
        Me.colDSize1.Name = "colDSize1"
        '
        'colDSize2
        '
        Me.colDSize2.Frozen = True
        Me.colDSize2.HeaderText = "할당되지 않은 공간"
        Me.colDSize2.Name = "colDSize2"
        Me.colDSize2.ReadOnly = True
        '
        'colDState
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colDState.DefaultCellStyle = DataGridViewCellStyle3
        Me.colDState.Frozen = True
        Me.colDState.HeaderText = "상태"
        Me.colDState.Name = "colDState"
        '
        'colDDiskType
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colDDiskType.DefaultCellStyle = DataGridViewCellStyle4
        Me.colDDiskType.Frozen = True
        Me.colDDiskType.HeaderText = "장치 형식"
        Me.colDDiskType.Name = "colDDiskType"
        '
        'colDPType
        '
        Me.colDPType.HeaderText = "파티션 형식"
        Me.colDPType.Name = "colDPType"
        Me.colDPType.Visible = False
        '
        'colDFile
        '
        Me.colDFile.Frozen = True
        Me.colDFile.HeaderText = "가상디스크"
        Me.colDFile.Name = "colDFile"
        Me.colDFile.ReadOnly = True
        Me.colDFile.Visible = False
        '
        'colDidx
        '
        Me.colDidx.Frozen = True
        Me.colDidx.HeaderText = "id"
        Me.colDidx.Name = "colDidx"
        Me.colDidx.ReadOnly = True
        Me.colDidx.Visible = False
        '
        'dgVolum
        '
        Me.dgVolum.AllowUserToAddRows = False
        Me.dgVolum.AllowUserToDeleteRows = False
        Me.dgVolum.AllowUserToResizeRows = False
        Me.dgVolum.BackgroundColor = System.Drawing.Color.White
        Me.dgVolum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgVolum.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle32.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle32.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgVolum.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle32
        Me.dgVolum.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgVolum.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colImg, Me.colVolum, Me.colDriveID, Me.colLayout, Me.colDiskType, Me.colFileType, Me.colState, Me.colSize1, Me.colSize2, Me.colSize3, Me.colFlaw, Me.colOver, Me.colDisk, Me.colidx})
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle30.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgVolum.DefaultCellStyle = DataGridViewCellStyle30
        Me.dgVolum.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgVolum.Location = New System.Drawing.Point(0, 0)
        Me.dgVolum.MultiSelect = False
        Me.dgVolum.Name = "dgVolum"
        Me.dgVolum.RowHeadersVisible = False
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgVolum.RowsDefaultCellStyle = DataGridViewCellStyle31
        Me.dgVolum.RowTemplate.Height = 23
        Me.dgVolum.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgVolum.Size = New System.Drawing.Size(1128, 173)
        Me.dgVolum.TabIndex = 26
        Me.dgVolum.Visible = False
        '
        'colImg
        '
        Me.colImg.FillWeight = 40.0!
        Me.colImg.Frozen = True
        Me.colImg.HeaderText = ""
        Me.colImg.Name = "colImg"
        Me.colImg.ReadOnly = True
        Me.colImg.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colImg.Width = 45
        '
        'colVolum
        '
        Me.colVolum.Frozen = True
        Me.colVolum.HeaderText = "볼륨"
        Me.colVolum.Name = "colVolum"
        Me.colVolum.ReadOnly = True
        '
        'colDriveID
        '
        Me.colDriveID.FillWeight = 40.0!
        Me.colDriveID.Frozen = True
        Me.colDriveID.HeaderText = ""
        Me.colDriveID.Name = "colDriveID"
        Me.colDriveID.Width = 40
        '
        'colLayout
        '
        Me.colLayout.Frozen = True
        Me.colLayout.HeaderText = "레이아웃"
        Me.colLayout.Name = "colLayout"
        '
        'colDiskType
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.colDiskType.DefaultCellStyle = DataGridViewCellStyle6
        Me.colDiskType.FillWeight = 80.0!
        Me.colDiskType.Frozen = True
        Me.colDiskType.HeaderText = "형식"
        Me.colDiskType.Name = "colDiskType"
        Me.colDiskType.Width = 80
        '
        'colFileType
        '
        Me.colFileType.Frozen = True
        Me.colFileType.HeaderText = "파일 시스템"
        Me.colFileType.Name = "colFileType"
        Me.colFileType.ReadOnly = True
        '
        'colState
        '
        Me.colState.FillWeight = 300.0!
        Me.colState.Frozen = True
        Me.colState.HeaderText = "상태"
        Me.colState.Name = "colState"
        Me.colState.ReadOnly = True
        Me.colState.Width = 300
        '
        'colSize1
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colSize1.DefaultCellStyle = DataGridViewCellStyle7
        Me.colSize1.Frozen = True
        Me.colSize1.HeaderText = "용량"
        Me.colSize1.Name = "colSize1"
        '
        'colSize2
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colSize2.DefaultCellStyle = DataGridViewCellStyle29
        Me.colSize2.Frozen = True
        Me.colSize2.HeaderText = "남은 공간"
        Me.colSize2.Name = "colSize2"
        '
        'colSize3
        '
        Me.colSize3.FillWeight = 120.0!
        Me.colSize3.Frozen = True
        Me.colSize3.HeaderText = "남은 공간 비율"
        Me.colSize3.Name = "colSize3"
        Me.colSize3.Visible = False
        Me.colSize3.Width = 120
        '
        'colFlaw
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colFlaw.DefaultCellStyle = DataGridViewCellStyle9
        Me.colFlaw.Frozen = True
        Me.colFlaw.HeaderText = "내결함성"
        Me.colFlaw.Name = "colFlaw"
        '
        'colOver
        '
        Me.colOver.Frozen = True
        Me.colOver.HeaderText = "오버헤드"
        Me.colOver.Name = "colOver"
        Me.colOver.ReadOnly = True
        '
        'colDisk
        '
        Me.colDisk.Frozen = True
        Me.colDisk.HeaderText = "디스크"
        Me.colDisk.Name = "colDisk"
        Me.colDisk.ReadOnly = True
        Me.colDisk.Visible = False
        '
        'colidx
        '
        Me.colidx.Frozen = True
        Me.colidx.HeaderText = "idx"
        Me.colidx.Name = "colidx"
        Me.colidx.ReadOnly = True
        '
        'tpanMain
        '
        Me.tpanMain.AutoScroll = True
        Me.tpanMain.BackColor = System.Drawing.SystemColors.Control
        Me.tpanMain.ColumnCount = 1
        Me.tpanMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tpanMain.Controls.Add(Me.pansub1, 0, 1)
        Me.tpanMain.Controls.Add(Me.tpanSub, 0, 0)
        Me.tpanMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tpanMain.Location = New System.Drawing.Point(0, 0)
        Me.tpanMain.Name = "tpanMain"
        Me.tpanMain.RowCount = 2
        Me.tpanMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tpanMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tpanMain.Size = New System.Drawing.Size(775, 431)
        Me.tpanMain.TabIndex = 1
        '
        'pansub1
        '
        Me.pansub1.BackColor = System.Drawing.SystemColors.Control
        Me.pansub1.Controls.Add(Me.Label9)
        Me.pansub1.Controls.Add(Me.Label10)
        Me.pansub1.Controls.Add(Me.Label7)
        Me.pansub1.Controls.Add(Me.Label8)
        Me.pansub1.Controls.Add(Me.Label5)
        Me.pansub1.Controls.Add(Me.Label6)
        Me.pansub1.Controls.Add(Me.Label3)
        Me.pansub1.Controls.Add(Me.Label4)
        Me.pansub1.Controls.Add(Me.Label2)
        Me.pansub1.Controls.Add(Me.Label1)
        Me.pansub1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pansub1.Location = New System.Drawing.Point(3, 394)
        Me.pansub1.Name = "pansub1"
        Me.pansub1.Size = New System.Drawing.Size(769, 34)
        Me.pansub1.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(441, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(81, 12)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "논리 드라이브"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Blue
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Location = New System.Drawing.Point(424, 11)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(14, 14)
        Me.Label10.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(317, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(97, 12)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "사용 가능한 공간"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Lime
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Location = New System.Drawing.Point(300, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(14, 14)
        Me.Label8.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(222, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 12)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "확장 파티션"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Green
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(205, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(14, 14)
        Me.Label6.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(137, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "주 파티션"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Navy
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Location = New System.Drawing.Point(120, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 14)
        Me.Label4.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(25, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "할당되지 않음"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(8, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 14)
        Me.Label1.TabIndex = 0
        '
        'tpanSub
        '
        Me.tpanSub.AutoScroll = True
        Me.tpanSub.BackColor = System.Drawing.SystemColors.Control
        Me.tpanSub.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.tpanSub.ColumnCount = 2
        Me.tpanSub.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tpanSub.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tpanSub.Location = New System.Drawing.Point(3, 3)
        Me.tpanSub.Name = "tpanSub"
        Me.tpanSub.RowCount = 1
        Me.tpanSub.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tpanSub.Size = New System.Drawing.Size(769, 385)
        Me.tpanSub.TabIndex = 1
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'cMenu
        '
        Me.cMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tmenuOpen, Me.tmenuExp, Me.ToolStripSeparator5, Me.tmenuDriveID, Me.tmenuFormat, Me.ToolStripSeparator6, Me.tmenuVolMax, Me.tmenuVolMin, Me.tmenuVolMirror, Me.tmenuDel, Me.ToolStripSeparator7, Me.tmenuProp, Me.tmenuHelp})
        Me.cMenu.Name = "cMenu"
        Me.cMenu.Size = New System.Drawing.Size(256, 242)
        '
        'tmenuOpen
        '
        Me.tmenuOpen.Enabled = False
        Me.tmenuOpen.Name = "tmenuOpen"
        Me.tmenuOpen.Size = New System.Drawing.Size(255, 22)
        Me.tmenuOpen.Text = "열기(&O)"
        '
        'tmenuExp
        '
        Me.tmenuExp.Enabled = False
        Me.tmenuExp.Name = "tmenuExp"
        Me.tmenuExp.Size = New System.Drawing.Size(255, 22)
        Me.tmenuExp.Text = "탐색(&E)"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(252, 6)
        '
        'tmenuDriveID
        '
        Me.tmenuDriveID.Name = "tmenuDriveID"
        Me.tmenuDriveID.Size = New System.Drawing.Size(255, 22)
        Me.tmenuDriveID.Text = "드라이브 문자 및 경로 변경(&C)..."
        '
        'tmenuFormat
        '
        Me.tmenuFormat.Name = "tmenuFormat"
        Me.tmenuFormat.Size = New System.Drawing.Size(255, 22)
        Me.tmenuFormat.Text = "포맷(&F)..."
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(252, 6)
        '
        'tmenuVolMax
        '
        Me.tmenuVolMax.Enabled = False
        Me.tmenuVolMax.Name = "tmenuVolMax"
        Me.tmenuVolMax.Size = New System.Drawing.Size(255, 22)
        Me.tmenuVolMax.Text = "볼륨 확장(&X)..."
        '
        'tmenuVolMin
        '
        Me.tmenuVolMin.Enabled = False
        Me.tmenuVolMin.Name = "tmenuVolMin"
        Me.tmenuVolMin.Size = New System.Drawing.Size(255, 22)
        Me.tmenuVolMin.Text = "볼륨 축소(&H)..."
        '
        'tmenuVolMirror
        '
        Me.tmenuVolMirror.Enabled = False
        Me.tmenuVolMirror.Name = "tmenuVolMirror"
        Me.tmenuVolMirror.Size = New System.Drawing.Size(255, 22)
        Me.tmenuVolMirror.Text = "미러 추가(&A)..."
        '
        'tmenuDel
        '
        Me.tmenuDel.Name = "tmenuDel"
        Me.tmenuDel.Size = New System.Drawing.Size(255, 22)
        Me.tmenuDel.Text = "볼륨 삭제(&D)..."
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(252, 6)
        '
        'tmenuProp
        '
        Me.tmenuProp.Enabled = False
        Me.tmenuProp.Name = "tmenuProp"
        Me.tmenuProp.Size = New System.Drawing.Size(255, 22)
        Me.tmenuProp.Text = "속성(&P)"
        '
        'tmenuHelp
        '
        Me.tmenuHelp.Enabled = False
        Me.tmenuHelp.Name = "tmenuHelp"
        Me.tmenuHelp.Size = New System.Drawing.Size(255, 22)
        Me.tmenuHelp.Text = "도움말(&H)"
        '
        'cmenu2
        '
        Me.cmenu2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tmenu2VolNew, Me.tmenu2VolSpan, Me.tmenu2VolStripe, Me.tmenu2Mirror, Me.tmenu2VolRaid, Me.ToolStripSeparator10, Me.tmenu2Prop, Me.tmenu2Help})
        Me.cmenu2.Name = "cMenu"
        Me.cmenu2.Size = New System.Drawing.Size(211, 164)
        '
        'tmenu2VolNew
        '
        Me.tmenu2VolNew.Name = "tmenu2VolNew"
        Me.tmenu2VolNew.Size = New System.Drawing.Size(210, 22)
        Me.tmenu2VolNew.Text = "새 단순 볼륨(&I)..."
        '
        'tmenu2VolSpan
        '
        Me.tmenu2VolSpan.Enabled = False
        Me.tmenu2VolSpan.Name = "tmenu2VolSpan"
        Me.tmenu2VolSpan.Size = New System.Drawing.Size(210, 22)
        Me.tmenu2VolSpan.Text = "새 스팬 볼륨(&N)..."
        '
        'tmenu2VolStripe
        '
        Me.tmenu2VolStripe.Enabled = False
        Me.tmenu2VolStripe.Name = "tmenu2VolStripe"
        Me.tmenu2VolStripe.Size = New System.Drawing.Size(210, 22)
        Me.tmenu2VolStripe.Text = "새 스트라이프 볼륨(&T)..."
        '
        'tmenu2Mirror
        '
        Me.tmenu2Mirror.Enabled = False
        Me.tmenu2Mirror.Name = "tmenu2Mirror"
        Me.tmenu2Mirror.Size = New System.Drawing.Size(210, 22)
        Me.tmenu2Mirror.Text = "새 미러 볼륨(&R)..."
        '
        'tmenu2VolRaid
        '
        Me.tmenu2VolRaid.Enabled = False
        Me.tmenu2VolRaid.Name = "tmenu2VolRaid"
        Me.tmenu2VolRaid.Size = New System.Drawing.Size(210, 22)
        Me.tmenu2VolRaid.Text = "새 RAID-5 볼륨(&W)..."
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(207, 6)
        '
        'tmenu2Prop
        '
        Me.tmenu2Prop.Enabled = False
        Me.tmenu2Prop.Name = "tmenu2Prop"
        Me.tmenu2Prop.Size = New System.Drawing.Size(210, 22)
        Me.tmenu2Prop.Text = "속성(&P)"
        '
        'tmenu2Help
        '
        Me.tmenu2Help.Enabled = False
        Me.tmenu2Help.Name = "tmenu2Help"
        Me.tmenu2Help.Size = New System.Drawing.Size(210, 22)
        Me.tmenu2Help.Text = "도움말(&H)"
        '
        'cmenuLeft
        '
        Me.cmenuLeft.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lmenuSet, Me.ToolStripSeparator8, Me.lmenuProp, Me.lmenuHelp})
        Me.cmenuLeft.Name = "cMenu"
        Me.cmenuLeft.Size = New System.Drawing.Size(178, 76)
        '
        'lmenuSet
        '
        Me.lmenuSet.Name = "lmenuSet"
        Me.lmenuSet.Size = New System.Drawing.Size(177, 22)
        Me.lmenuSet.Text = "디스크 초기화(&I)..."
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(174, 6)
        '
        'lmenuProp
        '
        Me.lmenuProp.Enabled = False
        Me.lmenuProp.Name = "lmenuProp"
        Me.lmenuProp.Size = New System.Drawing.Size(177, 22)
        Me.lmenuProp.Text = "속성(&P)"
        '
        'lmenuHelp
        '
        Me.lmenuHelp.Enabled = False
        Me.lmenuHelp.Name = "lmenuHelp"
        Me.lmenuHelp.Size = New System.Drawing.Size(177, 22)
        Me.lmenuHelp.Text = "도움말(&H)"
        '
        'frmMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(962, 699)
        Me.Controls.Add(Me.spMain)
        Me.Controls.Add(Me.toolMain)
        Me.Controls.Add(Me.stateMain)
        Me.Controls.Add(Me.mnuMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.mnuMain
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "컴퓨터 관리"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.toolMain.ResumeLayout(False)
        Me.toolMain.PerformLayout()
        Me.spMain.Panel1.ResumeLayout(False)
        Me.spMain.Panel2.ResumeLayout(False)
        Me.spMain.ResumeLayout(False)
        Me.spsub.Panel1.ResumeLayout(False)
        Me.spsub.Panel2.ResumeLayout(False)
        Me.spsub.ResumeLayout(False)
        CType(Me.dgDisk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgVolum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpanMain.ResumeLayout(False)
        Me.pansub1.ResumeLayout(False)
        Me.pansub1.PerformLayout()
        Me.cMenu.ResumeLayout(False)
        Me.cmenu2.ResumeLayout(False)
        Me.cmenuLeft.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
