<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFilter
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
        Me.chkLevel1 = New System.Windows.Forms.CheckBox
        Me.chkLevel2 = New System.Windows.Forms.CheckBox
        Me.chkLevel3 = New System.Windows.Forms.CheckBox
        Me.chkLevel4 = New System.Windows.Forms.CheckBox
        Me.chkLevel5 = New System.Windows.Forms.CheckBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "이벤트 수준:"
        '
        'chkLevel1
        '
        Me.chkLevel1.AutoSize = True
        Me.chkLevel1.Location = New System.Drawing.Point(100, 14)
        Me.chkLevel1.Name = "chkLevel1"
        Me.chkLevel1.Size = New System.Drawing.Size(72, 16)
        Me.chkLevel1.TabIndex = 1
        Me.chkLevel1.Text = "정보"
        Me.chkLevel1.UseVisualStyleBackColor = True
        '
        'chkLevel2
        '
        Me.chkLevel2.AutoSize = True
        Me.chkLevel2.Location = New System.Drawing.Point(190, 14)
        Me.chkLevel2.Name = "chkLevel2"
        Me.chkLevel2.Size = New System.Drawing.Size(72, 16)
        Me.chkLevel2.TabIndex = 2
        Me.chkLevel2.Text = "경고"
        Me.chkLevel2.UseVisualStyleBackColor = True
        '
        'chkLevel3
        '
        Me.chkLevel3.AutoSize = True
        Me.chkLevel3.Location = New System.Drawing.Point(280, 14)
        Me.chkLevel3.Name = "chkLevel3"
        Me.chkLevel3.Size = New System.Drawing.Size(72, 16)
        Me.chkLevel3.TabIndex = 3
        Me.chkLevel3.Text = "오류"
        Me.chkLevel3.UseVisualStyleBackColor = True
        '
        'chkLevel4
        '
        Me.chkLevel4.AutoSize = True
        Me.chkLevel4.Location = New System.Drawing.Point(100, 40)
        Me.chkLevel4.Name = "chkLevel4"
        Me.chkLevel4.Size = New System.Drawing.Size(72, 16)
        Me.chkLevel4.TabIndex = 4
        Me.chkLevel4.Text = "감사 성공"
        Me.chkLevel4.UseVisualStyleBackColor = True
        '
        'chkLevel5
        '
        Me.chkLevel5.AutoSize = True
        Me.chkLevel5.Location = New System.Drawing.Point(190, 40)
        Me.chkLevel5.Name = "chkLevel5"
        Me.chkLevel5.Size = New System.Drawing.Size(72, 16)
        Me.chkLevel5.TabIndex = 5
        Me.chkLevel5.Text = "감사 실패"
        Me.chkLevel5.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(212, 80)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "확인"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(293, 80)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "취소"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmFilter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(380, 115)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.chkLevel5)
        Me.Controls.Add(Me.chkLevel4)
        Me.Controls.Add(Me.chkLevel3)
        Me.Controls.Add(Me.chkLevel2)
        Me.Controls.Add(Me.chkLevel1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFilter"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "현재 로그 필터링"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkLevel1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkLevel2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkLevel3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkLevel4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkLevel5 As System.Windows.Forms.CheckBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
