<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCheckHelp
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

    'Windows Form 디자이너에 필요합니다.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCheckHelp))
        Me.panBack = New System.Windows.Forms.Panel
        Me.lblHelp = New System.Windows.Forms.Label
        Me.picOk = New System.Windows.Forms.PictureBox
        Me.picCancel = New System.Windows.Forms.PictureBox
        Me.panBack.SuspendLayout()
        CType(Me.picOk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panBack
        '
        Me.panBack.BackgroundImage = CType(resources.GetObject("panBack.BackgroundImage"), System.Drawing.Image)
        Me.panBack.Controls.Add(Me.lblHelp)
        Me.panBack.Controls.Add(Me.picOk)
        Me.panBack.Controls.Add(Me.picCancel)
        Me.panBack.Location = New System.Drawing.Point(86, 41)
        Me.panBack.Name = "panBack"
        Me.panBack.Size = New System.Drawing.Size(1000, 750)
        Me.panBack.TabIndex = 3
        '
        'lblHelp
        '
        Me.lblHelp.BackColor = System.Drawing.Color.Transparent
        Me.lblHelp.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblHelp.ForeColor = System.Drawing.Color.White
        Me.lblHelp.Location = New System.Drawing.Point(160, 180)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(680, 280)
        Me.lblHelp.TabIndex = 44
        Me.lblHelp.Text = "[시험 안내]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "1. 확인을 누르면 시험 문제 선택 화면으로 이동합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "2. 시험 문제를 선택하고 다운로드 받은 후, 시험 비밀번호를 확인하면 시험이 시작됩니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "3. 문제마다 답안을 저장하십시오. 다른 문제로 이동하면 답안이 저장됩니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "4. 시험 종료 후 결과 전송을 누르면 시험이 끝납니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "* 시험 중에는 컴퓨터 전원을 끄지 마십시오."
        '
        'picOk
        '
        Me.picOk.BackColor = System.Drawing.Color.Transparent
        Me.picOk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picOk.Image = CType(resources.GetObject("picOk.Image"), System.Drawing.Image)
        Me.picOk.Location = New System.Drawing.Point(634, 488)
        Me.picOk.Name = "picOk"
        Me.picOk.Size = New System.Drawing.Size(100, 30)
        Me.picOk.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picOk.TabIndex = 43
        Me.picOk.TabStop = False
        '
        'picCancel
        '
        Me.picCancel.BackColor = System.Drawing.Color.Transparent
        Me.picCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picCancel.Image = CType(resources.GetObject("picCancel.Image"), System.Drawing.Image)
        Me.picCancel.Location = New System.Drawing.Point(740, 488)
        Me.picCancel.Name = "picCancel"
        Me.picCancel.Size = New System.Drawing.Size(100, 30)
        Me.picCancel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancel.TabIndex = 41
        Me.picCancel.TabStop = False
        '
        'frmCheckHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1173, 833)
        Me.Controls.Add(Me.panBack)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCheckHelp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "시험안내"
        Me.panBack.ResumeLayout(False)
        CType(Me.picOk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panBack As System.Windows.Forms.Panel
    Friend WithEvents lblHelp As System.Windows.Forms.Label
    Friend WithEvents picOk As System.Windows.Forms.PictureBox
    Friend WithEvents picCancel As System.Windows.Forms.PictureBox
End Class
