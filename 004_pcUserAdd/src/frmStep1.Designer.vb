<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStep1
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
        Me.picStep1User = New System.Windows.Forms.PictureBox
        Me.lblStep1Name = New System.Windows.Forms.Label
        Me.lblStep1Group = New System.Windows.Forms.Label
        Me.lblStep1Pass = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtStep102 = New System.Windows.Forms.TextBox
        Me.txtStep103 = New System.Windows.Forms.TextBox
        Me.picStep1Next = New System.Windows.Forms.Button
        Me.picStep1Cancel = New System.Windows.Forms.Button
        CType(Me.picStep1User, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Label4.Text = "암호 변경"
        '
        'picStep1User
        '
        Me.picStep1User.Location = New System.Drawing.Point(67, 72)
        Me.picStep1User.Name = "picStep1User"
        Me.picStep1User.Size = New System.Drawing.Size(48, 48)
        Me.picStep1User.TabIndex = 1
        Me.picStep1User.TabStop = False
        '
        'lblStep1Name
        '
        Me.lblStep1Name.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblStep1Name.Location = New System.Drawing.Point(142, 72)
        Me.lblStep1Name.Name = "lblStep1Name"
        Me.lblStep1Name.Size = New System.Drawing.Size(300, 16)
        Me.lblStep1Name.TabIndex = 2
        Me.lblStep1Name.Text = "MyPC"
        Me.lblStep1Name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStep1Group
        '
        Me.lblStep1Group.Location = New System.Drawing.Point(142, 91)
        Me.lblStep1Group.Name = "lblStep1Group"
        Me.lblStep1Group.Size = New System.Drawing.Size(300, 16)
        Me.lblStep1Group.TabIndex = 3
        Me.lblStep1Group.Text = "Administrator"
        Me.lblStep1Group.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStep1Pass
        '
        Me.lblStep1Pass.Location = New System.Drawing.Point(142, 110)
        Me.lblStep1Pass.Name = "lblStep1Pass"
        Me.lblStep1Pass.Size = New System.Drawing.Size(300, 16)
        Me.lblStep1Pass.TabIndex = 4
        Me.lblStep1Pass.Text = "암호 사용"
        Me.lblStep1Pass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 163)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(94, 16)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "새 암호"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 186)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(94, 16)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "새 암호 확인"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStep102
        '
        Me.txtStep102.Location = New System.Drawing.Point(105, 159)
        Me.txtStep102.Name = "txtStep102"
        Me.txtStep102.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtStep102.Size = New System.Drawing.Size(196, 21)
        Me.txtStep102.TabIndex = 6
        '
        'txtStep103
        '
        Me.txtStep103.Location = New System.Drawing.Point(105, 183)
        Me.txtStep103.Name = "txtStep103"
        Me.txtStep103.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtStep103.Size = New System.Drawing.Size(196, 21)
        Me.txtStep103.TabIndex = 8
        '
        'picStep1Next
        '
        Me.picStep1Next.Location = New System.Drawing.Point(371, 344)
        Me.picStep1Next.Name = "picStep1Next"
        Me.picStep1Next.Size = New System.Drawing.Size(91, 23)
        Me.picStep1Next.TabIndex = 9
        Me.picStep1Next.Text = "암호 변경"
        Me.picStep1Next.UseVisualStyleBackColor = True
        '
        'picStep1Cancel
        '
        Me.picStep1Cancel.Location = New System.Drawing.Point(468, 344)
        Me.picStep1Cancel.Name = "picStep1Cancel"
        Me.picStep1Cancel.Size = New System.Drawing.Size(75, 23)
        Me.picStep1Cancel.TabIndex = 10
        Me.picStep1Cancel.Text = "취소"
        Me.picStep1Cancel.UseVisualStyleBackColor = True
        '
        'frmStep1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(599, 392)
        Me.Controls.Add(Me.picStep1Cancel)
        Me.Controls.Add(Me.picStep1Next)
        Me.Controls.Add(Me.txtStep103)
        Me.Controls.Add(Me.txtStep102)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.lblStep1Pass)
        Me.Controls.Add(Me.lblStep1Group)
        Me.Controls.Add(Me.lblStep1Name)
        Me.Controls.Add(Me.picStep1User)
        Me.Controls.Add(Me.Label4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStep1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "암호 변경"
        CType(Me.picStep1User, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents picStep1User As System.Windows.Forms.PictureBox
    Friend WithEvents lblStep1Name As System.Windows.Forms.Label
    Friend WithEvents lblStep1Group As System.Windows.Forms.Label
    Friend WithEvents lblStep1Pass As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtStep102 As System.Windows.Forms.TextBox
    Friend WithEvents txtStep103 As System.Windows.Forms.TextBox
    Friend WithEvents picStep1Next As System.Windows.Forms.Button
    Friend WithEvents picStep1Cancel As System.Windows.Forms.Button
End Class
