<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserSet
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
        Me.rdoUserSet0 = New System.Windows.Forms.RadioButton
        Me.rdoUserSet1 = New System.Windows.Forms.RadioButton
        Me.rdoUserSet2 = New System.Windows.Forms.RadioButton
        Me.rdoUserSet3 = New System.Windows.Forms.RadioButton
        Me.picUserSetNext = New System.Windows.Forms.Button
        Me.picUserSetCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(58, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(230, 15)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "사용자 계정 컨트롤 설정 변경"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(58, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(500, 16)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "프로그램이 컴퓨터를 변경하려고 할 때 알림을 받을 시기를 선택하십시오."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoUserSet0
        '
        Me.rdoUserSet0.Location = New System.Drawing.Point(64, 95)
        Me.rdoUserSet0.Name = "rdoUserSet0"
        Me.rdoUserSet0.Size = New System.Drawing.Size(500, 16)
        Me.rdoUserSet0.TabIndex = 2
        Me.rdoUserSet0.Text = "항상 알림"
        Me.rdoUserSet0.UseVisualStyleBackColor = True
        '
        'rdoUserSet1
        '
        Me.rdoUserSet1.Location = New System.Drawing.Point(64, 135)
        Me.rdoUserSet1.Name = "rdoUserSet1"
        Me.rdoUserSet1.Size = New System.Drawing.Size(500, 16)
        Me.rdoUserSet1.TabIndex = 3
        Me.rdoUserSet1.Text = "프로그램에서 사용자 모르게 컴퓨터를 변경하려는 경우에만 알림(기본값)"
        Me.rdoUserSet1.UseVisualStyleBackColor = True
        '
        'rdoUserSet2
        '
        Me.rdoUserSet2.Location = New System.Drawing.Point(64, 175)
        Me.rdoUserSet2.Name = "rdoUserSet2"
        Me.rdoUserSet2.Size = New System.Drawing.Size(500, 16)
        Me.rdoUserSet2.TabIndex = 4
        Me.rdoUserSet2.Text = "프로그램에서 사용자 모르게 컴퓨터를 변경하려는 경우에만 알림(바탕 화면을 흐리게 표시하지 않음)"
        Me.rdoUserSet2.UseVisualStyleBackColor = True
        '
        'rdoUserSet3
        '
        Me.rdoUserSet3.Location = New System.Drawing.Point(64, 215)
        Me.rdoUserSet3.Name = "rdoUserSet3"
        Me.rdoUserSet3.Size = New System.Drawing.Size(500, 16)
        Me.rdoUserSet3.TabIndex = 5
        Me.rdoUserSet3.Text = "알리지 않음"
        Me.rdoUserSet3.UseVisualStyleBackColor = True
        '
        'picUserSetNext
        '
        Me.picUserSetNext.Location = New System.Drawing.Point(371, 344)
        Me.picUserSetNext.Name = "picUserSetNext"
        Me.picUserSetNext.Size = New System.Drawing.Size(91, 23)
        Me.picUserSetNext.TabIndex = 6
        Me.picUserSetNext.Text = "확인"
        Me.picUserSetNext.UseVisualStyleBackColor = True
        '
        'picUserSetCancel
        '
        Me.picUserSetCancel.Location = New System.Drawing.Point(468, 344)
        Me.picUserSetCancel.Name = "picUserSetCancel"
        Me.picUserSetCancel.Size = New System.Drawing.Size(75, 23)
        Me.picUserSetCancel.TabIndex = 7
        Me.picUserSetCancel.Text = "취소"
        Me.picUserSetCancel.UseVisualStyleBackColor = True
        '
        'frmUserSet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(599, 392)
        Me.Controls.Add(Me.picUserSetCancel)
        Me.Controls.Add(Me.picUserSetNext)
        Me.Controls.Add(Me.rdoUserSet3)
        Me.Controls.Add(Me.rdoUserSet2)
        Me.Controls.Add(Me.rdoUserSet1)
        Me.Controls.Add(Me.rdoUserSet0)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUserSet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "사용자 계정 컨트롤 설정"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents rdoUserSet0 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoUserSet1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoUserSet2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoUserSet3 As System.Windows.Forms.RadioButton
    Friend WithEvents picUserSetNext As System.Windows.Forms.Button
    Friend WithEvents picUserSetCancel As System.Windows.Forms.Button
End Class
