<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDiskmgrDrive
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.rdoDrive = New System.Windows.Forms.RadioButton
        Me.comDrive = New System.Windows.Forms.ComboBox
        Me.rdoNone = New System.Windows.Forms.RadioButton
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(300, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "이 볼륨의 드라이브 문자를 변경합니다."
        '
        'rdoDrive
        '
        Me.rdoDrive.AutoSize = True
        Me.rdoDrive.Location = New System.Drawing.Point(24, 45)
        Me.rdoDrive.Name = "rdoDrive"
        Me.rdoDrive.Size = New System.Drawing.Size(149, 16)
        Me.rdoDrive.TabIndex = 1
        Me.rdoDrive.TabStop = True
        Me.rdoDrive.Text = "드라이브 문자 할당(&A):"
        Me.rdoDrive.UseVisualStyleBackColor = True
        '
        'comDrive
        '
        Me.comDrive.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comDrive.FormattingEnabled = True
        Me.comDrive.Location = New System.Drawing.Point(220, 43)
        Me.comDrive.Name = "comDrive"
        Me.comDrive.Size = New System.Drawing.Size(56, 20)
        Me.comDrive.TabIndex = 2
        '
        'rdoNone
        '
        Me.rdoNone.AutoSize = True
        Me.rdoNone.Location = New System.Drawing.Point(24, 75)
        Me.rdoNone.Name = "rdoNone"
        Me.rdoNone.Size = New System.Drawing.Size(200, 16)
        Me.rdoNone.TabIndex = 3
        Me.rdoNone.TabStop = True
        Me.rdoNone.Text = "드라이브 문자를 할당하지 않음(&D)"
        Me.rdoNone.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(148, 110)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(73, 23)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "확인"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(227, 110)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(73, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "취소"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmDiskmgrDrive
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(312, 145)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.rdoNone)
        Me.Controls.Add(Me.comDrive)
        Me.Controls.Add(Me.rdoDrive)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDiskmgrDrive"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "드라이브 문자 및 경로 변경"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rdoDrive As System.Windows.Forms.RadioButton
    Friend WithEvents comDrive As System.Windows.Forms.ComboBox
    Friend WithEvents rdoNone As System.Windows.Forms.RadioButton
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
