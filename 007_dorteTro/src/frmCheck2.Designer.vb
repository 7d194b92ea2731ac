<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCheck2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCheck2))
        Me.panBack = New System.Windows.Forms.Panel
        Me.picDown = New System.Windows.Forms.PictureBox
        Me.comTitle = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.pbarEx2 = New System.Windows.Forms.ProgressBar
        Me.lblDownCount = New System.Windows.Forms.Label
        Me.pbarEx = New System.Windows.Forms.ProgressBar
        Me.picCancel = New System.Windows.Forms.PictureBox
        Me.timDownGap = New System.Windows.Forms.Timer(Me.components)
        Me.panBack.SuspendLayout()
        CType(Me.picDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panBack
        '
        Me.panBack.BackgroundImage = CType(resources.GetObject("panBack.BackgroundImage"), System.Drawing.Image)
        Me.panBack.Controls.Add(Me.picDown)
        Me.panBack.Controls.Add(Me.comTitle)
        Me.panBack.Controls.Add(Me.Label1)
        Me.panBack.Controls.Add(Me.pbarEx2)
        Me.panBack.Controls.Add(Me.lblDownCount)
        Me.panBack.Controls.Add(Me.pbarEx)
        Me.panBack.Controls.Add(Me.picCancel)
        Me.panBack.Location = New System.Drawing.Point(66, 27)
        Me.panBack.Name = "panBack"
        Me.panBack.Size = New System.Drawing.Size(1000, 750)
        Me.panBack.TabIndex = 2
        '
        'picDown
        '
        Me.picDown.BackColor = System.Drawing.Color.Transparent
        Me.picDown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picDown.Image = CType(resources.GetObject("picDown.Image"), System.Drawing.Image)
        Me.picDown.Location = New System.Drawing.Point(634, 488)
        Me.picDown.Name = "picDown"
        Me.picDown.Size = New System.Drawing.Size(100, 30)
        Me.picDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picDown.TabIndex = 47
        Me.picDown.TabStop = False
        '
        'comTitle
        '
        Me.comTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comTitle.FormattingEnabled = True
        Me.comTitle.Location = New System.Drawing.Point(190, 395)
        Me.comTitle.Name = "comTitle"
        Me.comTitle.Size = New System.Drawing.Size(395, 20)
        Me.comTitle.TabIndex = 46
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Tomato
        Me.Label1.Location = New System.Drawing.Point(825, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(159, 41)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "Example"
        '
        'pbarEx2
        '
        Me.pbarEx2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pbarEx2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pbarEx2.Location = New System.Drawing.Point(190, 442)
        Me.pbarEx2.Name = "pbarEx2"
        Me.pbarEx2.Size = New System.Drawing.Size(617, 15)
        Me.pbarEx2.TabIndex = 44
        '
        'lblDownCount
        '
        Me.lblDownCount.BackColor = System.Drawing.Color.Transparent
        Me.lblDownCount.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblDownCount.Location = New System.Drawing.Point(591, 392)
        Me.lblDownCount.Name = "lblDownCount"
        Me.lblDownCount.Size = New System.Drawing.Size(216, 23)
        Me.lblDownCount.TabIndex = 43
        Me.lblDownCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pbarEx
        '
        Me.pbarEx.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pbarEx.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pbarEx.Location = New System.Drawing.Point(190, 421)
        Me.pbarEx.Name = "pbarEx"
        Me.pbarEx.Size = New System.Drawing.Size(617, 15)
        Me.pbarEx.TabIndex = 42
        '
        'picCancel
        '
        Me.picCancel.BackColor = System.Drawing.Color.Transparent
        Me.picCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picCancel.Image = CType(resources.GetObject("picCancel.Image"), System.Drawing.Image)
        Me.picCancel.Location = New System.Drawing.Point(740, 488)
        Me.picCancel.Name = "picCancel"
        Me.picCancel.Size = New System.Drawing.Size(100, 30)
        Me.picCancel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancel.TabIndex = 41
        Me.picCancel.TabStop = False
        '
        'timDownGap
        '
        Me.timDownGap.Interval = 1000
        '
        'frmCheck2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1132, 805)
        Me.Controls.Add(Me.panBack)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCheck2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "다운로드"
        Me.panBack.ResumeLayout(False)
        Me.panBack.PerformLayout()
        CType(Me.picDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panBack As System.Windows.Forms.Panel
    Friend WithEvents picCancel As System.Windows.Forms.PictureBox
    Friend WithEvents lblDownCount As System.Windows.Forms.Label
    Friend WithEvents pbarEx2 As System.Windows.Forms.ProgressBar
    Friend WithEvents pbarEx As System.Windows.Forms.ProgressBar
    Friend WithEvents timDownGap As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents comTitle As System.Windows.Forms.ComboBox
    Friend WithEvents picDown As System.Windows.Forms.PictureBox
End Class
