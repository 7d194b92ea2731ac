<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCheckAns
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCheckAns))
        Me.panBack = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.picCancel = New System.Windows.Forms.PictureBox()
        Me.lblUpCount = New System.Windows.Forms.Label()
        Me.lblSendMsg = New System.Windows.Forms.Label()
        Me.pbarEx = New System.Windows.Forms.ProgressBar()
        Me.picSend = New System.Windows.Forms.PictureBox()
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.timSend = New System.Windows.Forms.Timer(Me.components)
        Me.panBack.SuspendLayout()
        CType(Me.picCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSend, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panBack
        '
        Me.panBack.BackgroundImage = CType(resources.GetObject("panBack.BackgroundImage"), System.Drawing.Image)
        Me.panBack.Controls.Add(Me.Label2)
        Me.panBack.Controls.Add(Me.Label1)
        Me.panBack.Controls.Add(Me.picCancel)
        Me.panBack.Controls.Add(Me.lblUpCount)
        Me.panBack.Controls.Add(Me.lblSendMsg)
        Me.panBack.Controls.Add(Me.pbarEx)
        Me.panBack.Controls.Add(Me.picSend)
        Me.panBack.Location = New System.Drawing.Point(5, 30)
        Me.panBack.Name = "panBack"
        Me.panBack.Size = New System.Drawing.Size(1000, 750)
        Me.panBack.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(188, 387)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(314, 15)
        Me.Label2.TabIndex = 51
        Me.Label2.Text = "예제 프로그램은 실제 답안을 전송하지 않습니다."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Tomato
        Me.Label1.Location = New System.Drawing.Point(825, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(159, 41)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "Example"
        '
        'picCancel
        '
        Me.picCancel.BackColor = System.Drawing.Color.Transparent
        Me.picCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picCancel.Image = CType(resources.GetObject("picCancel.Image"), System.Drawing.Image)
        Me.picCancel.Location = New System.Drawing.Point(739, 553)
        Me.picCancel.Name = "picCancel"
        Me.picCancel.Size = New System.Drawing.Size(100, 30)
        Me.picCancel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancel.TabIndex = 49
        Me.picCancel.TabStop = False
        Me.picCancel.Visible = False
        '
        'lblUpCount
        '
        Me.lblUpCount.BackColor = System.Drawing.Color.Transparent
        Me.lblUpCount.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblUpCount.Location = New System.Drawing.Point(508, 415)
        Me.lblUpCount.Name = "lblUpCount"
        Me.lblUpCount.Size = New System.Drawing.Size(302, 15)
        Me.lblUpCount.TabIndex = 46
        Me.lblUpCount.Text = "Send Byte/Total Byte"
        Me.lblUpCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSendMsg
        '
        Me.lblSendMsg.BackColor = System.Drawing.Color.Transparent
        Me.lblSendMsg.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSendMsg.Location = New System.Drawing.Point(188, 416)
        Me.lblSendMsg.Name = "lblSendMsg"
        Me.lblSendMsg.Size = New System.Drawing.Size(314, 15)
        Me.lblSendMsg.TabIndex = 45
        Me.lblSendMsg.Text = "결과 전송 대기중입니다."
        '
        'pbarEx
        '
        Me.pbarEx.BackColor = System.Drawing.SystemColors.Control
        Me.pbarEx.Location = New System.Drawing.Point(188, 433)
        Me.pbarEx.Name = "pbarEx"
        Me.pbarEx.Size = New System.Drawing.Size(622, 14)
        Me.pbarEx.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pbarEx.TabIndex = 44
        '
        'picSend
        '
        Me.picSend.BackColor = System.Drawing.Color.Transparent
        Me.picSend.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picSend.Image = CType(resources.GetObject("picSend.Image"), System.Drawing.Image)
        Me.picSend.Location = New System.Drawing.Point(739, 488)
        Me.picSend.Name = "picSend"
        Me.picSend.Size = New System.Drawing.Size(100, 30)
        Me.picSend.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSend.TabIndex = 43
        Me.picSend.TabStop = False
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgList.Images.SetKeyName(0, "bollgreen.png")
        Me.imgList.Images.SetKeyName(1, "bollgray.png")
        '
        'timSend
        '
        '
        'frmCheckAns
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1065, 811)
        Me.Controls.Add(Me.panBack)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCheckAns"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "답안 확인"
        Me.panBack.ResumeLayout(False)
        Me.panBack.PerformLayout()
        CType(Me.picCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSend, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panBack As System.Windows.Forms.Panel
    Friend WithEvents picSend As System.Windows.Forms.PictureBox
    Friend WithEvents lblUpCount As System.Windows.Forms.Label
    Friend WithEvents lblSendMsg As System.Windows.Forms.Label
    Friend WithEvents pbarEx As System.Windows.Forms.ProgressBar
    Friend WithEvents imgList As System.Windows.Forms.ImageList
    Friend WithEvents timSend As System.Windows.Forms.Timer
    Friend WithEvents picCancel As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
 
End Class
