<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExamView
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExamView))
        Me.panExamView1 = New System.Windows.Forms.Panel
        Me.picExamView1 = New System.Windows.Forms.PictureBox
        Me.panExamView2 = New System.Windows.Forms.Panel
        Me.picExamView2 = New System.Windows.Forms.PictureBox
        Me.panTitle = New System.Windows.Forms.Panel
        Me.lblTitle = New System.Windows.Forms.TextBox
        Me.panExamView1.SuspendLayout()
        CType(Me.picExamView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panExamView2.SuspendLayout()
        CType(Me.picExamView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panTitle.SuspendLayout()
        Me.SuspendLayout()
        '
        'panExamView1
        '
        Me.panExamView1.AutoScroll = True
        Me.panExamView1.BackColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.panExamView1.Controls.Add(Me.picExamView1)
        Me.panExamView1.Location = New System.Drawing.Point(0, 116)
        Me.panExamView1.Name = "panExamView1"
        Me.panExamView1.Size = New System.Drawing.Size(400, 282)
        Me.panExamView1.TabIndex = 7
        '
        'picExamView1
        '
        Me.picExamView1.BackColor = System.Drawing.Color.White
        Me.picExamView1.BackgroundImage = CType(resources.GetObject("picExamView1.BackgroundImage"), System.Drawing.Image)
        Me.picExamView1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picExamView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picExamView1.Location = New System.Drawing.Point(0, 0)
        Me.picExamView1.Margin = New System.Windows.Forms.Padding(0)
        Me.picExamView1.Name = "picExamView1"
        Me.picExamView1.Size = New System.Drawing.Size(400, 282)
        Me.picExamView1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picExamView1.TabIndex = 0
        Me.picExamView1.TabStop = False
        '
        'panExamView2
        '
        Me.panExamView2.AutoScroll = True
        Me.panExamView2.BackColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.panExamView2.Controls.Add(Me.picExamView2)
        Me.panExamView2.Location = New System.Drawing.Point(400, 116)
        Me.panExamView2.Name = "panExamView2"
        Me.panExamView2.Size = New System.Drawing.Size(400, 282)
        Me.panExamView2.TabIndex = 8
        '
        'picExamView2
        '
        Me.picExamView2.BackColor = System.Drawing.Color.White
        Me.picExamView2.BackgroundImage = CType(resources.GetObject("picExamView2.BackgroundImage"), System.Drawing.Image)
        Me.picExamView2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picExamView2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picExamView2.Location = New System.Drawing.Point(0, 0)
        Me.picExamView2.Margin = New System.Windows.Forms.Padding(0)
        Me.picExamView2.Name = "picExamView2"
        Me.picExamView2.Size = New System.Drawing.Size(400, 282)
        Me.picExamView2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picExamView2.TabIndex = 0
        Me.picExamView2.TabStop = False
        '
        'panTitle
        '
        Me.panTitle.BackColor = System.Drawing.Color.White
        Me.panTitle.Controls.Add(Me.lblTitle)
        Me.panTitle.Location = New System.Drawing.Point(0, 0)
        Me.panTitle.Name = "panTitle"
        Me.panTitle.Size = New System.Drawing.Size(800, 115)
        Me.panTitle.TabIndex = 9
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.White
        Me.lblTitle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTitle.Font = New System.Drawing.Font("굴림", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(3, 3)
        Me.lblTitle.Multiline = True
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.ReadOnly = True
        Me.lblTitle.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.lblTitle.Size = New System.Drawing.Size(794, 107)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "[문제 1] 번 입니다.[문제 1] 번 입니다.[문제 1] 번 입니다.[문제 1] 번 입니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4"
        '
        'frmExamView
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(800, 399)
        Me.Controls.Add(Me.panTitle)
        Me.Controls.Add(Me.panExamView2)
        Me.Controls.Add(Me.panExamView1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExamView"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "문제 보기"
        Me.panExamView1.ResumeLayout(False)
        CType(Me.picExamView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panExamView2.ResumeLayout(False)
        CType(Me.picExamView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panTitle.ResumeLayout(False)
        Me.panTitle.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panExamView1 As System.Windows.Forms.Panel
    Friend WithEvents picExamView1 As System.Windows.Forms.PictureBox
    Friend WithEvents panExamView2 As System.Windows.Forms.Panel
    Friend WithEvents picExamView2 As System.Windows.Forms.PictureBox
    Friend WithEvents panTitle As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.TextBox
End Class
