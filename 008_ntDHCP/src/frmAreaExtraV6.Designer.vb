<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAreaExtraV6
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
    Me.btnClose = New System.Windows.Forms.Button()
    Me.btnAdd = New System.Windows.Forms.Button()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.lblIP2 = New System.Windows.Forms.Label()
    Me.lblIP1 = New System.Windows.Forms.Label()
    Me.txtIp1 = New System.Windows.Forms.TextBox()
    Me.txtIP2 = New System.Windows.Forms.TextBox()
    Me.SuspendLayout()
    '
    'btnClose
    '
    Me.btnClose.Location = New System.Drawing.Point(331, 113)
    Me.btnClose.Name = "btnClose"
    Me.btnClose.Size = New System.Drawing.Size(75, 23)
    Me.btnClose.TabIndex = 13
    Me.btnClose.Text = "닫기(&C)"
    Me.btnClose.UseVisualStyleBackColor = True
    '
    'btnAdd
    '
    Me.btnAdd.Location = New System.Drawing.Point(250, 113)
    Me.btnAdd.Name = "btnAdd"
    Me.btnAdd.Size = New System.Drawing.Size(75, 23)
    Me.btnAdd.TabIndex = 12
    Me.btnAdd.Text = "추가(&A)"
    Me.btnAdd.UseVisualStyleBackColor = True
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Location = New System.Drawing.Point(14, 75)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(94, 12)
    Me.Label3.TabIndex = 9
    Me.Label3.Text = "끝 IPv6 주소(&E):"
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Location = New System.Drawing.Point(14, 50)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(106, 12)
    Me.Label2.TabIndex = 8
    Me.Label2.Text = "시작 IPv6 주소(&S):"
    '
    'Label1
    '
    Me.Label1.Location = New System.Drawing.Point(12, 9)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(394, 28)
    Me.Label1.TabIndex = 7
    Me.Label1.Text = "제외할 IPv6 주소 범위를 입력하십시오. 단일 주소를 제외하려면 [시작 IPv6 주소]에만 주소를 입력하십시오."
    '
    'lblIP2
    '
    Me.lblIP2.Location = New System.Drawing.Point(146, 75)
    Me.lblIP2.Name = "lblIP2"
    Me.lblIP2.Size = New System.Drawing.Size(129, 12)
    Me.lblIP2.TabIndex = 15
    Me.lblIP2.Text = "끝 IPv6 주소(&E):"
    Me.lblIP2.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'lblIP1
    '
    Me.lblIP1.Location = New System.Drawing.Point(146, 50)
    Me.lblIP1.Name = "lblIP1"
    Me.lblIP1.Size = New System.Drawing.Size(129, 12)
    Me.lblIP1.TabIndex = 14
    Me.lblIP1.Text = "시작 IPv6 주소(&S):"
    Me.lblIP1.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'txtIp1
    '
    Me.txtIp1.Location = New System.Drawing.Point(281, 47)
    Me.txtIp1.Name = "txtIp1"
    Me.txtIp1.Size = New System.Drawing.Size(125, 21)
    Me.txtIp1.TabIndex = 16
    '
    'txtIP2
    '
    Me.txtIP2.Location = New System.Drawing.Point(281, 72)
    Me.txtIP2.Name = "txtIP2"
    Me.txtIP2.Size = New System.Drawing.Size(125, 21)
    Me.txtIP2.TabIndex = 17
    '
    'frmAreaExtraV6
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(442, 162)
    Me.Controls.Add(Me.txtIP2)
    Me.Controls.Add(Me.txtIp1)
    Me.Controls.Add(Me.lblIP2)
    Me.Controls.Add(Me.lblIP1)
    Me.Controls.Add(Me.btnClose)
    Me.Controls.Add(Me.btnAdd)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.Label1)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmAreaExtraV6"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "제외 주소 추가"
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents btnClose As System.Windows.Forms.Button
  Friend WithEvents btnAdd As System.Windows.Forms.Button
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents lblIP2 As System.Windows.Forms.Label
  Friend WithEvents lblIP1 As System.Windows.Forms.Label
  Friend WithEvents txtIp1 As System.Windows.Forms.TextBox
  Friend WithEvents txtIP2 As System.Windows.Forms.TextBox
End Class
