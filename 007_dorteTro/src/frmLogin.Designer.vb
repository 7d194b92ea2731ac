<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogin))
        Me.panBack = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.comLevels = New System.Windows.Forms.ComboBox
        Me.comKind = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.picCancel = New System.Windows.Forms.PictureBox
        Me.picOK = New System.Windows.Forms.PictureBox
        Me.txtExamID = New System.Windows.Forms.TextBox
        Me.txtUser = New System.Windows.Forms.TextBox
        Me.panBack.SuspendLayout()
        CType(Me.picCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panBack
        '
        Me.panBack.BackgroundImage = CType(resources.GetObject("panBack.BackgroundImage"), System.Drawing.Image)
        Me.panBack.Controls.Add(Me.Label2)
        Me.panBack.Controls.Add(Me.comLevels)
        Me.panBack.Controls.Add(Me.comKind)
        Me.panBack.Controls.Add(Me.Label1)
        Me.panBack.Controls.Add(Me.picCancel)
        Me.panBack.Controls.Add(Me.picOK)
        Me.panBack.Controls.Add(Me.txtExamID)
        Me.panBack.Controls.Add(Me.txtUser)
        Me.panBack.Location = New System.Drawing.Point(49, 39)
        Me.panBack.Name = "panBack"
        Me.panBack.Size = New System.Drawing.Size(1000, 750)
        Me.panBack.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(759, 285)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 12)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "v.20210416"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comLevels
        '
        Me.comLevels.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comLevels.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.comLevels.FormattingEnabled = True
        Me.comLevels.Items.AddRange(New Object() {"1급", "2급", "3급", "없음"})
        Me.comLevels.Location = New System.Drawing.Point(688, 417)
        Me.comLevels.Name = "comLevels"
        Me.comLevels.Size = New System.Drawing.Size(102, 23)
        Me.comLevels.TabIndex = 45
        '
        'comKind
        '
        Me.comKind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comKind.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.comKind.FormattingEnabled = True
        Me.comKind.Items.AddRange(New Object() {"PC정비사", "네트워크관리사", "인터넷보안전문가", "컴퓨터소양", "지능형로봇", "유비쿼터스마스터", "모바일로보틱스", "스마트폰앱개발자", "인터넷보안관리사", "스마트홈관리사", "영상정보관제사"})
        Me.comKind.Location = New System.Drawing.Point(500, 417)
        Me.comKind.Name = "comKind"
        Me.comKind.Size = New System.Drawing.Size(182, 23)
        Me.comKind.TabIndex = 44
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
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "Example"
        '
        'picCancel
        '
        Me.picCancel.BackColor = System.Drawing.Color.Transparent
        Me.picCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picCancel.Image = CType(resources.GetObject("picCancel.Image"), System.Drawing.Image)
        Me.picCancel.Location = New System.Drawing.Point(726, 476)
        Me.picCancel.Name = "picCancel"
        Me.picCancel.Size = New System.Drawing.Size(100, 30)
        Me.picCancel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancel.TabIndex = 41
        Me.picCancel.TabStop = False
        '
        'picOK
        '
        Me.picOK.BackColor = System.Drawing.Color.Transparent
        Me.picOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picOK.Image = CType(resources.GetObject("picOK.Image"), System.Drawing.Image)
        Me.picOK.Location = New System.Drawing.Point(620, 476)
        Me.picOK.Name = "picOK"
        Me.picOK.Size = New System.Drawing.Size(100, 30)
        Me.picOK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picOK.TabIndex = 40
        Me.picOK.TabStop = False
        '
        'txtExamID
        '
        Me.txtExamID.BackColor = System.Drawing.Color.White
        Me.txtExamID.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtExamID.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtExamID.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.txtExamID.Location = New System.Drawing.Point(611, 325)
        Me.txtExamID.MaxLength = 10
        Me.txtExamID.Name = "txtExamID"
        Me.txtExamID.ReadOnly = True
        Me.txtExamID.Size = New System.Drawing.Size(164, 19)
        Me.txtExamID.TabIndex = 38
        Me.txtExamID.Text = "EX00000000"
        '
        'txtUser
        '
        Me.txtUser.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUser.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtUser.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtUser.Location = New System.Drawing.Point(611, 373)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(164, 19)
        Me.txtUser.TabIndex = 39
        '
        'frmLogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1100, 900)
        Me.Controls.Add(Me.panBack)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "로그인"
        Me.panBack.ResumeLayout(False)
        Me.panBack.PerformLayout()
        CType(Me.picCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panBack As System.Windows.Forms.Panel
    Friend WithEvents picCancel As System.Windows.Forms.PictureBox
    Friend WithEvents picOK As System.Windows.Forms.PictureBox
    Friend WithEvents txtExamID As System.Windows.Forms.TextBox
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents comLevels As System.Windows.Forms.ComboBox
    Friend WithEvents comKind As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
