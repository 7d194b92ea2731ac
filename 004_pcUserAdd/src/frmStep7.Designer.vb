<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStep7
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
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblStep700 = New System.Windows.Forms.LinkLabel
        Me.lblStep701 = New System.Windows.Forms.LinkLabel
        Me.lblStep702 = New System.Windows.Forms.LinkLabel
        Me.lblStep703 = New System.Windows.Forms.LinkLabel
        Me.lblStep704 = New System.Windows.Forms.LinkLabel
        Me.lblStep705 = New System.Windows.Forms.LinkLabel
        Me.lblStep706 = New System.Windows.Forms.LinkLabel
        Me.picStep7User = New System.Windows.Forms.PictureBox
        Me.lblStep7Name = New System.Windows.Forms.Label
        Me.lblStep7Group = New System.Windows.Forms.Label
        Me.lblStep7Pass = New System.Windows.Forms.Label
        Me.lblMainidx = New System.Windows.Forms.Label
        Me.picStep7Cancel = New System.Windows.Forms.Button
        CType(Me.picStep7User, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(58, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 15)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "계정 변경"
        '
        'lblStep700
        '
        Me.lblStep700.ActiveLinkColor = System.Drawing.Color.Blue
        Me.lblStep700.AutoSize = True
        Me.lblStep700.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lblStep700.Location = New System.Drawing.Point(69, 68)
        Me.lblStep700.Name = "lblStep700"
        Me.lblStep700.Size = New System.Drawing.Size(85, 12)
        Me.lblStep700.TabIndex = 1
        Me.lblStep700.TabStop = True
        Me.lblStep700.Text = "암호 만들기"
        '
        'lblStep701
        '
        Me.lblStep701.ActiveLinkColor = System.Drawing.Color.Blue
        Me.lblStep701.AutoSize = True
        Me.lblStep701.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lblStep701.Location = New System.Drawing.Point(69, 95)
        Me.lblStep701.Name = "lblStep701"
        Me.lblStep701.Size = New System.Drawing.Size(85, 12)
        Me.lblStep701.TabIndex = 2
        Me.lblStep701.TabStop = True
        Me.lblStep701.Text = "암호 변경"
        '
        'lblStep702
        '
        Me.lblStep702.ActiveLinkColor = System.Drawing.Color.Blue
        Me.lblStep702.AutoSize = True
        Me.lblStep702.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lblStep702.Location = New System.Drawing.Point(69, 123)
        Me.lblStep702.Name = "lblStep702"
        Me.lblStep702.Size = New System.Drawing.Size(85, 12)
        Me.lblStep702.TabIndex = 3
        Me.lblStep702.TabStop = True
        Me.lblStep702.Text = "암호 제거"
        '
        'lblStep703
        '
        Me.lblStep703.ActiveLinkColor = System.Drawing.Color.Blue
        Me.lblStep703.AutoSize = True
        Me.lblStep703.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lblStep703.Location = New System.Drawing.Point(69, 148)
        Me.lblStep703.Name = "lblStep703"
        Me.lblStep703.Size = New System.Drawing.Size(85, 12)
        Me.lblStep703.TabIndex = 4
        Me.lblStep703.TabStop = True
        Me.lblStep703.Text = "사진 변경"
        '
        'lblStep704
        '
        Me.lblStep704.ActiveLinkColor = System.Drawing.Color.Blue
        Me.lblStep704.AutoSize = True
        Me.lblStep704.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lblStep704.Location = New System.Drawing.Point(69, 172)
        Me.lblStep704.Name = "lblStep704"
        Me.lblStep704.Size = New System.Drawing.Size(85, 12)
        Me.lblStep704.TabIndex = 5
        Me.lblStep704.TabStop = True
        Me.lblStep704.Text = "계정 이름 변경"
        '
        'lblStep705
        '
        Me.lblStep705.ActiveLinkColor = System.Drawing.Color.Blue
        Me.lblStep705.AutoSize = True
        Me.lblStep705.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lblStep705.Location = New System.Drawing.Point(69, 201)
        Me.lblStep705.Name = "lblStep705"
        Me.lblStep705.Size = New System.Drawing.Size(85, 12)
        Me.lblStep705.TabIndex = 6
        Me.lblStep705.TabStop = True
        Me.lblStep705.Text = "계정 유형 변경"
        '
        'lblStep706
        '
        Me.lblStep706.ActiveLinkColor = System.Drawing.Color.Blue
        Me.lblStep706.AutoSize = True
        Me.lblStep706.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lblStep706.Location = New System.Drawing.Point(69, 230)
        Me.lblStep706.Name = "lblStep706"
        Me.lblStep706.Size = New System.Drawing.Size(85, 12)
        Me.lblStep706.TabIndex = 7
        Me.lblStep706.TabStop = True
        Me.lblStep706.Text = "계정 삭제"
        '
        'picStep7User
        '
        Me.picStep7User.Location = New System.Drawing.Point(328, 77)
        Me.picStep7User.Name = "picStep7User"
        Me.picStep7User.Size = New System.Drawing.Size(48, 48)
        Me.picStep7User.TabIndex = 8
        Me.picStep7User.TabStop = False
        '
        'lblStep7Name
        '
        Me.lblStep7Name.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblStep7Name.Location = New System.Drawing.Point(391, 77)
        Me.lblStep7Name.Name = "lblStep7Name"
        Me.lblStep7Name.Size = New System.Drawing.Size(180, 16)
        Me.lblStep7Name.TabIndex = 9
        Me.lblStep7Name.Text = "MyPC"
        Me.lblStep7Name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStep7Group
        '
        Me.lblStep7Group.Location = New System.Drawing.Point(391, 96)
        Me.lblStep7Group.Name = "lblStep7Group"
        Me.lblStep7Group.Size = New System.Drawing.Size(180, 16)
        Me.lblStep7Group.TabIndex = 10
        Me.lblStep7Group.Text = "Administrator"
        Me.lblStep7Group.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStep7Pass
        '
        Me.lblStep7Pass.Location = New System.Drawing.Point(391, 115)
        Me.lblStep7Pass.Name = "lblStep7Pass"
        Me.lblStep7Pass.Size = New System.Drawing.Size(180, 16)
        Me.lblStep7Pass.TabIndex = 11
        Me.lblStep7Pass.Text = "암호 사용"
        Me.lblStep7Pass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMainidx
        '
        Me.lblMainidx.Location = New System.Drawing.Point(424, 300)
        Me.lblMainidx.Name = "lblMainidx"
        Me.lblMainidx.Size = New System.Drawing.Size(147, 16)
        Me.lblMainidx.TabIndex = 12
        Me.lblMainidx.Visible = False
        '
        'picStep7Cancel
        '
        Me.picStep7Cancel.Location = New System.Drawing.Point(496, 337)
        Me.picStep7Cancel.Name = "picStep7Cancel"
        Me.picStep7Cancel.Size = New System.Drawing.Size(75, 23)
        Me.picStep7Cancel.TabIndex = 13
        Me.picStep7Cancel.Text = "취소"
        Me.picStep7Cancel.UseVisualStyleBackColor = True
        '
        'frmStep7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(594, 372)
        Me.Controls.Add(Me.picStep7Cancel)
        Me.Controls.Add(Me.lblMainidx)
        Me.Controls.Add(Me.lblStep7Pass)
        Me.Controls.Add(Me.lblStep7Group)
        Me.Controls.Add(Me.lblStep7Name)
        Me.Controls.Add(Me.picStep7User)
        Me.Controls.Add(Me.lblStep706)
        Me.Controls.Add(Me.lblStep705)
        Me.Controls.Add(Me.lblStep704)
        Me.Controls.Add(Me.lblStep703)
        Me.Controls.Add(Me.lblStep702)
        Me.Controls.Add(Me.lblStep701)
        Me.Controls.Add(Me.lblStep700)
        Me.Controls.Add(Me.Label4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStep7"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "계정 변경"
        CType(Me.picStep7User, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblStep700 As System.Windows.Forms.LinkLabel
    Friend WithEvents lblStep701 As System.Windows.Forms.LinkLabel
    Friend WithEvents lblStep702 As System.Windows.Forms.LinkLabel
    Friend WithEvents lblStep703 As System.Windows.Forms.LinkLabel
    Friend WithEvents lblStep704 As System.Windows.Forms.LinkLabel
    Friend WithEvents lblStep705 As System.Windows.Forms.LinkLabel
    Friend WithEvents lblStep706 As System.Windows.Forms.LinkLabel
    Friend WithEvents picStep7User As System.Windows.Forms.PictureBox
    Friend WithEvents lblStep7Name As System.Windows.Forms.Label
    Friend WithEvents lblStep7Group As System.Windows.Forms.Label
    Friend WithEvents lblStep7Pass As System.Windows.Forms.Label
    Friend WithEvents lblMainidx As System.Windows.Forms.Label
    Friend WithEvents picStep7Cancel As System.Windows.Forms.Button
End Class
