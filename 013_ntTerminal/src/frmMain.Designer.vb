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
        Me.mnuMain = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileClose = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAction = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuActionProp = New System.Windows.Forms.ToolStripMenuItem
        Me.lvLevel1 = New System.Windows.Forms.ListView
        Me.colL1A = New System.Windows.Forms.ColumnHeader
        Me.colL1B = New System.Windows.Forms.ColumnHeader
        Me.colL1C = New System.Windows.Forms.ColumnHeader
        Me.colL1D = New System.Windows.Forms.ColumnHeader
        Me.colL1E = New System.Windows.Forms.ColumnHeader
        Me.mnuMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuMain
        '
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuAction})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(640, 24)
        Me.mnuMain.TabIndex = 35
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileClose})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(58, 20)
        Me.mnuFile.Text = "파일(&F)"
        '
        'mnuFileClose
        '
        Me.mnuFileClose.Name = "mnuFileClose"
        Me.mnuFileClose.Size = New System.Drawing.Size(130, 22)
        Me.mnuFileClose.Text = "끝내기(&X)"
        '
        'mnuAction
        '
        Me.mnuAction.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuActionProp})
        Me.mnuAction.Name = "mnuAction"
        Me.mnuAction.Size = New System.Drawing.Size(59, 20)
        Me.mnuAction.Text = "동작(&A)"
        '
        'mnuActionProp
        '
        Me.mnuActionProp.Name = "mnuActionProp"
        Me.mnuActionProp.Size = New System.Drawing.Size(130, 22)
        Me.mnuActionProp.Text = "속성(&P)"
        '
        'lvLevel1
        '
        Me.lvLevel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvLevel1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colL1A, Me.colL1B, Me.colL1C, Me.colL1D, Me.colL1E})
        Me.lvLevel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvLevel1.FullRowSelect = True
        Me.lvLevel1.Location = New System.Drawing.Point(0, 24)
        Me.lvLevel1.MultiSelect = False
        Me.lvLevel1.Name = "lvLevel1"
        Me.lvLevel1.Size = New System.Drawing.Size(640, 296)
        Me.lvLevel1.TabIndex = 78
        Me.lvLevel1.UseCompatibleStateImageBehavior = False
        Me.lvLevel1.View = System.Windows.Forms.View.Details
        '
        'colL1A
        '
        Me.colL1A.Text = "연결 이름"
        Me.colL1A.Width = 100
        '
        'colL1B
        '
        Me.colL1B.Text = "연결 유형"
        Me.colL1B.Width = 140
        '
        'colL1C
        '
        Me.colL1C.Text = "전송"
        Me.colL1C.Width = 60
        '
        'colL1D
        '
        Me.colL1D.Text = "암호화"
        Me.colL1D.Width = 140
        '
        'colL1E
        '
        Me.colL1E.Text = "설명"
        Me.colL1E.Width = 180
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 320)
        Me.Controls.Add(Me.lvLevel1)
        Me.Controls.Add(Me.mnuMain)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "RD 세션 호스트 구성"
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAction As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuActionProp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lvLevel1 As System.Windows.Forms.ListView
    Friend WithEvents colL1A As System.Windows.Forms.ColumnHeader
    Friend WithEvents colL1B As System.Windows.Forms.ColumnHeader
    Friend WithEvents colL1C As System.Windows.Forms.ColumnHeader
    Friend WithEvents colL1D As System.Windows.Forms.ColumnHeader
    Friend WithEvents colL1E As System.Windows.Forms.ColumnHeader
End Class
