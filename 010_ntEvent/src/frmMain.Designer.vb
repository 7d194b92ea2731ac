<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("사용자 지정 보기", 1, 1)
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("응용 프로그램", 5, 5)
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("보안", 5, 5)
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Setup", 6, 6)
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("시스템", 5, 5)
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Forwarded Events", 6, 6)
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Windows 로그", 2, 2, New System.Windows.Forms.TreeNode() {TreeNode2, TreeNode3, TreeNode4, TreeNode5, TreeNode6})
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("응용 프로그램 및 서비스 로그", 3, 3)
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("구독", 4, 4)
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("이벤트 뷰어 (로컬)", 0, 0, New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode7, TreeNode8, TreeNode9})
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.stateMain = New System.Windows.Forms.StatusStrip
        Me.toolMain = New System.Windows.Forms.ToolStrip
        Me.tool1 = New System.Windows.Forms.ToolStripButton
        Me.mnuMain = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileOption = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFileClose = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAction = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuActionLogOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuActionMake = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuActionViewGet = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuActionLogDel = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuActionFiltering = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuActionFilterDel = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuActionProp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuActionFind = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuActionSave = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuActionLink = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuActionRefresh = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuActionHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuView = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewIconBig = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewIconMiddle = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewIconSimple = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewDetail = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuViewUser = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuHelp3 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp4 = New System.Windows.Forms.ToolStripMenuItem
        Me.spMain = New System.Windows.Forms.SplitContainer
        Me.tvLeft = New System.Windows.Forms.TreeView
        Me.panSubEtc = New System.Windows.Forms.Panel
        Me.lblEtcSub = New System.Windows.Forms.Label
        Me.lblEtcTitle = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lvlevel2 = New System.Windows.Forms.ListView
        Me.colL2A = New System.Windows.Forms.ColumnHeader
        Me.colL2B = New System.Windows.Forms.ColumnHeader
        Me.colL2C = New System.Windows.Forms.ColumnHeader
        Me.colL2D = New System.Windows.Forms.ColumnHeader
        Me.colL2E = New System.Windows.Forms.ColumnHeader
        Me.lvLevel1 = New System.Windows.Forms.ListView
        Me.colL1A = New System.Windows.Forms.ColumnHeader
        Me.colL1B = New System.Windows.Forms.ColumnHeader
        Me.colL1C = New System.Windows.Forms.ColumnHeader
        Me.colL1D = New System.Windows.Forms.ColumnHeader
        Me.emenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.emenuProp = New System.Windows.Forms.ToolStripMenuItem
        Me.emenuLink = New System.Windows.Forms.ToolStripMenuItem
        Me.emenuCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.emenuSave = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.emenuRefreash = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.emenuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.dmenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.dmenuOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.dmenuMake = New System.Windows.Forms.ToolStripMenuItem
        Me.dmenuViewGet = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.dmenuLogDel = New System.Windows.Forms.ToolStripMenuItem
        Me.dmenuFiltering = New System.Windows.Forms.ToolStripMenuItem
        Me.dmenuFilterDel = New System.Windows.Forms.ToolStripMenuItem
        Me.dmenuProp = New System.Windows.Forms.ToolStripMenuItem
        Me.dmenuFind = New System.Windows.Forms.ToolStripMenuItem
        Me.dmenuSave = New System.Windows.Forms.ToolStripMenuItem
        Me.dmenuLink = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator
        Me.dmenuView = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator
        Me.dmenuRefreash = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator
        Me.dmenuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.toolMain.SuspendLayout()
        Me.mnuMain.SuspendLayout()
        Me.spMain.Panel1.SuspendLayout()
        Me.spMain.Panel2.SuspendLayout()
        Me.spMain.SuspendLayout()
        Me.panSubEtc.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.emenu.SuspendLayout()
        Me.dmenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgList.Images.SetKeyName(0, "event01.png")
        Me.imgList.Images.SetKeyName(1, "event02.png")
        Me.imgList.Images.SetKeyName(2, "event03.png")
        Me.imgList.Images.SetKeyName(3, "event04.png")
        Me.imgList.Images.SetKeyName(4, "event05.png")
        Me.imgList.Images.SetKeyName(5, "event06.png")
        Me.imgList.Images.SetKeyName(6, "event07.png")
        Me.imgList.Images.SetKeyName(7, "event08.png")
        Me.imgList.Images.SetKeyName(8, "event09.png")
        Me.imgList.Images.SetKeyName(9, "event10.png")
        Me.imgList.Images.SetKeyName(10, "event11.png")
        Me.imgList.Images.SetKeyName(11, "event12.png")
        '
        'stateMain
        '
        Me.stateMain.Location = New System.Drawing.Point(0, 672)
        Me.stateMain.Name = "stateMain"
        Me.stateMain.Size = New System.Drawing.Size(990, 22)
        Me.stateMain.TabIndex = 37
        '
        'toolMain
        '
        Me.toolMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tool1})
        Me.toolMain.Location = New System.Drawing.Point(0, 24)
        Me.toolMain.Name = "toolMain"
        Me.toolMain.ShowItemToolTips = False
        Me.toolMain.Size = New System.Drawing.Size(990, 25)
        Me.toolMain.TabIndex = 36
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
        'mnuMain
        '
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuAction, Me.mnuView, Me.mnuHelp})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(990, 24)
        Me.mnuMain.TabIndex = 35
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
        Me.mnuFileOption.Enabled = False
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
        Me.mnuAction.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuActionLogOpen, Me.mnuActionMake, Me.mnuActionViewGet, Me.ToolStripSeparator5, Me.mnuActionLogDel, Me.mnuActionFiltering, Me.mnuActionFilterDel, Me.mnuActionProp, Me.mnuActionFind, Me.mnuActionSave, Me.mnuActionLink, Me.ToolStripSeparator15, Me.mnuActionRefresh, Me.ToolStripSeparator2, Me.mnuActionHelp})
        Me.mnuAction.Name = "mnuAction"
        Me.mnuAction.Size = New System.Drawing.Size(59, 20)
        Me.mnuAction.Text = "동작(&A)"
        '
        'mnuActionLogOpen
        '
        Me.mnuActionLogOpen.Enabled = False
        Me.mnuActionLogOpen.Name = "mnuActionLogOpen"
        Me.mnuActionLogOpen.Size = New System.Drawing.Size(278, 22)
        Me.mnuActionLogOpen.Text = "저장된 로그 열기(&O)..."
        '
        'mnuActionMake
        '
        Me.mnuActionMake.Enabled = False
        Me.mnuActionMake.Name = "mnuActionMake"
        Me.mnuActionMake.Size = New System.Drawing.Size(278, 22)
        Me.mnuActionMake.Text = "사용자 지정 보기 만들기(&R)..."
        '
        'mnuActionViewGet
        '
        Me.mnuActionViewGet.Enabled = False
        Me.mnuActionViewGet.Name = "mnuActionViewGet"
        Me.mnuActionViewGet.Size = New System.Drawing.Size(278, 22)
        Me.mnuActionViewGet.Text = "보기 가져오기(&M)..."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(275, 6)
        '
        'mnuActionLogDel
        '
        Me.mnuActionLogDel.Enabled = False
        Me.mnuActionLogDel.Name = "mnuActionLogDel"
        Me.mnuActionLogDel.Size = New System.Drawing.Size(278, 22)
        Me.mnuActionLogDel.Text = "로그 지우기(&C)..."
        '
        'mnuActionFiltering
        '
        Me.mnuActionFiltering.Enabled = False
        Me.mnuActionFiltering.Name = "mnuActionFiltering"
        Me.mnuActionFiltering.Size = New System.Drawing.Size(278, 22)
        Me.mnuActionFiltering.Text = "현재 로그 필터링(&L)..."
        '
        'mnuActionFilterDel
        '
        Me.mnuActionFilterDel.Enabled = False
        Me.mnuActionFilterDel.Name = "mnuActionFilterDel"
        Me.mnuActionFilterDel.Size = New System.Drawing.Size(278, 22)
        Me.mnuActionFilterDel.Text = "필터 지우기(&R)"
        Me.mnuActionFilterDel.Visible = False
        '
        'mnuActionProp
        '
        Me.mnuActionProp.Enabled = False
        Me.mnuActionProp.Name = "mnuActionProp"
        Me.mnuActionProp.Size = New System.Drawing.Size(278, 22)
        Me.mnuActionProp.Text = "속성(&P)"
        '
        'mnuActionFind
        '
        Me.mnuActionFind.Enabled = False
        Me.mnuActionFind.Name = "mnuActionFind"
        Me.mnuActionFind.Size = New System.Drawing.Size(278, 22)
        Me.mnuActionFind.Text = "찾기(&N)..."
        '
        'mnuActionSave
        '
        Me.mnuActionSave.Enabled = False
        Me.mnuActionSave.Name = "mnuActionSave"
        Me.mnuActionSave.Size = New System.Drawing.Size(278, 22)
        Me.mnuActionSave.Text = "다른 이름으로 모든 이벤트 저장(&E)..."
        '
        'mnuActionLink
        '
        Me.mnuActionLink.Enabled = False
        Me.mnuActionLink.Name = "mnuActionLink"
        Me.mnuActionLink.Size = New System.Drawing.Size(278, 22)
        Me.mnuActionLink.Text = "이 로그에 작업 연결(&A)..."
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(275, 6)
        '
        'mnuActionRefresh
        '
        Me.mnuActionRefresh.Enabled = False
        Me.mnuActionRefresh.Name = "mnuActionRefresh"
        Me.mnuActionRefresh.Size = New System.Drawing.Size(278, 22)
        Me.mnuActionRefresh.Text = "새로 고침(&F)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(275, 6)
        '
        'mnuActionHelp
        '
        Me.mnuActionHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem12})
        Me.mnuActionHelp.Enabled = False
        Me.mnuActionHelp.Name = "mnuActionHelp"
        Me.mnuActionHelp.Size = New System.Drawing.Size(278, 22)
        Me.mnuActionHelp.Text = "도움말(&H)"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(194, 22)
        Me.ToolStripMenuItem12.Text = "ToolStripMenuItem12"
        '
        'mnuView
        '
        Me.mnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuViewAdd, Me.mnuViewIconBig, Me.mnuViewIconMiddle, Me.mnuViewIconSimple, Me.mnuViewDetail, Me.ToolStripSeparator3, Me.mnuViewUser})
        Me.mnuView.Name = "mnuView"
        Me.mnuView.Size = New System.Drawing.Size(59, 20)
        Me.mnuView.Text = "보기(&V)"
        '
        'mnuViewAdd
        '
        Me.mnuViewAdd.Enabled = False
        Me.mnuViewAdd.Name = "mnuViewAdd"
        Me.mnuViewAdd.Size = New System.Drawing.Size(176, 22)
        Me.mnuViewAdd.Text = "열 추가/제거(&A)..."
        '
        'mnuViewIconBig
        '
        Me.mnuViewIconBig.Enabled = False
        Me.mnuViewIconBig.Name = "mnuViewIconBig"
        Me.mnuViewIconBig.Size = New System.Drawing.Size(176, 22)
        Me.mnuViewIconBig.Text = "큰 아이콘(&G)"
        '
        'mnuViewIconMiddle
        '
        Me.mnuViewIconMiddle.Enabled = False
        Me.mnuViewIconMiddle.Name = "mnuViewIconMiddle"
        Me.mnuViewIconMiddle.Size = New System.Drawing.Size(176, 22)
        Me.mnuViewIconMiddle.Text = "작은 아이콘(&M)"
        '
        'mnuViewIconSimple
        '
        Me.mnuViewIconSimple.Enabled = False
        Me.mnuViewIconSimple.Name = "mnuViewIconSimple"
        Me.mnuViewIconSimple.Size = New System.Drawing.Size(176, 22)
        Me.mnuViewIconSimple.Text = "간단히(&L)"
        '
        'mnuViewDetail
        '
        Me.mnuViewDetail.Checked = True
        Me.mnuViewDetail.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuViewDetail.Enabled = False
        Me.mnuViewDetail.Name = "mnuViewDetail"
        Me.mnuViewDetail.Size = New System.Drawing.Size(176, 22)
        Me.mnuViewDetail.Text = "자세히(&D)"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(173, 6)
        '
        'mnuViewUser
        '
        Me.mnuViewUser.Enabled = False
        Me.mnuViewUser.Name = "mnuViewUser"
        Me.mnuViewUser.Size = New System.Drawing.Size(176, 22)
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
        Me.mnuHelp4.Text = "이벤트 뷰어 정보"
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
        Me.spMain.Panel2.BackColor = System.Drawing.Color.White
        Me.spMain.Panel2.Controls.Add(Me.panSubEtc)
        Me.spMain.Panel2.Controls.Add(Me.lvlevel2)
        Me.spMain.Panel2.Controls.Add(Me.lvLevel1)
        Me.spMain.Size = New System.Drawing.Size(990, 623)
        Me.spMain.SplitterDistance = 186
        Me.spMain.TabIndex = 38
        '
        'tvLeft
        '
        Me.tvLeft.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvLeft.ImageIndex = 0
        Me.tvLeft.ImageList = Me.imgList
        Me.tvLeft.ItemHeight = 20
        Me.tvLeft.Location = New System.Drawing.Point(0, 0)
        Me.tvLeft.Name = "tvLeft"
        TreeNode1.ImageIndex = 1
        TreeNode1.Name = "nod0"
        TreeNode1.SelectedImageIndex = 1
        TreeNode1.Text = "사용자 지정 보기"
        TreeNode2.ImageIndex = 5
        TreeNode2.Name = "nodApp"
        TreeNode2.SelectedImageIndex = 5
        TreeNode2.Text = "응용 프로그램"
        TreeNode3.ImageIndex = 5
        TreeNode3.Name = "nodSec"
        TreeNode3.SelectedImageIndex = 5
        TreeNode3.Text = "보안"
        TreeNode4.ImageIndex = 6
        TreeNode4.Name = "nodSetup"
        TreeNode4.SelectedImageIndex = 6
        TreeNode4.Text = "Setup"
        TreeNode5.ImageIndex = 5
        TreeNode5.Name = "nodSysem"
        TreeNode5.SelectedImageIndex = 5
        TreeNode5.Text = "시스템"
        TreeNode6.ImageIndex = 6
        TreeNode6.Name = "nodForward"
        TreeNode6.SelectedImageIndex = 6
        TreeNode6.Text = "Forwarded Events"
        TreeNode7.ImageIndex = 2
        TreeNode7.Name = "nodLog"
        TreeNode7.SelectedImageIndex = 2
        TreeNode7.Text = "Windows 로그"
        TreeNode8.ImageIndex = 3
        TreeNode8.Name = "nodService"
        TreeNode8.SelectedImageIndex = 3
        TreeNode8.Text = "응용 프로그램 및 서비스 로그"
        TreeNode9.ImageIndex = 4
        TreeNode9.Name = "nodRead"
        TreeNode9.SelectedImageIndex = 4
        TreeNode9.Text = "구독"
        TreeNode10.ImageIndex = 0
        TreeNode10.Name = "nodEvent"
        TreeNode10.SelectedImageIndex = 0
        TreeNode10.StateImageKey = "(없음)"
        TreeNode10.Text = "이벤트 뷰어 (로컬)"
        Me.tvLeft.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode10})
        Me.tvLeft.SelectedImageIndex = 0
        Me.tvLeft.ShowLines = False
        Me.tvLeft.ShowRootLines = False
        Me.tvLeft.Size = New System.Drawing.Size(186, 623)
        Me.tvLeft.StateImageList = Me.imgList
        Me.tvLeft.TabIndex = 0
        '
        'panSubEtc
        '
        Me.panSubEtc.Controls.Add(Me.lblEtcSub)
        Me.panSubEtc.Controls.Add(Me.lblEtcTitle)
        Me.panSubEtc.Controls.Add(Me.PictureBox1)
        Me.panSubEtc.Location = New System.Drawing.Point(183, 51)
        Me.panSubEtc.Name = "panSubEtc"
        Me.panSubEtc.Size = New System.Drawing.Size(570, 401)
        Me.panSubEtc.TabIndex = 86
        '
        'lblEtcSub
        '
        Me.lblEtcSub.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblEtcSub.Location = New System.Drawing.Point(15, 58)
        Me.lblEtcSub.Name = "lblEtcSub"
        Me.lblEtcSub.Size = New System.Drawing.Size(552, 325)
        Me.lblEtcSub.TabIndex = 2
        Me.lblEtcSub.Text = "예약은"
        '
        'lblEtcTitle
        '
        Me.lblEtcTitle.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblEtcTitle.Location = New System.Drawing.Point(62, 21)
        Me.lblEtcTitle.Name = "lblEtcTitle"
        Me.lblEtcTitle.Size = New System.Drawing.Size(468, 23)
        Me.lblEtcTitle.TabIndex = 1
        Me.lblEtcTitle.Text = "예약"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(17, 13)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(26, 26)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'lvlevel2
        '
        Me.lvlevel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvlevel2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colL2A, Me.colL2B, Me.colL2C, Me.colL2D, Me.colL2E})
        Me.lvlevel2.FullRowSelect = True
        Me.lvlevel2.Location = New System.Drawing.Point(28, 95)
        Me.lvlevel2.MultiSelect = False
        Me.lvlevel2.Name = "lvlevel2"
        Me.lvlevel2.Size = New System.Drawing.Size(149, 60)
        Me.lvlevel2.SmallImageList = Me.imgList
        Me.lvlevel2.TabIndex = 79
        Me.lvlevel2.UseCompatibleStateImageBehavior = False
        Me.lvlevel2.View = System.Windows.Forms.View.Details
        Me.lvlevel2.Visible = False
        '
        'colL2A
        '
        Me.colL2A.Text = "수준"
        Me.colL2A.Width = 100
        '
        'colL2B
        '
        Me.colL2B.Text = "날짜 및 시간"
        Me.colL2B.Width = 150
        '
        'colL2C
        '
        Me.colL2C.Text = "원본"
        Me.colL2C.Width = 150
        '
        'colL2D
        '
        Me.colL2D.Text = "이벤트 ID"
        Me.colL2D.Width = 100
        '
        'colL2E
        '
        Me.colL2E.Text = "작업 범주"
        Me.colL2E.Width = 100
        '
        'lvLevel1
        '
        Me.lvLevel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvLevel1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colL1A, Me.colL1B, Me.colL1C, Me.colL1D})
        Me.lvLevel1.Location = New System.Drawing.Point(28, 15)
        Me.lvLevel1.MultiSelect = False
        Me.lvLevel1.Name = "lvLevel1"
        Me.lvLevel1.Size = New System.Drawing.Size(149, 60)
        Me.lvLevel1.SmallImageList = Me.imgList
        Me.lvLevel1.TabIndex = 78
        Me.lvLevel1.UseCompatibleStateImageBehavior = False
        Me.lvLevel1.View = System.Windows.Forms.View.Details
        Me.lvLevel1.Visible = False
        '
        'colL1A
        '
        Me.colL1A.Text = "이름"
        Me.colL1A.Width = 200
        '
        'colL1B
        '
        Me.colL1B.Text = "종류"
        Me.colL1B.Width = 100
        '
        'colL1C
        '
        Me.colL1C.Text = "이벤트 수"
        Me.colL1C.Width = 100
        '
        'colL1D
        '
        Me.colL1D.Text = "크기"
        Me.colL1D.Width = 100
        '
        'emenu
        '
        Me.emenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.emenuProp, Me.emenuLink, Me.emenuCopy, Me.emenuSave, Me.ToolStripSeparator19, Me.emenuRefreash, Me.ToolStripSeparator6, Me.emenuHelp})
        Me.emenu.Name = "cMenu"
        Me.emenu.Size = New System.Drawing.Size(227, 148)
        '
        'emenuProp
        '
        Me.emenuProp.Name = "emenuProp"
        Me.emenuProp.Size = New System.Drawing.Size(226, 22)
        Me.emenuProp.Text = "이벤트 속성(&E)"
        '
        'emenuLink
        '
        Me.emenuLink.Enabled = False
        Me.emenuLink.Name = "emenuLink"
        Me.emenuLink.Size = New System.Drawing.Size(226, 22)
        Me.emenuLink.Text = "이 이벤트에 작업 연결(&T)..."
        '
        'emenuCopy
        '
        Me.emenuCopy.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2})
        Me.emenuCopy.Enabled = False
        Me.emenuCopy.Name = "emenuCopy"
        Me.emenuCopy.Size = New System.Drawing.Size(226, 22)
        Me.emenuCopy.Text = "복사(&Y)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(188, 22)
        Me.ToolStripMenuItem2.Text = "ToolStripMenuItem2"
        '
        'emenuSave
        '
        Me.emenuSave.Enabled = False
        Me.emenuSave.Name = "emenuSave"
        Me.emenuSave.Size = New System.Drawing.Size(226, 22)
        Me.emenuSave.Text = "선택한 이벤트 저장(&V)..."
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(223, 6)
        '
        'emenuRefreash
        '
        Me.emenuRefreash.Enabled = False
        Me.emenuRefreash.Name = "emenuRefreash"
        Me.emenuRefreash.Size = New System.Drawing.Size(226, 22)
        Me.emenuRefreash.Text = "새로 고침(&F)"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(223, 6)
        '
        'emenuHelp
        '
        Me.emenuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.emenuHelp.Enabled = False
        Me.emenuHelp.Name = "emenuHelp"
        Me.emenuHelp.Size = New System.Drawing.Size(226, 22)
        Me.emenuHelp.Text = "도움말(&H)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(188, 22)
        Me.ToolStripMenuItem1.Text = "ToolStripMenuItem1"
        '
        'dmenu
        '
        Me.dmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.dmenuOpen, Me.dmenuMake, Me.dmenuViewGet, Me.ToolStripSeparator17, Me.dmenuLogDel, Me.dmenuFiltering, Me.dmenuFilterDel, Me.dmenuProp, Me.dmenuFind, Me.dmenuSave, Me.dmenuLink, Me.ToolStripSeparator35, Me.dmenuView, Me.ToolStripSeparator36, Me.dmenuRefreash, Me.ToolStripSeparator37, Me.dmenuHelp})
        Me.dmenu.Name = "cMenu"
        Me.dmenu.Size = New System.Drawing.Size(279, 336)
        '
        'dmenuOpen
        '
        Me.dmenuOpen.Enabled = False
        Me.dmenuOpen.Name = "dmenuOpen"
        Me.dmenuOpen.Size = New System.Drawing.Size(278, 22)
        Me.dmenuOpen.Text = "저장된 로그 열기(&O)..."
        '
        'dmenuMake
        '
        Me.dmenuMake.Enabled = False
        Me.dmenuMake.Name = "dmenuMake"
        Me.dmenuMake.Size = New System.Drawing.Size(278, 22)
        Me.dmenuMake.Text = "사용자 지정 보기 만들기(&R)..."
        '
        'dmenuViewGet
        '
        Me.dmenuViewGet.Enabled = False
        Me.dmenuViewGet.Name = "dmenuViewGet"
        Me.dmenuViewGet.Size = New System.Drawing.Size(278, 22)
        Me.dmenuViewGet.Text = "보기 가져오기(&M)..."
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(275, 6)
        '
        'dmenuLogDel
        '
        Me.dmenuLogDel.Enabled = False
        Me.dmenuLogDel.Name = "dmenuLogDel"
        Me.dmenuLogDel.Size = New System.Drawing.Size(278, 22)
        Me.dmenuLogDel.Text = "로그 지우기(&C)..."
        '
        'dmenuFiltering
        '
        Me.dmenuFiltering.Name = "dmenuFiltering"
        Me.dmenuFiltering.Size = New System.Drawing.Size(278, 22)
        Me.dmenuFiltering.Text = "현재 로그 필터링(&L)..."
        '
        'dmenuFilterDel
        '
        Me.dmenuFilterDel.Name = "dmenuFilterDel"
        Me.dmenuFilterDel.Size = New System.Drawing.Size(278, 22)
        Me.dmenuFilterDel.Text = "필터 지우기(&R)"
        Me.dmenuFilterDel.Visible = False
        '
        'dmenuProp
        '
        Me.dmenuProp.Name = "dmenuProp"
        Me.dmenuProp.Size = New System.Drawing.Size(278, 22)
        Me.dmenuProp.Text = "속성(&P)..."
        '
        'dmenuFind
        '
        Me.dmenuFind.Enabled = False
        Me.dmenuFind.Name = "dmenuFind"
        Me.dmenuFind.Size = New System.Drawing.Size(278, 22)
        Me.dmenuFind.Text = "찾기(&N)..."
        '
        'dmenuSave
        '
        Me.dmenuSave.Enabled = False
        Me.dmenuSave.Name = "dmenuSave"
        Me.dmenuSave.Size = New System.Drawing.Size(278, 22)
        Me.dmenuSave.Text = "다른 이름으로 모든 이벤트 저장(&E)..."
        '
        'dmenuLink
        '
        Me.dmenuLink.Enabled = False
        Me.dmenuLink.Name = "dmenuLink"
        Me.dmenuLink.Size = New System.Drawing.Size(278, 22)
        Me.dmenuLink.Text = "이 로그에 작업 연결(&A)..."
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(275, 6)
        '
        'dmenuView
        '
        Me.dmenuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem7})
        Me.dmenuView.Enabled = False
        Me.dmenuView.Name = "dmenuView"
        Me.dmenuView.Size = New System.Drawing.Size(278, 22)
        Me.dmenuView.Text = "보기(&V)"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(188, 22)
        Me.ToolStripMenuItem7.Text = "ToolStripMenuItem3"
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(275, 6)
        '
        'dmenuRefreash
        '
        Me.dmenuRefreash.Enabled = False
        Me.dmenuRefreash.Name = "dmenuRefreash"
        Me.dmenuRefreash.Size = New System.Drawing.Size(278, 22)
        Me.dmenuRefreash.Text = "새로 고침(&F)"
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(275, 6)
        '
        'dmenuHelp
        '
        Me.dmenuHelp.Enabled = False
        Me.dmenuHelp.Name = "dmenuHelp"
        Me.dmenuHelp.Size = New System.Drawing.Size(278, 22)
        Me.dmenuHelp.Text = "도움말(&H)"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(990, 694)
        Me.Controls.Add(Me.spMain)
        Me.Controls.Add(Me.stateMain)
        Me.Controls.Add(Me.toolMain)
        Me.Controls.Add(Me.mnuMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "이벤트 뷰어"
        Me.toolMain.ResumeLayout(False)
        Me.toolMain.PerformLayout()
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.spMain.Panel1.ResumeLayout(False)
        Me.spMain.Panel2.ResumeLayout(False)
        Me.spMain.ResumeLayout(False)
        Me.panSubEtc.ResumeLayout(False)
        Me.panSubEtc.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.emenu.ResumeLayout(False)
        Me.dmenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents imgList As System.Windows.Forms.ImageList
    Friend WithEvents stateMain As System.Windows.Forms.StatusStrip
    Friend WithEvents toolMain As System.Windows.Forms.ToolStrip
    Friend WithEvents tool1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileOption As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFileClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAction As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuActionLogOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuActionRefresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuActionHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViewAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViewIconBig As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViewIconMiddle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViewIconSimple As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViewDetail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuViewUser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuHelp3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents spMain As System.Windows.Forms.SplitContainer
    Friend WithEvents tvLeft As System.Windows.Forms.TreeView
    Friend WithEvents panSubEtc As System.Windows.Forms.Panel
    Friend WithEvents lblEtcSub As System.Windows.Forms.Label
    Friend WithEvents lblEtcTitle As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lvlevel2 As System.Windows.Forms.ListView
    Friend WithEvents colL2A As System.Windows.Forms.ColumnHeader
    Friend WithEvents colL2B As System.Windows.Forms.ColumnHeader
    Friend WithEvents colL2C As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvLevel1 As System.Windows.Forms.ListView
    Friend WithEvents colL1A As System.Windows.Forms.ColumnHeader
    Friend WithEvents colL1B As System.Windows.Forms.ColumnHeader
    Friend WithEvents colL1C As System.Windows.Forms.ColumnHeader
    Friend WithEvents emenuProp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents emenuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents emenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents dmenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents dmenuProp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents dmenuView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator36 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents dmenuRefreash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents dmenuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuActionMake As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuActionViewGet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuActionLogDel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuActionFiltering As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuActionProp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuActionFind As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuActionSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuActionLink As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dmenuOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dmenuMake As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dmenuViewGet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents dmenuLogDel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dmenuFiltering As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dmenuFind As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dmenuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dmenuLink As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents emenuLink As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents emenuCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents emenuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents emenuRefreash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents colL2D As System.Windows.Forms.ColumnHeader
    Friend WithEvents colL2E As System.Windows.Forms.ColumnHeader
    Friend WithEvents colL1D As System.Windows.Forms.ColumnHeader
    Friend WithEvents mnuActionFilterDel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dmenuFilterDel As System.Windows.Forms.ToolStripMenuItem
End Class
