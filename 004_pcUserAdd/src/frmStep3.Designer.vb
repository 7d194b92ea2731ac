<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStep3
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
        Me.picStep3User = New System.Windows.Forms.PictureBox
        Me.lblStep3Name = New System.Windows.Forms.Label
        Me.lblStep3Group = New System.Windows.Forms.Label
        Me.lblStep3Pass = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lvStep3Pic = New System.Windows.Forms.ListView
        Me.picStep3Next = New System.Windows.Forms.Button
        Me.picStep3Cancel = New System.Windows.Forms.Button
        CType(Me.picStep3User, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Label4.Text = "사진 변경"
        '
        'picStep3User
        '
        Me.picStep3User.Location = New System.Drawing.Point(67, 72)
        Me.picStep3User.Name = "picStep3User"
        Me.picStep3User.Size = New System.Drawing.Size(48, 48)
        Me.picStep3User.TabIndex = 1
        Me.picStep3User.TabStop = False
        '
        'lblStep3Name
        '
        Me.lblStep3Name.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblStep3Name.Location = New System.Drawing.Point(142, 72)
        Me.lblStep3Name.Name = "lblStep3Name"
        Me.lblStep3Name.Size = New System.Drawing.Size(300, 16)
        Me.lblStep3Name.TabIndex = 2
        Me.lblStep3Name.Text = "MyPC"
        Me.lblStep3Name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStep3Group
        '
        Me.lblStep3Group.Location = New System.Drawing.Point(142, 91)
        Me.lblStep3Group.Name = "lblStep3Group"
        Me.lblStep3Group.Size = New System.Drawing.Size(300, 16)
        Me.lblStep3Group.TabIndex = 3
        Me.lblStep3Group.Text = "Administrator"
        Me.lblStep3Group.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStep3Pass
        '
        Me.lblStep3Pass.Location = New System.Drawing.Point(142, 110)
        Me.lblStep3Pass.Name = "lblStep3Pass"
        Me.lblStep3Pass.Size = New System.Drawing.Size(300, 16)
        Me.lblStep3Pass.TabIndex = 4
        Me.lblStep3Pass.Text = "암호 사용"
        Me.lblStep3Pass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(64, 140)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(480, 16)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "새 사진을 선택하십시오."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvStep3Pic
        '
        Me.lvStep3Pic.HideSelection = False
        Me.lvStep3Pic.Location = New System.Drawing.Point(64, 160)
        Me.lvStep3Pic.MultiSelect = False
        Me.lvStep3Pic.Name = "lvStep3Pic"
        Me.lvStep3Pic.Size = New System.Drawing.Size(480, 170)
        Me.lvStep3Pic.TabIndex = 6
        Me.lvStep3Pic.UseCompatibleStateImageBehavior = False
        '
        'picStep3Next
        '
        Me.picStep3Next.Location = New System.Drawing.Point(371, 344)
        Me.picStep3Next.Name = "picStep3Next"
        Me.picStep3Next.Size = New System.Drawing.Size(91, 23)
        Me.picStep3Next.TabIndex = 7
        Me.picStep3Next.Text = "사진 변경"
        Me.picStep3Next.UseVisualStyleBackColor = True
        '
        'picStep3Cancel
        '
        Me.picStep3Cancel.Location = New System.Drawing.Point(468, 344)
        Me.picStep3Cancel.Name = "picStep3Cancel"
        Me.picStep3Cancel.Size = New System.Drawing.Size(75, 23)
        Me.picStep3Cancel.TabIndex = 8
        Me.picStep3Cancel.Text = "취소"
        Me.picStep3Cancel.UseVisualStyleBackColor = True
        '
        'frmStep3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(599, 392)
        Me.Controls.Add(Me.picStep3Cancel)
        Me.Controls.Add(Me.picStep3Next)
        Me.Controls.Add(Me.lvStep3Pic)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblStep3Pass)
        Me.Controls.Add(Me.lblStep3Group)
        Me.Controls.Add(Me.lblStep3Name)
        Me.Controls.Add(Me.picStep3User)
        Me.Controls.Add(Me.Label4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStep3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "사진 변경"
        CType(Me.picStep3User, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents picStep3User As System.Windows.Forms.PictureBox
    Friend WithEvents lblStep3Name As System.Windows.Forms.Label
    Friend WithEvents lblStep3Group As System.Windows.Forms.Label
    Friend WithEvents lblStep3Pass As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lvStep3Pic As System.Windows.Forms.ListView
    Friend WithEvents picStep3Next As System.Windows.Forms.Button
    Friend WithEvents picStep3Cancel As System.Windows.Forms.Button
End Class
