<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStep2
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
        Me.picStep2User = New System.Windows.Forms.PictureBox
        Me.lblStep2Name = New System.Windows.Forms.Label
        Me.lblStep2Group = New System.Windows.Forms.Label
        Me.lblStep2Pass = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.picStep2Next = New System.Windows.Forms.Button
        Me.picStep2Cancel = New System.Windows.Forms.Button
        CType(Me.picStep2User, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Label4.Text = "암호 제거"
        '
        'picStep2User
        '
        Me.picStep2User.Location = New System.Drawing.Point(67, 72)
        Me.picStep2User.Name = "picStep2User"
        Me.picStep2User.Size = New System.Drawing.Size(48, 48)
        Me.picStep2User.TabIndex = 1
        Me.picStep2User.TabStop = False
        '
        'lblStep2Name
        '
        Me.lblStep2Name.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblStep2Name.Location = New System.Drawing.Point(142, 72)
        Me.lblStep2Name.Name = "lblStep2Name"
        Me.lblStep2Name.Size = New System.Drawing.Size(300, 16)
        Me.lblStep2Name.TabIndex = 2
        Me.lblStep2Name.Text = "MyPC"
        Me.lblStep2Name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStep2Group
        '
        Me.lblStep2Group.Location = New System.Drawing.Point(142, 91)
        Me.lblStep2Group.Name = "lblStep2Group"
        Me.lblStep2Group.Size = New System.Drawing.Size(300, 16)
        Me.lblStep2Group.TabIndex = 3
        Me.lblStep2Group.Text = "Administrator"
        Me.lblStep2Group.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStep2Pass
        '
        Me.lblStep2Pass.Location = New System.Drawing.Point(142, 110)
        Me.lblStep2Pass.Name = "lblStep2Pass"
        Me.lblStep2Pass.Size = New System.Drawing.Size(300, 16)
        Me.lblStep2Pass.TabIndex = 4
        Me.lblStep2Pass.Text = "암호 사용"
        Me.lblStep2Pass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(64, 163)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(480, 16)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "암호를 제거하면 이 계정에 로그온할 때 암호를 입력하지 않습니다."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picStep2Next
        '
        Me.picStep2Next.Location = New System.Drawing.Point(371, 344)
        Me.picStep2Next.Name = "picStep2Next"
        Me.picStep2Next.Size = New System.Drawing.Size(91, 23)
        Me.picStep2Next.TabIndex = 6
        Me.picStep2Next.Text = "암호 제거"
        Me.picStep2Next.UseVisualStyleBackColor = True
        '
        'picStep2Cancel
        '
        Me.picStep2Cancel.Location = New System.Drawing.Point(468, 344)
        Me.picStep2Cancel.Name = "picStep2Cancel"
        Me.picStep2Cancel.Size = New System.Drawing.Size(75, 23)
        Me.picStep2Cancel.TabIndex = 7
        Me.picStep2Cancel.Text = "취소"
        Me.picStep2Cancel.UseVisualStyleBackColor = True
        '
        'frmStep2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(599, 392)
        Me.Controls.Add(Me.picStep2Cancel)
        Me.Controls.Add(Me.picStep2Next)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblStep2Pass)
        Me.Controls.Add(Me.lblStep2Group)
        Me.Controls.Add(Me.lblStep2Name)
        Me.Controls.Add(Me.picStep2User)
        Me.Controls.Add(Me.Label4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStep2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "암호 제거"
        CType(Me.picStep2User, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents picStep2User As System.Windows.Forms.PictureBox
    Friend WithEvents lblStep2Name As System.Windows.Forms.Label
    Friend WithEvents lblStep2Group As System.Windows.Forms.Label
    Friend WithEvents lblStep2Pass As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents picStep2Next As System.Windows.Forms.Button
    Friend WithEvents picStep2Cancel As System.Windows.Forms.Button
End Class
