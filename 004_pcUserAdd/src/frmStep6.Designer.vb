<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStep6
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
        Me.Label6 = New System.Windows.Forms.Label
        Me.lvStep6User = New System.Windows.Forms.ListView
        Me.picStep6Cancel = New System.Windows.Forms.Button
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
        Me.Label4.Text = "다른 계정 관리"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(58, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(480, 16)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "변경할 계정을 선택하십시오."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvStep6User
        '
        Me.lvStep6User.HideSelection = False
        Me.lvStep6User.Location = New System.Drawing.Point(58, 75)
        Me.lvStep6User.MultiSelect = False
        Me.lvStep6User.Name = "lvStep6User"
        Me.lvStep6User.Size = New System.Drawing.Size(485, 255)
        Me.lvStep6User.TabIndex = 2
        Me.lvStep6User.UseCompatibleStateImageBehavior = False
        '
        'picStep6Cancel
        '
        Me.picStep6Cancel.Location = New System.Drawing.Point(468, 344)
        Me.picStep6Cancel.Name = "picStep6Cancel"
        Me.picStep6Cancel.Size = New System.Drawing.Size(75, 23)
        Me.picStep6Cancel.TabIndex = 3
        Me.picStep6Cancel.Text = "취소"
        Me.picStep6Cancel.UseVisualStyleBackColor = True
        '
        'frmStep6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(599, 392)
        Me.Controls.Add(Me.picStep6Cancel)
        Me.Controls.Add(Me.lvStep6User)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStep6"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "다른 계정 관리"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lvStep6User As System.Windows.Forms.ListView
    Friend WithEvents picStep6Cancel As System.Windows.Forms.Button
End Class
