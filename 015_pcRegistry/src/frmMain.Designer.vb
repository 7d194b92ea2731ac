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
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("컴퓨터")
        Me.mnuMain = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileClose = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEditModify = New System.Windows.Forms.ToolStripMenuItem
        Me.spMain = New System.Windows.Forms.SplitContainer
        Me.tvKey = New System.Windows.Forms.TreeView
        Me.lvEx = New System.Windows.Forms.ListView
        Me.colName = New System.Windows.Forms.ColumnHeader
        Me.colKind = New System.Windows.Forms.ColumnHeader
        Me.colData = New System.Windows.Forms.ColumnHeader
        Me.mnuMain.SuspendLayout()
        Me.spMain.Panel1.SuspendLayout()
        Me.spMain.Panel2.SuspendLayout()
        Me.spMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuMain
        '
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuEdit})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(900, 24)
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
        Me.mnuFileClose.Size = New System.Drawing.Size(130, 22)
        Me.mnuFileClose.Text = "끝내기(&X)"
        '
        'mnuEdit
        '
        Me.mnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEditModify})
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Size = New System.Drawing.Size(57, 20)
        Me.mnuEdit.Text = "편집(&E)"
        '
        'mnuEditModify
        '
        Me.mnuEditModify.Name = "mnuEditModify"
        Me.mnuEditModify.Size = New System.Drawing.Size(130, 22)
        Me.mnuEditModify.Text = "수정(&M)..."
        '
        'spMain
        '
        Me.spMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spMain.Location = New System.Drawing.Point(0, 24)
        Me.spMain.Name = "spMain"
        '
        'spMain.Panel1
        '
        Me.spMain.Panel1.Controls.Add(Me.tvKey)
        '
        'spMain.Panel2
        '
        Me.spMain.Panel2.Controls.Add(Me.lvEx)
        Me.spMain.Size = New System.Drawing.Size(900, 576)
        Me.spMain.SplitterDistance = 300
        Me.spMain.TabIndex = 1
        '
        'tvKey
        '
        Me.tvKey.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvKey.HideSelection = False
        Me.tvKey.Location = New System.Drawing.Point(0, 0)
        Me.tvKey.Name = "tvKey"
        TreeNode1.Name = ""
        TreeNode1.Text = "컴퓨터"
        Me.tvKey.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1})
        Me.tvKey.Size = New System.Drawing.Size(300, 576)
        Me.tvKey.TabIndex = 0
        '
        'lvEx
        '
        Me.lvEx.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colName, Me.colKind, Me.colData})
        Me.lvEx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvEx.FullRowSelect = True
        Me.lvEx.HideSelection = False
        Me.lvEx.Location = New System.Drawing.Point(0, 0)
        Me.lvEx.MultiSelect = False
        Me.lvEx.Name = "lvEx"
        Me.lvEx.Size = New System.Drawing.Size(596, 576)
        Me.lvEx.TabIndex = 0
        Me.lvEx.UseCompatibleStateImageBehavior = False
        Me.lvEx.View = System.Windows.Forms.View.Details
        '
        'colName
        '
        Me.colName.Text = "이름"
        Me.colName.Width = 180
        '
        'colKind
        '
        Me.colKind.Text = "종류"
        Me.colKind.Width = 110
        '
        'colData
        '
        Me.colData.Text = "데이터"
        Me.colData.Width = 290
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.spMain)
        Me.Controls.Add(Me.mnuMain)
        Me.MainMenuStrip = Me.mnuMain
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "레지스트리 편집기"
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.spMain.Panel1.ResumeLayout(False)
        Me.spMain.Panel2.ResumeLayout(False)
        Me.spMain.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEditModify As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents spMain As System.Windows.Forms.SplitContainer
    Friend WithEvents tvKey As System.Windows.Forms.TreeView
    Friend WithEvents lvEx As System.Windows.Forms.ListView
    Friend WithEvents colName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colKind As System.Windows.Forms.ColumnHeader
    Friend WithEvents colData As System.Windows.Forms.ColumnHeader
End Class
