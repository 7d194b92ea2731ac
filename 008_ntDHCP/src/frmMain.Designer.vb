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
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("IPv4", 2, 2)
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("IPv6", 3, 3)
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("server01", 1, 1, New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2})
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("DHCP", 0, 0, New System.Windows.Forms.TreeNode() {TreeNode3})
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.mnuMain = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileClose = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAction = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuActionRes = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuActionExc = New System.Windows.Forms.ToolStripMenuItem
        Me.spMain = New System.Windows.Forms.SplitContainer
        Me.tvLeft = New System.Windows.Forms.TreeView
        Me.lvMain = New System.Windows.Forms.ListView
        Me.colName = New System.Windows.Forms.ColumnHeader
        Me.colID = New System.Windows.Forms.ColumnHeader
        Me.colHelp = New System.Windows.Forms.ColumnHeader
        Me.dmenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.dmenuRes = New System.Windows.Forms.ToolStripMenuItem
        Me.dmenuExc = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMain.SuspendLayout()
        Me.spMain.Panel1.SuspendLayout()
        Me.spMain.Panel2.SuspendLayout()
        Me.spMain.SuspendLayout()
        Me.dmenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
        '
        'mnuMain
        '
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuAction})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(990, 24)
        Me.mnuMain.TabIndex = 0
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileClose})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(57, 20)
        Me.mnuFile.Text = "파일(&F)"
        '
        'mnuFileClose
        '
        Me.mnuFileClose.Name = "mnuFileClose"
        Me.mnuFileClose.Size = New System.Drawing.Size(150, 22)
        Me.mnuFileClose.Text = "끝내기(&X)"
        '
        'mnuAction
        '
        Me.mnuAction.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuActionRes, Me.mnuActionExc})
        Me.mnuAction.Name = "mnuAction"
        Me.mnuAction.Size = New System.Drawing.Size(62, 20)
        Me.mnuAction.Text = "동작(&A)"
        '
        'mnuActionRes
        '
        Me.mnuActionRes.Name = "mnuActionRes"
        Me.mnuActionRes.Size = New System.Drawing.Size(190, 22)
        Me.mnuActionRes.Text = "새 예약(&R)..."
        Me.mnuActionRes.Visible = False
        '
        'mnuActionExc
        '
        Me.mnuActionExc.Name = "mnuActionExc"
        Me.mnuActionExc.Size = New System.Drawing.Size(190, 22)
        Me.mnuActionExc.Text = "제외 범위 추가(&E)..."
        Me.mnuActionExc.Visible = False
        '
        'spMain
        '
        Me.spMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spMain.Location = New System.Drawing.Point(0, 24)
        Me.spMain.Name = "spMain"
        '
        'spMain.Panel1
        '
        Me.spMain.Panel1.Controls.Add(Me.tvLeft)
        '
        'spMain.Panel2
        '
        Me.spMain.Panel2.BackColor = System.Drawing.Color.White
        Me.spMain.Panel2.Controls.Add(Me.lvMain)
        Me.spMain.Size = New System.Drawing.Size(990, 670)
        Me.spMain.SplitterDistance = 250
        Me.spMain.TabIndex = 1
        '
        'tvLeft
        '
        Me.tvLeft.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvLeft.HideSelection = False
        Me.tvLeft.ImageIndex = 0
        Me.tvLeft.ImageList = Me.imgList
        Me.tvLeft.ItemHeight = 20
        Me.tvLeft.Location = New System.Drawing.Point(0, 0)
        Me.tvLeft.Name = "tvLeft"
        TreeNode1.ImageIndex = 2
        TreeNode1.Name = "nodV4"
        TreeNode1.SelectedImageIndex = 2
        TreeNode1.Text = "IPv4"
        TreeNode2.ImageIndex = 3
        TreeNode2.Name = "nodV6"
        TreeNode2.SelectedImageIndex = 3
        TreeNode2.Text = "IPv6"
        TreeNode3.ImageIndex = 1
        TreeNode3.Name = "nodServer"
        TreeNode3.SelectedImageIndex = 1
        TreeNode3.Text = "server01"
        TreeNode4.ImageIndex = 0
        TreeNode4.Name = "nodDHCP"
        TreeNode4.SelectedImageIndex = 0
        TreeNode4.Text = "DHCP"
        Me.tvLeft.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode4})
        Me.tvLeft.SelectedImageIndex = 0
        Me.tvLeft.Size = New System.Drawing.Size(250, 670)
        Me.tvLeft.TabIndex = 0
        '
        'lvMain
        '
        Me.lvMain.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colName, Me.colID, Me.colHelp})
        Me.lvMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvMain.Location = New System.Drawing.Point(0, 0)
        Me.lvMain.Name = "lvMain"
        Me.lvMain.Size = New System.Drawing.Size(736, 670)
        Me.lvMain.SmallImageList = Me.imgList
        Me.lvMain.TabIndex = 0
        Me.lvMain.UseCompatibleStateImageBehavior = False
        Me.lvMain.View = System.Windows.Forms.View.Details
        '
        'colName
        '
        Me.colName.Text = "이름"
        Me.colName.Width = 300
        '
        'colID
        '
        Me.colID.Text = "고유 ID"
        Me.colID.Width = 200
        '
        'colHelp
        '
        Me.colHelp.Text = "설명"
        Me.colHelp.Width = 200
        '
        'dmenu
        '
        Me.dmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.dmenuRes, Me.dmenuExc})
        Me.dmenu.Name = "dmenu"
        Me.dmenu.Size = New System.Drawing.Size(191, 48)
        '
        'dmenuRes
        '
        Me.dmenuRes.Name = "dmenuRes"
        Me.dmenuRes.Size = New System.Drawing.Size(190, 22)
        Me.dmenuRes.Text = "새 예약(&R)..."
        Me.dmenuRes.Visible = False
        '
        'dmenuExc
        '
        Me.dmenuExc.Name = "dmenuExc"
        Me.dmenuExc.Size = New System.Drawing.Size(190, 22)
        Me.dmenuExc.Text = "제외 범위 추가(&E)..."
        Me.dmenuExc.Visible = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(990, 694)
        Me.Controls.Add(Me.spMain)
        Me.Controls.Add(Me.mnuMain)
        Me.MainMenuStrip = Me.mnuMain
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "DHCP"
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.spMain.Panel1.ResumeLayout(False)
        Me.spMain.Panel2.ResumeLayout(False)
        Me.spMain.ResumeLayout(False)
        Me.dmenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents imgList As System.Windows.Forms.ImageList
    Friend WithEvents mnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAction As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuActionRes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuActionExc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents spMain As System.Windows.Forms.SplitContainer
    Friend WithEvents tvLeft As System.Windows.Forms.TreeView
    Friend WithEvents lvMain As System.Windows.Forms.ListView
    Friend WithEvents colName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colID As System.Windows.Forms.ColumnHeader
    Friend WithEvents colHelp As System.Windows.Forms.ColumnHeader
    Friend WithEvents dmenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents dmenuRes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dmenuExc As System.Windows.Forms.ToolStripMenuItem
End Class
