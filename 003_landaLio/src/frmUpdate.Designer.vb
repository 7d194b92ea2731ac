<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdate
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUpdate))
        Me.timDownGap = New System.Windows.Forms.Timer(Me.components)
        Me.picCancelOff = New System.Windows.Forms.PictureBox()
        Me.picCancelOn = New System.Windows.Forms.PictureBox()
        Me.timLoad = New System.Windows.Forms.Timer(Me.components)
        Me.lblUpdate = New System.Windows.Forms.Label()
        Me.pbarEx2 = New System.Windows.Forms.ProgressBar()
        Me.picClose = New System.Windows.Forms.PictureBox()
        Me.lstDown = New System.Windows.Forms.ListBox()
        Me.pbarEx = New System.Windows.Forms.ProgressBar()
        CType(Me.picCancelOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancelOn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'timDownGap
        '
        Me.timDownGap.Interval = 1000
        '
        'picCancelOff
        '
        Me.picCancelOff.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picCancelOff.Image = CType(resources.GetObject("picCancelOff.Image"), System.Drawing.Image)
        Me.picCancelOff.Location = New System.Drawing.Point(122, 258)
        Me.picCancelOff.Name = "picCancelOff"
        Me.picCancelOff.Size = New System.Drawing.Size(100, 30)
        Me.picCancelOff.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancelOff.TabIndex = 62
        Me.picCancelOff.TabStop = False
        Me.picCancelOff.Visible = False
        '
        'picCancelOn
        '
        Me.picCancelOn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picCancelOn.Image = CType(resources.GetObject("picCancelOn.Image"), System.Drawing.Image)
        Me.picCancelOn.Location = New System.Drawing.Point(16, 258)
        Me.picCancelOn.Name = "picCancelOn"
        Me.picCancelOn.Size = New System.Drawing.Size(100, 30)
        Me.picCancelOn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancelOn.TabIndex = 61
        Me.picCancelOn.TabStop = False
        Me.picCancelOn.Visible = False
        '
        'timLoad
        '
        Me.timLoad.Interval = 1000
        '
        'lblUpdate
        '
        Me.lblUpdate.BackColor = System.Drawing.Color.Transparent
        Me.lblUpdate.Location = New System.Drawing.Point(249, 241)
        Me.lblUpdate.Name = "lblUpdate"
        Me.lblUpdate.Size = New System.Drawing.Size(206, 17)
        Me.lblUpdate.TabIndex = 60
        '
        'pbarEx2
        '
        Me.pbarEx2.BackColor = System.Drawing.SystemColors.Control
        Me.pbarEx2.Location = New System.Drawing.Point(248, 174)
        Me.pbarEx2.Name = "pbarEx2"
        Me.pbarEx2.Size = New System.Drawing.Size(414, 10)
        Me.pbarEx2.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pbarEx2.TabIndex = 59
        '
        'picClose
        '
        Me.picClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picClose.Image = CType(resources.GetObject("picClose.Image"), System.Drawing.Image)
        Me.picClose.Location = New System.Drawing.Point(562, 237)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(100, 30)
        Me.picClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picClose.TabIndex = 58
        Me.picClose.TabStop = False
        Me.picClose.Visible = False
        '
        'lstDown
        '
        Me.lstDown.FormattingEnabled = True
        Me.lstDown.ItemHeight = 12
        Me.lstDown.Location = New System.Drawing.Point(248, 192)
        Me.lstDown.Name = "lstDown"
        Me.lstDown.Size = New System.Drawing.Size(414, 40)
        Me.lstDown.TabIndex = 57
        '
        'pbarEx
        '
        Me.pbarEx.BackColor = System.Drawing.SystemColors.Control
        Me.pbarEx.Location = New System.Drawing.Point(248, 163)
        Me.pbarEx.Name = "pbarEx"
        Me.pbarEx.Size = New System.Drawing.Size(414, 10)
        Me.pbarEx.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pbarEx.TabIndex = 56
        '
        'frmUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(703, 303)
        Me.Controls.Add(Me.picCancelOff)
        Me.Controls.Add(Me.picCancelOn)
        Me.Controls.Add(Me.lblUpdate)
        Me.Controls.Add(Me.pbarEx2)
        Me.Controls.Add(Me.picClose)
        Me.Controls.Add(Me.lstDown)
        Me.Controls.Add(Me.pbarEx)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUpdate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "예제 프로그램 업데이트"
        CType(Me.picCancelOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancelOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents timDownGap As System.Windows.Forms.Timer
    Friend WithEvents picCancelOff As System.Windows.Forms.PictureBox
    Friend WithEvents picCancelOn As System.Windows.Forms.PictureBox
    Friend WithEvents timLoad As System.Windows.Forms.Timer
    Friend WithEvents lblUpdate As System.Windows.Forms.Label
    Friend WithEvents pbarEx2 As System.Windows.Forms.ProgressBar
    Friend WithEvents picClose As System.Windows.Forms.PictureBox
    Friend WithEvents lstDown As System.Windows.Forms.ListBox
    Friend WithEvents pbarEx As System.Windows.Forms.ProgressBar
End Class
