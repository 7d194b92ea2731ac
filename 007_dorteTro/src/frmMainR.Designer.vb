<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainR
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainR))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.panTop = New System.Windows.Forms.Panel
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnR3 = New System.Windows.Forms.Button
        Me.btnR2 = New System.Windows.Forms.Button
        Me.btnR1 = New System.Windows.Forms.Button
        Me.lblTime = New System.Windows.Forms.Label
        Me.lblExNo = New System.Windows.Forms.Label
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblInfo = New System.Windows.Forms.Label
        Me.panTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'panTop
        '
        Me.panTop.BackgroundImage = CType(resources.GetObject("panTop.BackgroundImage"), System.Drawing.Image)
        Me.panTop.Controls.Add(Me.btnClose)
        Me.panTop.Controls.Add(Me.btnR3)
        Me.panTop.Controls.Add(Me.btnR2)
        Me.panTop.Controls.Add(Me.btnR1)
        Me.panTop.Controls.Add(Me.lblTime)
        Me.panTop.Controls.Add(Me.lblExNo)
        Me.panTop.Controls.Add(Me.lblTitle)
        Me.panTop.Controls.Add(Me.lblInfo)
        Me.panTop.Location = New System.Drawing.Point(0, 0)
        Me.panTop.Margin = New System.Windows.Forms.Padding(0)
        Me.panTop.Name = "panTop"
        Me.panTop.Size = New System.Drawing.Size(1000, 56)
        Me.panTop.TabIndex = 2
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Location = New System.Drawing.Point(941, 12)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(48, 34)
        Me.btnClose.TabIndex = 236
        Me.btnClose.Text = "문제" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "닫기"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnR3
        '
        Me.btnR3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnR3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnR3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnR3.ForeColor = System.Drawing.Color.Black
        Me.btnR3.Location = New System.Drawing.Point(904, 17)
        Me.btnR3.Name = "btnR3"
        Me.btnR3.Size = New System.Drawing.Size(30, 23)
        Me.btnR3.TabIndex = 43
        Me.btnR3.Text = "R3"
        Me.btnR3.UseVisualStyleBackColor = False
        '
        'btnR2
        '
        Me.btnR2.BackColor = System.Drawing.Color.LightSeaGreen
        Me.btnR2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnR2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnR2.ForeColor = System.Drawing.Color.Black
        Me.btnR2.Location = New System.Drawing.Point(868, 17)
        Me.btnR2.Name = "btnR2"
        Me.btnR2.Size = New System.Drawing.Size(30, 23)
        Me.btnR2.TabIndex = 42
        Me.btnR2.Text = "R2"
        Me.btnR2.UseVisualStyleBackColor = False
        '
        'btnR1
        '
        Me.btnR1.BackColor = System.Drawing.Color.Aquamarine
        Me.btnR1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnR1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnR1.ForeColor = System.Drawing.Color.Black
        Me.btnR1.Location = New System.Drawing.Point(832, 17)
        Me.btnR1.Name = "btnR1"
        Me.btnR1.Size = New System.Drawing.Size(30, 23)
        Me.btnR1.TabIndex = 41
        Me.btnR1.Text = "R1"
        Me.btnR1.UseVisualStyleBackColor = False
        '
        'lblTime
        '
        Me.lblTime.BackColor = System.Drawing.Color.Transparent
        Me.lblTime.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblTime.Location = New System.Drawing.Point(749, 9)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(81, 37)
        Me.lblTime.TabIndex = 3
        Me.lblTime.Text = "00:00:00"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblExNo
        '
        Me.lblExNo.BackColor = System.Drawing.Color.Transparent
        Me.lblExNo.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblExNo.Location = New System.Drawing.Point(684, 9)
        Me.lblExNo.Name = "lblExNo"
        Me.lblExNo.Size = New System.Drawing.Size(32, 37)
        Me.lblExNo.TabIndex = 2
        Me.lblExNo.Text = "20"
        Me.lblExNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(305, 9)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(348, 37)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "제 2014-20회 네트워크관리사 실기 정기 검정"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfo
        '
        Me.lblInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblInfo.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblInfo.Location = New System.Drawing.Point(126, 9)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(156, 37)
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "홍길동 A123456789"
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmMainR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 56)
        Me.Controls.Add(Me.panTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMainR"
        Me.Text = "라우터"
        Me.panTop.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panTop As System.Windows.Forms.Panel
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents lblExNo As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnR3 As System.Windows.Forms.Button
    Friend WithEvents btnR2 As System.Windows.Forms.Button
    Friend WithEvents btnR1 As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
