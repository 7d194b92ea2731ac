<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDiskmgrDiskFirstSet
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
        Me.Label2 = New System.Windows.Forms.Label
        Me.lstDisk = New System.Windows.Forms.ListBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.rdoMBR = New System.Windows.Forms.RadioButton
        Me.rdoGPT = New System.Windows.Forms.RadioButton
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(368, 28)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "논리 디스크 관리자가 액세스할 수 있도록 디스크를 초기화해야 합니다."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "디스크 선택(&S):"
        '
        'lstDisk
        '
        Me.lstDisk.FormattingEnabled = True
        Me.lstDisk.Location = New System.Drawing.Point(14, 64)
        Me.lstDisk.Name = "lstDisk"
        Me.lstDisk.Size = New System.Drawing.Size(366, 64)
        Me.lstDisk.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 140)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(229, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "선택한 디스크에 다음 파티션 형식 사용:"
        '
        'rdoMBR
        '
        Me.rdoMBR.AutoSize = True
        Me.rdoMBR.Checked = True
        Me.rdoMBR.Location = New System.Drawing.Point(24, 160)
        Me.rdoMBR.Name = "rdoMBR"
        Me.rdoMBR.Size = New System.Drawing.Size(180, 16)
        Me.rdoMBR.TabIndex = 4
        Me.rdoMBR.TabStop = True
        Me.rdoMBR.Text = "MBR(마스터 부트 레코드)(&M)"
        Me.rdoMBR.UseVisualStyleBackColor = True
        '
        'rdoGPT
        '
        Me.rdoGPT.AutoSize = True
        Me.rdoGPT.Enabled = False
        Me.rdoGPT.Location = New System.Drawing.Point(24, 182)
        Me.rdoGPT.Name = "rdoGPT"
        Me.rdoGPT.Size = New System.Drawing.Size(190, 16)
        Me.rdoGPT.TabIndex = 5
        Me.rdoGPT.Text = "GPT(GUID 파티션 테이블)(&G)"
        Me.rdoGPT.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(228, 214)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(73, 23)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "확인"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(307, 214)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(73, 23)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "취소"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmDiskmgrDiskFirstSet
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(392, 249)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.rdoGPT)
        Me.Controls.Add(Me.rdoMBR)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lstDisk)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDiskmgrDiskFirstSet"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "디스크 초기화"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lstDisk As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rdoMBR As System.Windows.Forms.RadioButton
    Friend WithEvents rdoGPT As System.Windows.Forms.RadioButton
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
