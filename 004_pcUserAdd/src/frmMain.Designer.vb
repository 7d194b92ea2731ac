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
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblMain00 = New System.Windows.Forms.LinkLabel
        Me.lblMain02 = New System.Windows.Forms.LinkLabel
        Me.lblMain03 = New System.Windows.Forms.LinkLabel
        Me.lblMain04 = New System.Windows.Forms.LinkLabel
        Me.lblMain05 = New System.Windows.Forms.LinkLabel
        Me.lblMain06 = New System.Windows.Forms.LinkLabel
        Me.lblMain07 = New System.Windows.Forms.LinkLabel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.panUser = New System.Windows.Forms.Panel
        Me.lblMainUserPass = New System.Windows.Forms.Label
        Me.lblMainUserGroup = New System.Windows.Forms.Label
        Me.lblMainUserName = New System.Windows.Forms.Label
        Me.picMainUser = New System.Windows.Forms.PictureBox
        Me.lblMain01 = New System.Windows.Forms.LinkLabel
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.lblMainidx = New System.Windows.Forms.Label
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panUser.SuspendLayout()
        CType(Me.picMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(45, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(131, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "사용자 계정 변경"
        '
        'lblMain00
        '
        Me.lblMain00.ActiveLinkColor = System.Drawing.Color.Blue
        Me.lblMain00.AutoSize = True
        Me.lblMain00.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lblMain00.Location = New System.Drawing.Point(69, 68)
        Me.lblMain00.Name = "lblMain00"
        Me.lblMain00.Size = New System.Drawing.Size(69, 12)
        Me.lblMain00.TabIndex = 2
        Me.lblMain00.TabStop = True
        Me.lblMain00.Text = "암호 만들기"
        Me.lblMain00.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMain02
        '
        Me.lblMain02.ActiveLinkColor = System.Drawing.Color.Blue
        Me.lblMain02.AutoSize = True
        Me.lblMain02.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lblMain02.Location = New System.Drawing.Point(69, 123)
        Me.lblMain02.Name = "lblMain02"
        Me.lblMain02.Size = New System.Drawing.Size(57, 12)
        Me.lblMain02.TabIndex = 3
        Me.lblMain02.TabStop = True
        Me.lblMain02.Text = "암호 제거"
        Me.lblMain02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMain03
        '
        Me.lblMain03.ActiveLinkColor = System.Drawing.Color.Blue
        Me.lblMain03.AutoSize = True
        Me.lblMain03.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lblMain03.Location = New System.Drawing.Point(69, 148)
        Me.lblMain03.Name = "lblMain03"
        Me.lblMain03.Size = New System.Drawing.Size(57, 12)
        Me.lblMain03.TabIndex = 4
        Me.lblMain03.TabStop = True
        Me.lblMain03.Text = "사진 변경"
        Me.lblMain03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMain04
        '
        Me.lblMain04.ActiveLinkColor = System.Drawing.Color.Blue
        Me.lblMain04.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMain04.ImageIndex = 0
        Me.lblMain04.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lblMain04.Location = New System.Drawing.Point(69, 172)
        Me.lblMain04.Name = "lblMain04"
        Me.lblMain04.Size = New System.Drawing.Size(182, 20)
        Me.lblMain04.TabIndex = 5
        Me.lblMain04.TabStop = True
        Me.lblMain04.Text = "계정 이름 변경"
        Me.lblMain04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMain05
        '
        Me.lblMain05.ActiveLinkColor = System.Drawing.Color.Blue
        Me.lblMain05.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMain05.ImageIndex = 0
        Me.lblMain05.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lblMain05.Location = New System.Drawing.Point(69, 201)
        Me.lblMain05.Name = "lblMain05"
        Me.lblMain05.Size = New System.Drawing.Size(182, 20)
        Me.lblMain05.TabIndex = 6
        Me.lblMain05.TabStop = True
        Me.lblMain05.Text = "계정 유형 변경"
        Me.lblMain05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMain06
        '
        Me.lblMain06.ActiveLinkColor = System.Drawing.Color.Blue
        Me.lblMain06.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMain06.ImageIndex = 0
        Me.lblMain06.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lblMain06.Location = New System.Drawing.Point(69, 261)
        Me.lblMain06.Name = "lblMain06"
        Me.lblMain06.Size = New System.Drawing.Size(182, 20)
        Me.lblMain06.TabIndex = 7
        Me.lblMain06.TabStop = True
        Me.lblMain06.Text = "다른 계정 관리"
        Me.lblMain06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMain07
        '
        Me.lblMain07.ActiveLinkColor = System.Drawing.Color.Blue
        Me.lblMain07.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMain07.ImageIndex = 0
        Me.lblMain07.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lblMain07.Location = New System.Drawing.Point(69, 290)
        Me.lblMain07.Name = "lblMain07"
        Me.lblMain07.Size = New System.Drawing.Size(198, 20)
        Me.lblMain07.TabIndex = 8
        Me.lblMain07.TabStop = True
        Me.lblMain07.Text = "사용자 계정 컨트롤 설정 변경"
        Me.lblMain07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(47, 172)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(47, 201)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(47, 261)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 11
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(48, 290)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 12
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Visible = False
        '
        'panUser
        '
        Me.panUser.BackgroundImage = CType(resources.GetObject("panUser.BackgroundImage"), System.Drawing.Image)
        Me.panUser.Controls.Add(Me.lblMainUserPass)
        Me.panUser.Controls.Add(Me.lblMainUserGroup)
        Me.panUser.Controls.Add(Me.lblMainUserName)
        Me.panUser.Controls.Add(Me.picMainUser)
        Me.panUser.Location = New System.Drawing.Point(308, 57)
        Me.panUser.Margin = New System.Windows.Forms.Padding(0)
        Me.panUser.Name = "panUser"
        Me.panUser.Size = New System.Drawing.Size(242, 89)
        Me.panUser.TabIndex = 13
        '
        'lblMainUserPass
        '
        Me.lblMainUserPass.BackColor = System.Drawing.Color.Transparent
        Me.lblMainUserPass.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMainUserPass.Location = New System.Drawing.Point(83, 54)
        Me.lblMainUserPass.Name = "lblMainUserPass"
        Me.lblMainUserPass.Size = New System.Drawing.Size(147, 16)
        Me.lblMainUserPass.TabIndex = 35
        Me.lblMainUserPass.Text = "암호 사용"
        Me.lblMainUserPass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMainUserGroup
        '
        Me.lblMainUserGroup.BackColor = System.Drawing.Color.Transparent
        Me.lblMainUserGroup.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMainUserGroup.Location = New System.Drawing.Point(83, 35)
        Me.lblMainUserGroup.Name = "lblMainUserGroup"
        Me.lblMainUserGroup.Size = New System.Drawing.Size(147, 16)
        Me.lblMainUserGroup.TabIndex = 34
        Me.lblMainUserGroup.Text = "Administrator"
        Me.lblMainUserGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMainUserName
        '
        Me.lblMainUserName.BackColor = System.Drawing.Color.Transparent
        Me.lblMainUserName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMainUserName.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblMainUserName.Location = New System.Drawing.Point(83, 16)
        Me.lblMainUserName.Name = "lblMainUserName"
        Me.lblMainUserName.Size = New System.Drawing.Size(147, 16)
        Me.lblMainUserName.TabIndex = 33
        Me.lblMainUserName.Text = "MyPC"
        Me.lblMainUserName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picMainUser
        '
        Me.picMainUser.Cursor = System.Windows.Forms.Cursors.Default
        Me.picMainUser.Location = New System.Drawing.Point(20, 20)
        Me.picMainUser.Name = "picMainUser"
        Me.picMainUser.Size = New System.Drawing.Size(48, 48)
        Me.picMainUser.TabIndex = 32
        Me.picMainUser.TabStop = False
        '
        'lblMain01
        '
        Me.lblMain01.ActiveLinkColor = System.Drawing.Color.Blue
        Me.lblMain01.AutoSize = True
        Me.lblMain01.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lblMain01.Location = New System.Drawing.Point(69, 95)
        Me.lblMain01.Name = "lblMain01"
        Me.lblMain01.Size = New System.Drawing.Size(57, 12)
        Me.lblMain01.TabIndex = 14
        Me.lblMain01.TabStop = True
        Me.lblMain01.Text = "암호 변경"
        Me.lblMain01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgList.Images.SetKeyName(0, "pcuser01.png")
        Me.imgList.Images.SetKeyName(1, "pcuser02.png")
        Me.imgList.Images.SetKeyName(2, "pcuser03.png")
        Me.imgList.Images.SetKeyName(3, "pcuser04.png")
        Me.imgList.Images.SetKeyName(4, "pcuser05.png")
        Me.imgList.Images.SetKeyName(5, "pcuser06.png")
        Me.imgList.Images.SetKeyName(6, "pcuser07.png")
        Me.imgList.Images.SetKeyName(7, "pcuser08.png")
        '
        'lblMainidx
        '
        Me.lblMainidx.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMainidx.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblMainidx.Location = New System.Drawing.Point(424, 347)
        Me.lblMainidx.Name = "lblMainidx"
        Me.lblMainidx.Size = New System.Drawing.Size(147, 16)
        Me.lblMainidx.TabIndex = 34
        Me.lblMainidx.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMainidx.Visible = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(594, 372)
        Me.Controls.Add(Me.lblMainidx)
        Me.Controls.Add(Me.lblMain01)
        Me.Controls.Add(Me.panUser)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblMain07)
        Me.Controls.Add(Me.lblMain06)
        Me.Controls.Add(Me.lblMain05)
        Me.Controls.Add(Me.lblMain04)
        Me.Controls.Add(Me.lblMain03)
        Me.Controls.Add(Me.lblMain02)
        Me.Controls.Add(Me.lblMain00)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "사용자 계정"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panUser.ResumeLayout(False)
        CType(Me.picMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblMain00 As System.Windows.Forms.LinkLabel
    Friend WithEvents lblMain02 As System.Windows.Forms.LinkLabel
    Friend WithEvents lblMain03 As System.Windows.Forms.LinkLabel
    Friend WithEvents lblMain04 As System.Windows.Forms.LinkLabel
    Friend WithEvents lblMain05 As System.Windows.Forms.LinkLabel
    Friend WithEvents lblMain06 As System.Windows.Forms.LinkLabel
    Friend WithEvents lblMain07 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents panUser As System.Windows.Forms.Panel
    Friend WithEvents lblMainUserPass As System.Windows.Forms.Label
    Friend WithEvents lblMainUserGroup As System.Windows.Forms.Label
    Friend WithEvents lblMainUserName As System.Windows.Forms.Label
    Friend WithEvents picMainUser As System.Windows.Forms.PictureBox
    Friend WithEvents lblMain01 As System.Windows.Forms.LinkLabel
    Friend WithEvents imgList As System.Windows.Forms.ImageList
    Friend WithEvents lblMainidx As System.Windows.Forms.Label
End Class
