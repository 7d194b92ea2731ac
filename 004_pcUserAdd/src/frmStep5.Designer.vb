<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStep5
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
        Me.picStep5User = New System.Windows.Forms.PictureBox
        Me.lblStep5Name = New System.Windows.Forms.Label
        Me.lblStep5Group = New System.Windows.Forms.Label
        Me.lblStep5Pass = New System.Windows.Forms.Label
        Me.rdoStep501 = New System.Windows.Forms.RadioButton
        Me.rdoStep502 = New System.Windows.Forms.RadioButton
        Me.picStep5Next = New System.Windows.Forms.Button
        Me.picStep5Cancel = New System.Windows.Forms.Button
        CType(Me.picStep5User, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(58, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(118, 15)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "계정 유형 변경"
        '
        'picStep5User
        '
        Me.picStep5User.Location = New System.Drawing.Point(67, 72)
        Me.picStep5User.Name = "picStep5User"
        Me.picStep5User.Size = New System.Drawing.Size(48, 48)
        Me.picStep5User.TabIndex = 1
        Me.picStep5User.TabStop = False
        '
        'lblStep5Name
        '
        Me.lblStep5Name.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblStep5Name.Location = New System.Drawing.Point(142, 72)
        Me.lblStep5Name.Name = "lblStep5Name"
        Me.lblStep5Name.Size = New System.Drawing.Size(300, 16)
        Me.lblStep5Name.TabIndex = 2
        Me.lblStep5Name.Text = "MyPC"
        Me.lblStep5Name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStep5Group
        '
        Me.lblStep5Group.Location = New System.Drawing.Point(142, 91)
        Me.lblStep5Group.Name = "lblStep5Group"
        Me.lblStep5Group.Size = New System.Drawing.Size(300, 16)
        Me.lblStep5Group.TabIndex = 3
        Me.lblStep5Group.Text = "Administrator"
        Me.lblStep5Group.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStep5Pass
        '
        Me.lblStep5Pass.Location = New System.Drawing.Point(142, 110)
        Me.lblStep5Pass.Name = "lblStep5Pass"
        Me.lblStep5Pass.Size = New System.Drawing.Size(300, 16)
        Me.lblStep5Pass.TabIndex = 4
        Me.lblStep5Pass.Text = "암호 사용"
        Me.lblStep5Pass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoStep501
        '
        Me.rdoStep501.Location = New System.Drawing.Point(64, 163)
        Me.rdoStep501.Name = "rdoStep501"
        Me.rdoStep501.Size = New System.Drawing.Size(480, 16)
        Me.rdoStep501.TabIndex = 5
        Me.rdoStep501.Text = "표준 사용자"
        Me.rdoStep501.UseVisualStyleBackColor = True
        '
        'rdoStep502
        '
        Me.rdoStep502.Location = New System.Drawing.Point(64, 203)
        Me.rdoStep502.Name = "rdoStep502"
        Me.rdoStep502.Size = New System.Drawing.Size(480, 16)
        Me.rdoStep502.TabIndex = 6
        Me.rdoStep502.Text = "관리자"
        Me.rdoStep502.UseVisualStyleBackColor = True
        '
        'picStep5Next
        '
        Me.picStep5Next.Location = New System.Drawing.Point(371, 344)
        Me.picStep5Next.Name = "picStep5Next"
        Me.picStep5Next.Size = New System.Drawing.Size(91, 23)
        Me.picStep5Next.TabIndex = 7
        Me.picStep5Next.Text = "계정 유형 변경"
        Me.picStep5Next.UseVisualStyleBackColor = True
        '
        'picStep5Cancel
        '
        Me.picStep5Cancel.Location = New System.Drawing.Point(468, 344)
        Me.picStep5Cancel.Name = "picStep5Cancel"
        Me.picStep5Cancel.Size = New System.Drawing.Size(75, 23)
        Me.picStep5Cancel.TabIndex = 8
        Me.picStep5Cancel.Text = "취소"
        Me.picStep5Cancel.UseVisualStyleBackColor = True
        '
        'frmStep5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(599, 392)
        Me.Controls.Add(Me.picStep5Cancel)
        Me.Controls.Add(Me.picStep5Next)
        Me.Controls.Add(Me.rdoStep502)
        Me.Controls.Add(Me.rdoStep501)
        Me.Controls.Add(Me.lblStep5Pass)
        Me.Controls.Add(Me.lblStep5Group)
        Me.Controls.Add(Me.lblStep5Name)
        Me.Controls.Add(Me.picStep5User)
        Me.Controls.Add(Me.Label4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStep5"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "계정 유형 변경"
        CType(Me.picStep5User, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents picStep5User As System.Windows.Forms.PictureBox
    Friend WithEvents lblStep5Name As System.Windows.Forms.Label
    Friend WithEvents lblStep5Group As System.Windows.Forms.Label
    Friend WithEvents lblStep5Pass As System.Windows.Forms.Label
    Friend WithEvents rdoStep501 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoStep502 As System.Windows.Forms.RadioButton
    Friend WithEvents picStep5Next As System.Windows.Forms.Button
    Friend WithEvents picStep5Cancel As System.Windows.Forms.Button
End Class
