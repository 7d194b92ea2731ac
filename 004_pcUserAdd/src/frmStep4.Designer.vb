<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStep4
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
        Me.picStep4User = New System.Windows.Forms.PictureBox
        Me.lblStep4Name = New System.Windows.Forms.Label
        Me.lblStep4Group = New System.Windows.Forms.Label
        Me.lblStep4Pass = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtStep401 = New System.Windows.Forms.TextBox
        Me.picStep4Next = New System.Windows.Forms.Button
        Me.picStep4Cancel = New System.Windows.Forms.Button
        CType(Me.picStep4User, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Label4.Text = "계정 이름 변경"
        '
        'picStep4User
        '
        Me.picStep4User.Location = New System.Drawing.Point(67, 72)
        Me.picStep4User.Name = "picStep4User"
        Me.picStep4User.Size = New System.Drawing.Size(48, 48)
        Me.picStep4User.TabIndex = 1
        Me.picStep4User.TabStop = False
        '
        'lblStep4Name
        '
        Me.lblStep4Name.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblStep4Name.Location = New System.Drawing.Point(142, 72)
        Me.lblStep4Name.Name = "lblStep4Name"
        Me.lblStep4Name.Size = New System.Drawing.Size(300, 16)
        Me.lblStep4Name.TabIndex = 2
        Me.lblStep4Name.Text = "MyPC"
        Me.lblStep4Name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStep4Group
        '
        Me.lblStep4Group.Location = New System.Drawing.Point(142, 91)
        Me.lblStep4Group.Name = "lblStep4Group"
        Me.lblStep4Group.Size = New System.Drawing.Size(300, 16)
        Me.lblStep4Group.TabIndex = 3
        Me.lblStep4Group.Text = "Administrator"
        Me.lblStep4Group.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStep4Pass
        '
        Me.lblStep4Pass.Location = New System.Drawing.Point(142, 110)
        Me.lblStep4Pass.Name = "lblStep4Pass"
        Me.lblStep4Pass.Size = New System.Drawing.Size(300, 16)
        Me.lblStep4Pass.TabIndex = 4
        Me.lblStep4Pass.Text = "암호 사용"
        Me.lblStep4Pass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 163)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(94, 16)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "새 계정 이름"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStep401
        '
        Me.txtStep401.Location = New System.Drawing.Point(105, 159)
        Me.txtStep401.Name = "txtStep401"
        Me.txtStep401.Size = New System.Drawing.Size(196, 21)
        Me.txtStep401.TabIndex = 6
        '
        'picStep4Next
        '
        Me.picStep4Next.Location = New System.Drawing.Point(371, 344)
        Me.picStep4Next.Name = "picStep4Next"
        Me.picStep4Next.Size = New System.Drawing.Size(91, 23)
        Me.picStep4Next.TabIndex = 7
        Me.picStep4Next.Text = "이름 변경"
        Me.picStep4Next.UseVisualStyleBackColor = True
        '
        'picStep4Cancel
        '
        Me.picStep4Cancel.Location = New System.Drawing.Point(468, 344)
        Me.picStep4Cancel.Name = "picStep4Cancel"
        Me.picStep4Cancel.Size = New System.Drawing.Size(75, 23)
        Me.picStep4Cancel.TabIndex = 8
        Me.picStep4Cancel.Text = "취소"
        Me.picStep4Cancel.UseVisualStyleBackColor = True
        '
        'frmStep4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(599, 392)
        Me.Controls.Add(Me.picStep4Cancel)
        Me.Controls.Add(Me.picStep4Next)
        Me.Controls.Add(Me.txtStep401)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.lblStep4Pass)
        Me.Controls.Add(Me.lblStep4Group)
        Me.Controls.Add(Me.lblStep4Name)
        Me.Controls.Add(Me.picStep4User)
        Me.Controls.Add(Me.Label4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStep4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "계정 이름 변경"
        CType(Me.picStep4User, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents picStep4User As System.Windows.Forms.PictureBox
    Friend WithEvents lblStep4Name As System.Windows.Forms.Label
    Friend WithEvents lblStep4Group As System.Windows.Forms.Label
    Friend WithEvents lblStep4Pass As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtStep401 As System.Windows.Forms.TextBox
    Friend WithEvents picStep4Next As System.Windows.Forms.Button
    Friend WithEvents picStep4Cancel As System.Windows.Forms.Button
End Class
