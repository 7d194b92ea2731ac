<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProp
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
        Me.lblFullName = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtPath = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.nudMax = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.rdoFull1 = New System.Windows.Forms.RadioButton
        Me.rdoFull2 = New System.Windows.Forms.RadioButton
        Me.rdoFull3 = New System.Windows.Forms.RadioButton
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        CType(Me.nudMax, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "전체 이름(F):"
        '
        'lblFullName
        '
        Me.lblFullName.AutoSize = True
        Me.lblFullName.Location = New System.Drawing.Point(140, 17)
        Me.lblFullName.Name = "lblFullName"
        Me.lblFullName.Size = New System.Drawing.Size(0, 12)
        Me.lblFullName.TabIndex = 1
        Me.lblFullName.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "로그 경로(L):"
        '
        'txtPath
        '
        Me.txtPath.Location = New System.Drawing.Point(140, 41)
        Me.txtPath.Name = "txtPath"
        Me.txtPath.ReadOnly = True
        Me.txtPath.Size = New System.Drawing.Size(340, 21)
        Me.txtPath.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(121, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "최대 로그 크기(KB)(X):"
        '
        'nudMax
        '
        Me.nudMax.Increment = New Decimal(New Integer() {64, 0, 0, 0})
        Me.nudMax.Location = New System.Drawing.Point(140, 75)
        Me.nudMax.Maximum = New Decimal(New Integer() {4194240, 0, 0, 0})
        Me.nudMax.Minimum = New Decimal(New Integer() {1028, 0, 0, 0})
        Me.nudMax.Name = "nudMax"
        Me.nudMax.Size = New System.Drawing.Size(100, 21)
        Me.nudMax.TabIndex = 5
        Me.nudMax.Value = New Decimal(New Integer() {20480, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(185, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "최대 이벤트 로그 크기에 도달하면:"
        '
        'rdoFull1
        '
        Me.rdoFull1.AutoSize = True
        Me.rdoFull1.Location = New System.Drawing.Point(30, 136)
        Me.rdoFull1.Name = "rdoFull1"
        Me.rdoFull1.Size = New System.Drawing.Size(300, 16)
        Me.rdoFull1.TabIndex = 7
        Me.rdoFull1.Text = "필요한 경우 이벤트 덮어쓰기(가장 오래된 이벤트부터)(W)"
        Me.rdoFull1.Checked = True
        Me.rdoFull1.TabStop = True
        Me.rdoFull1.UseVisualStyleBackColor = True
        '
        'rdoFull2
        '
        Me.rdoFull2.AutoSize = True
        Me.rdoFull2.Location = New System.Drawing.Point(30, 160)
        Me.rdoFull2.Name = "rdoFull2"
        Me.rdoFull2.Size = New System.Drawing.Size(300, 16)
        Me.rdoFull2.TabIndex = 8
        Me.rdoFull2.Text = "이벤트를 덮어쓰지 않고 로그가 가득 차면 보관(R)"
        Me.rdoFull2.UseVisualStyleBackColor = True
        '
        'rdoFull3
        '
        Me.rdoFull3.AutoSize = True
        Me.rdoFull3.Location = New System.Drawing.Point(30, 184)
        Me.rdoFull3.Name = "rdoFull3"
        Me.rdoFull3.Size = New System.Drawing.Size(300, 16)
        Me.rdoFull3.TabIndex = 9
        Me.rdoFull3.Text = "이벤트 덮어쓰지 않음(수동으로 로그 지우기)(N)"
        Me.rdoFull3.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(324, 222)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 10
        Me.btnOK.Text = "확인"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(405, 222)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 11
        Me.btnCancel.Text = "취소"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmProp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(492, 257)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.rdoFull3)
        Me.Controls.Add(Me.rdoFull2)
        Me.Controls.Add(Me.rdoFull1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.nudMax)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtPath)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblFullName)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProp"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "로그 속성"
        CType(Me.nudMax, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblFullName As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPath As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents nudMax As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents rdoFull1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFull2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFull3 As System.Windows.Forms.RadioButton
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
