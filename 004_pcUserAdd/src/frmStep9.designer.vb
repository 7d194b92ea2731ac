<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStep9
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStep9))
        Me.picStep9Cancel = New System.Windows.Forms.Button
        Me.picStep9Next = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtStep904 = New System.Windows.Forms.TextBox
        Me.txtStep903 = New System.Windows.Forms.TextBox
        Me.txtStep902 = New System.Windows.Forms.TextBox
        Me.lblStep9Pass = New System.Windows.Forms.Label
        Me.lblStep9Group = New System.Windows.Forms.Label
        Me.lblStep9name = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.panBack = New System.Windows.Forms.Panel
        Me.picStep9User = New System.Windows.Forms.PictureBox
        Me.panBack.SuspendLayout()
        CType(Me.picStep9User, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picStep9Cancel
        '
        Me.picStep9Cancel.Location = New System.Drawing.Point(468, 344)
        Me.picStep9Cancel.Name = "picStep9Cancel"
        Me.picStep9Cancel.Size = New System.Drawing.Size(75, 23)
        Me.picStep9Cancel.TabIndex = 69
        Me.picStep9Cancel.Text = "취소"
        Me.picStep9Cancel.UseVisualStyleBackColor = True
        '
        'picStep9Next
        '
        Me.picStep9Next.Location = New System.Drawing.Point(371, 344)
        Me.picStep9Next.Name = "picStep9Next"
        Me.picStep9Next.Size = New System.Drawing.Size(91, 23)
        Me.picStep9Next.TabIndex = 68
        Me.picStep9Next.Text = "암호 만들기"
        Me.picStep9Next.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(58, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 15)
        Me.Label4.TabIndex = 66
        Me.Label4.Text = "암호 만들기"
        '
        'Label8
        '
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Location = New System.Drawing.Point(8, 256)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(94, 16)
        Me.Label8.TabIndex = 79
        Me.Label8.Text = "암호 힌트 입력"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Location = New System.Drawing.Point(8, 186)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(94, 16)
        Me.Label9.TabIndex = 78
        Me.Label9.Text = "암호 확인"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Location = New System.Drawing.Point(8, 163)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(94, 16)
        Me.Label11.TabIndex = 77
        Me.Label11.Text = "새 암호"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStep904
        '
        Me.txtStep904.Location = New System.Drawing.Point(105, 253)
        Me.txtStep904.Name = "txtStep904"
        Me.txtStep904.Size = New System.Drawing.Size(196, 21)
        Me.txtStep904.TabIndex = 76
        '
        'txtStep903
        '
        Me.txtStep903.Location = New System.Drawing.Point(105, 183)
        Me.txtStep903.Name = "txtStep903"
        Me.txtStep903.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtStep903.Size = New System.Drawing.Size(196, 21)
        Me.txtStep903.TabIndex = 75
        '
        'txtStep902
        '
        Me.txtStep902.Location = New System.Drawing.Point(105, 159)
        Me.txtStep902.Name = "txtStep902"
        Me.txtStep902.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtStep902.Size = New System.Drawing.Size(196, 21)
        Me.txtStep902.TabIndex = 74
        '
        'lblStep9Pass
        '
        Me.lblStep9Pass.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStep9Pass.Location = New System.Drawing.Point(142, 110)
        Me.lblStep9Pass.Name = "lblStep9Pass"
        Me.lblStep9Pass.Size = New System.Drawing.Size(147, 16)
        Me.lblStep9Pass.TabIndex = 73
        Me.lblStep9Pass.Text = "암호 사용"
        Me.lblStep9Pass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStep9Group
        '
        Me.lblStep9Group.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStep9Group.Location = New System.Drawing.Point(142, 91)
        Me.lblStep9Group.Name = "lblStep9Group"
        Me.lblStep9Group.Size = New System.Drawing.Size(147, 16)
        Me.lblStep9Group.TabIndex = 72
        Me.lblStep9Group.Text = "Administrator"
        Me.lblStep9Group.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStep9name
        '
        Me.lblStep9name.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStep9name.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblStep9name.Location = New System.Drawing.Point(142, 72)
        Me.lblStep9name.Name = "lblStep9name"
        Me.lblStep9name.Size = New System.Drawing.Size(147, 16)
        Me.lblStep9name.TabIndex = 71
        Me.lblStep9name.Text = "MyPC"
        Me.lblStep9name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Location = New System.Drawing.Point(103, 277)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(444, 16)
        Me.Label7.TabIndex = 81
        Me.Label7.Text = "암호 힌트는 이 컴퓨터를 사용하는 모든 사용자가 볼 수 있습니다."
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Location = New System.Drawing.Point(103, 207)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(444, 16)
        Me.Label6.TabIndex = 80
        Me.Label6.Text = "암호에 대문자가 들어 있으면 로그온할 때마다 해당 대문자를 입력해야 합니다."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = -1
        Me.LineShape1.X2 = 599
        Me.LineShape1.Y1 = 329
        Me.LineShape1.Y2 = 329
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(599, 392)
        Me.ShapeContainer1.TabIndex = 82
        Me.ShapeContainer1.TabStop = False
        '
        'panBack
        '
        Me.panBack.BackgroundImage = CType(resources.GetObject("panBack.BackgroundImage"), System.Drawing.Image)
        Me.panBack.Controls.Add(Me.picStep9User)
        Me.panBack.Location = New System.Drawing.Point(56, 61)
        Me.panBack.Margin = New System.Windows.Forms.Padding(0)
        Me.panBack.Name = "panBack"
        Me.panBack.Size = New System.Drawing.Size(70, 70)
        Me.panBack.TabIndex = 67
        '
        'picStep9User
        '
        Me.picStep9User.Cursor = System.Windows.Forms.Cursors.Default
        Me.picStep9User.Location = New System.Drawing.Point(11, 11)
        Me.picStep9User.Name = "picStep9User"
        Me.picStep9User.Size = New System.Drawing.Size(48, 48)
        Me.picStep9User.TabIndex = 48
        Me.picStep9User.TabStop = False
        '
        'frmStep9
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(599, 392)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtStep904)
        Me.Controls.Add(Me.txtStep903)
        Me.Controls.Add(Me.txtStep902)
        Me.Controls.Add(Me.lblStep9Pass)
        Me.Controls.Add(Me.lblStep9Group)
        Me.Controls.Add(Me.lblStep9name)
        Me.Controls.Add(Me.picStep9Cancel)
        Me.Controls.Add(Me.picStep9Next)
        Me.Controls.Add(Me.panBack)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStep9"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "암호 만들기"
        Me.panBack.ResumeLayout(False)
        CType(Me.picStep9User, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picStep9Cancel As System.Windows.Forms.Button
    Friend WithEvents picStep9Next As System.Windows.Forms.Button
    Friend WithEvents panBack As System.Windows.Forms.Panel
    Friend WithEvents picStep9User As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtStep904 As System.Windows.Forms.TextBox
    Friend WithEvents txtStep903 As System.Windows.Forms.TextBox
    Friend WithEvents txtStep902 As System.Windows.Forms.TextBox
    Friend WithEvents lblStep9Pass As System.Windows.Forms.Label
    Friend WithEvents lblStep9Group As System.Windows.Forms.Label
    Friend WithEvents lblStep9name As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
End Class
