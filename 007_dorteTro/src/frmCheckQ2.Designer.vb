<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCheckQ2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCheckQ2))
        Me.panBack = New System.Windows.Forms.Panel
        Me.panEnd = New System.Windows.Forms.Panel
        Me.panPass = New System.Windows.Forms.Panel
        Me.lblSub = New System.Windows.Forms.Label
        Me.txtPass = New System.Windows.Forms.TextBox
        Me.picOk = New System.Windows.Forms.PictureBox
        Me.picCancel = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.panBack.SuspendLayout()
        Me.panEnd.SuspendLayout()
        Me.panPass.SuspendLayout()
        CType(Me.picOk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panBack
        '
        Me.panBack.BackgroundImage = CType(resources.GetObject("panBack.BackgroundImage"), System.Drawing.Image)
        Me.panBack.Controls.Add(Me.panEnd)
        Me.panBack.Controls.Add(Me.Label2)
        Me.panBack.Location = New System.Drawing.Point(26, 11)
        Me.panBack.Name = "panBack"
        Me.panBack.Size = New System.Drawing.Size(1000, 750)
        Me.panBack.TabIndex = 5
        '
        'panEnd
        '
        Me.panEnd.BackgroundImage = CType(resources.GetObject("panEnd.BackgroundImage"), System.Drawing.Image)
        Me.panEnd.Controls.Add(Me.panPass)
        Me.panEnd.Controls.Add(Me.picOk)
        Me.panEnd.Controls.Add(Me.picCancel)
        Me.panEnd.Location = New System.Drawing.Point(150, 228)
        Me.panEnd.Name = "panEnd"
        Me.panEnd.Size = New System.Drawing.Size(700, 300)
        Me.panEnd.TabIndex = 48
        '
        'panPass
        '
        Me.panPass.BackColor = System.Drawing.Color.Transparent
        Me.panPass.Controls.Add(Me.lblSub)
        Me.panPass.Controls.Add(Me.txtPass)
        Me.panPass.Location = New System.Drawing.Point(158, 185)
        Me.panPass.Name = "panPass"
        Me.panPass.Size = New System.Drawing.Size(387, 53)
        Me.panPass.TabIndex = 45
        Me.panPass.Visible = False
        '
        'lblSub
        '
        Me.lblSub.AutoSize = True
        Me.lblSub.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSub.Location = New System.Drawing.Point(9, 19)
        Me.lblSub.Name = "lblSub"
        Me.lblSub.Size = New System.Drawing.Size(194, 15)
        Me.lblSub.TabIndex = 43
        Me.lblSub.Text = "2번째 문제 시작 비밀번호"
        '
        'txtPass
        '
        Me.txtPass.BackColor = System.Drawing.Color.White
        Me.txtPass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPass.Font = New System.Drawing.Font("돋움", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPass.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtPass.Location = New System.Drawing.Point(209, 15)
        Me.txtPass.Name = "txtPass"
        Me.txtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtPass.ReadOnly = True
        Me.txtPass.Size = New System.Drawing.Size(151, 27)
        Me.txtPass.TabIndex = 42
        Me.txtPass.Text = "0000"
        '
        'picOk
        '
        Me.picOk.BackColor = System.Drawing.Color.Transparent
        Me.picOk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picOk.Image = CType(resources.GetObject("picOk.Image"), System.Drawing.Image)
        Me.picOk.Location = New System.Drawing.Point(484, 260)
        Me.picOk.Name = "picOk"
        Me.picOk.Size = New System.Drawing.Size(100, 30)
        Me.picOk.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picOk.TabIndex = 43
        Me.picOk.TabStop = False
        '
        'picCancel
        '
        Me.picCancel.BackColor = System.Drawing.Color.Transparent
        Me.picCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picCancel.Image = CType(resources.GetObject("picCancel.Image"), System.Drawing.Image)
        Me.picCancel.Location = New System.Drawing.Point(590, 260)
        Me.picCancel.Name = "picCancel"
        Me.picCancel.Size = New System.Drawing.Size(100, 30)
        Me.picCancel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancel.TabIndex = 46
        Me.picCancel.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Tomato
        Me.Label2.Location = New System.Drawing.Point(825, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(159, 41)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "Example"
        '
        'frmCheckQ2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1053, 772)
        Me.Controls.Add(Me.panBack)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCheckQ2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "일반 문항 시작"
        Me.panBack.ResumeLayout(False)
        Me.panBack.PerformLayout()
        Me.panEnd.ResumeLayout(False)
        Me.panEnd.PerformLayout()
        Me.panPass.ResumeLayout(False)
        Me.panPass.PerformLayout()
        CType(Me.picOk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panBack As System.Windows.Forms.Panel
    Friend WithEvents picOk As System.Windows.Forms.PictureBox
    Friend WithEvents panPass As System.Windows.Forms.Panel
    Friend WithEvents lblSub As System.Windows.Forms.Label
    Friend WithEvents txtPass As System.Windows.Forms.TextBox
    Friend WithEvents picCancel As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label

    Friend WithEvents panEnd As System.Windows.Forms.Panel
End Class
