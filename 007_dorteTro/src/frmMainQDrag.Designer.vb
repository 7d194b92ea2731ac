<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainQDrag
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainQDrag))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.tpanelMain = New System.Windows.Forms.TableLayoutPanel()
        Me.panTopBack = New System.Windows.Forms.Panel()
        Me.panTop = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnView = New System.Windows.Forms.Button()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.lblExNo = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.panCenter = New System.Windows.Forms.Panel()
        Me.picShow = New System.Windows.Forms.PictureBox()
        Me.panDrag = New System.Windows.Forms.Panel()
        Me.lblSub6 = New System.Windows.Forms.Label()
        Me.picSub6 = New System.Windows.Forms.PictureBox()
        Me.lblSub5 = New System.Windows.Forms.Label()
        Me.picSub5 = New System.Windows.Forms.PictureBox()
        Me.lblSub4 = New System.Windows.Forms.Label()
        Me.picSub4 = New System.Windows.Forms.PictureBox()
        Me.lblSub3 = New System.Windows.Forms.Label()
        Me.picSub3 = New System.Windows.Forms.PictureBox()
        Me.lblSub2 = New System.Windows.Forms.Label()
        Me.picSub2 = New System.Windows.Forms.PictureBox()
        Me.lblSub1 = New System.Windows.Forms.Label()
        Me.picSub1 = New System.Windows.Forms.PictureBox()
        Me.lblMain = New System.Windows.Forms.Label()
        Me.picMain = New System.Windows.Forms.PictureBox()
        Me.lblShow = New System.Windows.Forms.Label()
        Me.tpanelMain.SuspendLayout()
        Me.panTopBack.SuspendLayout()
        Me.panTop.SuspendLayout()
        Me.panCenter.SuspendLayout()
        CType(Me.picShow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panDrag.SuspendLayout()
        CType(Me.picSub6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSub5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSub4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSub3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSub2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSub1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'tpanelMain
        '
        Me.tpanelMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tpanelMain.ColumnCount = 1
        Me.tpanelMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tpanelMain.Controls.Add(Me.panTopBack, 0, 0)
        Me.tpanelMain.Controls.Add(Me.panCenter, 0, 1)
        Me.tpanelMain.Location = New System.Drawing.Point(22, 14)
        Me.tpanelMain.Margin = New System.Windows.Forms.Padding(0)
        Me.tpanelMain.Name = "tpanelMain"
        Me.tpanelMain.RowCount = 2
        Me.tpanelMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 56.0!))
        Me.tpanelMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tpanelMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tpanelMain.Size = New System.Drawing.Size(1024, 768)
        Me.tpanelMain.TabIndex = 8
        '
        'panTopBack
        '
        Me.panTopBack.BackColor = System.Drawing.Color.Transparent
        Me.panTopBack.Controls.Add(Me.panTop)
        Me.panTopBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panTopBack.Location = New System.Drawing.Point(0, 0)
        Me.panTopBack.Margin = New System.Windows.Forms.Padding(0)
        Me.panTopBack.Name = "panTopBack"
        Me.panTopBack.Size = New System.Drawing.Size(1024, 56)
        Me.panTopBack.TabIndex = 0
        '
        'panTop
        '
        Me.panTop.BackgroundImage = CType(resources.GetObject("panTop.BackgroundImage"), System.Drawing.Image)
        Me.panTop.Controls.Add(Me.btnClose)
        Me.panTop.Controls.Add(Me.btnView)
        Me.panTop.Controls.Add(Me.lblTime)
        Me.panTop.Controls.Add(Me.lblExNo)
        Me.panTop.Controls.Add(Me.lblTitle)
        Me.panTop.Controls.Add(Me.lblInfo)
        Me.panTop.Location = New System.Drawing.Point(15, 0)
        Me.panTop.Margin = New System.Windows.Forms.Padding(0)
        Me.panTop.Name = "panTop"
        Me.panTop.Size = New System.Drawing.Size(1000, 56)
        Me.panTop.TabIndex = 0
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Location = New System.Drawing.Point(918, 17)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 238
        Me.btnClose.Text = "문제 닫기"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnView
        '
        Me.btnView.BackColor = System.Drawing.Color.MediumBlue
        Me.btnView.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnView.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnView.ForeColor = System.Drawing.Color.White
        Me.btnView.Location = New System.Drawing.Point(837, 17)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(75, 23)
        Me.btnView.TabIndex = 237
        Me.btnView.Text = "문제 보기"
        Me.btnView.UseVisualStyleBackColor = False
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
        'panCenter
        '
        Me.panCenter.BackColor = System.Drawing.Color.Transparent
        Me.panCenter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.panCenter.Controls.Add(Me.lblShow)
        Me.panCenter.Controls.Add(Me.picShow)
        Me.panCenter.Controls.Add(Me.panDrag)
        Me.panCenter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panCenter.Location = New System.Drawing.Point(0, 56)
        Me.panCenter.Margin = New System.Windows.Forms.Padding(0)
        Me.panCenter.Name = "panCenter"
        Me.panCenter.Size = New System.Drawing.Size(1024, 712)
        Me.panCenter.TabIndex = 1
        '
        'picShow
        '
        Me.picShow.BackColor = System.Drawing.Color.White
        Me.picShow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picShow.Location = New System.Drawing.Point(37, 658)
        Me.picShow.Margin = New System.Windows.Forms.Padding(0)
        Me.picShow.Name = "picShow"
        Me.picShow.Size = New System.Drawing.Size(100, 50)
        Me.picShow.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picShow.TabIndex = 50
        Me.picShow.TabStop = False
        Me.picShow.Visible = False
        '
        'panDrag
        '
        Me.panDrag.AutoScroll = True
        Me.panDrag.BackColor = System.Drawing.Color.White
        Me.panDrag.BackgroundImage = CType(resources.GetObject("panDrag.BackgroundImage"), System.Drawing.Image)
        Me.panDrag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panDrag.Controls.Add(Me.lblSub6)
        Me.panDrag.Controls.Add(Me.picSub6)
        Me.panDrag.Controls.Add(Me.lblSub5)
        Me.panDrag.Controls.Add(Me.picSub5)
        Me.panDrag.Controls.Add(Me.lblSub4)
        Me.panDrag.Controls.Add(Me.picSub4)
        Me.panDrag.Controls.Add(Me.lblSub3)
        Me.panDrag.Controls.Add(Me.picSub3)
        Me.panDrag.Controls.Add(Me.lblSub2)
        Me.panDrag.Controls.Add(Me.picSub2)
        Me.panDrag.Controls.Add(Me.lblSub1)
        Me.panDrag.Controls.Add(Me.picSub1)
        Me.panDrag.Controls.Add(Me.lblMain)
        Me.panDrag.Controls.Add(Me.picMain)
        Me.panDrag.Cursor = System.Windows.Forms.Cursors.Default
        Me.panDrag.Location = New System.Drawing.Point(16, 18)
        Me.panDrag.Name = "panDrag"
        Me.panDrag.Size = New System.Drawing.Size(994, 637)
        Me.panDrag.TabIndex = 13
        Me.panDrag.Visible = False
        '
        'lblSub6
        '
        Me.lblSub6.BackColor = System.Drawing.Color.White
        Me.lblSub6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSub6.Location = New System.Drawing.Point(830, 280)
        Me.lblSub6.Margin = New System.Windows.Forms.Padding(0)
        Me.lblSub6.Name = "lblSub6"
        Me.lblSub6.Size = New System.Drawing.Size(40, 16)
        Me.lblSub6.TabIndex = 12
        Me.lblSub6.Text = "보기6"
        Me.lblSub6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picSub6
        '
        Me.picSub6.BackgroundImage = CType(resources.GetObject("picSub6.BackgroundImage"), System.Drawing.Image)
        Me.picSub6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picSub6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picSub6.Location = New System.Drawing.Point(830, 280)
        Me.picSub6.Margin = New System.Windows.Forms.Padding(0)
        Me.picSub6.Name = "picSub6"
        Me.picSub6.Size = New System.Drawing.Size(73, 73)
        Me.picSub6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSub6.TabIndex = 6
        Me.picSub6.TabStop = False
        '
        'lblSub5
        '
        Me.lblSub5.BackColor = System.Drawing.Color.White
        Me.lblSub5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSub5.Location = New System.Drawing.Point(740, 280)
        Me.lblSub5.Margin = New System.Windows.Forms.Padding(0)
        Me.lblSub5.Name = "lblSub5"
        Me.lblSub5.Size = New System.Drawing.Size(40, 16)
        Me.lblSub5.TabIndex = 11
        Me.lblSub5.Text = "보기5"
        Me.lblSub5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picSub5
        '
        Me.picSub5.BackgroundImage = CType(resources.GetObject("picSub5.BackgroundImage"), System.Drawing.Image)
        Me.picSub5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picSub5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picSub5.Location = New System.Drawing.Point(740, 280)
        Me.picSub5.Margin = New System.Windows.Forms.Padding(0)
        Me.picSub5.Name = "picSub5"
        Me.picSub5.Size = New System.Drawing.Size(73, 73)
        Me.picSub5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSub5.TabIndex = 5
        Me.picSub5.TabStop = False
        '
        'lblSub4
        '
        Me.lblSub4.BackColor = System.Drawing.Color.White
        Me.lblSub4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSub4.Location = New System.Drawing.Point(830, 150)
        Me.lblSub4.Margin = New System.Windows.Forms.Padding(0)
        Me.lblSub4.Name = "lblSub4"
        Me.lblSub4.Size = New System.Drawing.Size(40, 16)
        Me.lblSub4.TabIndex = 10
        Me.lblSub4.Text = "보기4"
        Me.lblSub4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picSub4
        '
        Me.picSub4.BackgroundImage = CType(resources.GetObject("picSub4.BackgroundImage"), System.Drawing.Image)
        Me.picSub4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picSub4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picSub4.Location = New System.Drawing.Point(830, 150)
        Me.picSub4.Margin = New System.Windows.Forms.Padding(0)
        Me.picSub4.Name = "picSub4"
        Me.picSub4.Size = New System.Drawing.Size(73, 73)
        Me.picSub4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSub4.TabIndex = 4
        Me.picSub4.TabStop = False
        '
        'lblSub3
        '
        Me.lblSub3.BackColor = System.Drawing.Color.White
        Me.lblSub3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSub3.Location = New System.Drawing.Point(740, 150)
        Me.lblSub3.Margin = New System.Windows.Forms.Padding(0)
        Me.lblSub3.Name = "lblSub3"
        Me.lblSub3.Size = New System.Drawing.Size(40, 16)
        Me.lblSub3.TabIndex = 9
        Me.lblSub3.Text = "보기3"
        Me.lblSub3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picSub3
        '
        Me.picSub3.BackgroundImage = CType(resources.GetObject("picSub3.BackgroundImage"), System.Drawing.Image)
        Me.picSub3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picSub3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picSub3.Location = New System.Drawing.Point(740, 150)
        Me.picSub3.Margin = New System.Windows.Forms.Padding(0)
        Me.picSub3.Name = "picSub3"
        Me.picSub3.Size = New System.Drawing.Size(73, 73)
        Me.picSub3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSub3.TabIndex = 3
        Me.picSub3.TabStop = False
        '
        'lblSub2
        '
        Me.lblSub2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSub2.Location = New System.Drawing.Point(830, 20)
        Me.lblSub2.Margin = New System.Windows.Forms.Padding(0)
        Me.lblSub2.Name = "lblSub2"
        Me.lblSub2.Size = New System.Drawing.Size(40, 16)
        Me.lblSub2.TabIndex = 8
        Me.lblSub2.Text = "보기2"
        Me.lblSub2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picSub2
        '
        Me.picSub2.BackgroundImage = CType(resources.GetObject("picSub2.BackgroundImage"), System.Drawing.Image)
        Me.picSub2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picSub2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picSub2.Location = New System.Drawing.Point(830, 20)
        Me.picSub2.Margin = New System.Windows.Forms.Padding(0)
        Me.picSub2.Name = "picSub2"
        Me.picSub2.Size = New System.Drawing.Size(73, 73)
        Me.picSub2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSub2.TabIndex = 2
        Me.picSub2.TabStop = False
        '
        'lblSub1
        '
        Me.lblSub1.BackColor = System.Drawing.Color.White
        Me.lblSub1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSub1.Location = New System.Drawing.Point(740, 20)
        Me.lblSub1.Margin = New System.Windows.Forms.Padding(0)
        Me.lblSub1.Name = "lblSub1"
        Me.lblSub1.Size = New System.Drawing.Size(40, 16)
        Me.lblSub1.TabIndex = 7
        Me.lblSub1.Text = "보기1"
        Me.lblSub1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picSub1
        '
        Me.picSub1.BackgroundImage = CType(resources.GetObject("picSub1.BackgroundImage"), System.Drawing.Image)
        Me.picSub1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picSub1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picSub1.Location = New System.Drawing.Point(740, 20)
        Me.picSub1.Margin = New System.Windows.Forms.Padding(0)
        Me.picSub1.Name = "picSub1"
        Me.picSub1.Size = New System.Drawing.Size(73, 73)
        Me.picSub1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSub1.TabIndex = 1
        Me.picSub1.TabStop = False
        '
        'lblMain
        '
        Me.lblMain.BackColor = System.Drawing.Color.White
        Me.lblMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMain.Location = New System.Drawing.Point(20, 20)
        Me.lblMain.Margin = New System.Windows.Forms.Padding(0)
        Me.lblMain.Name = "lblMain"
        Me.lblMain.Size = New System.Drawing.Size(40, 16)
        Me.lblMain.TabIndex = 13
        Me.lblMain.Text = "메인"
        Me.lblMain.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picMain
        '
        Me.picMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picMain.Location = New System.Drawing.Point(20, 20)
        Me.picMain.Margin = New System.Windows.Forms.Padding(0)
        Me.picMain.Name = "picMain"
        Me.picMain.Size = New System.Drawing.Size(400, 256)
        Me.picMain.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMain.TabIndex = 0
        Me.picMain.TabStop = False
        '
        'lblShow
        '
        Me.lblShow.BackColor = System.Drawing.Color.White
        Me.lblShow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblShow.Location = New System.Drawing.Point(37, 658)
        Me.lblShow.Margin = New System.Windows.Forms.Padding(0)
        Me.lblShow.Name = "lblShow"
        Me.lblShow.Size = New System.Drawing.Size(40, 16)
        Me.lblShow.TabIndex = 51
        Me.lblShow.Text = "그림1"
        Me.lblShow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblShow.Visible = False
        '
        'frmMainQDrag
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1068, 797)
        Me.Controls.Add(Me.tpanelMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMainQDrag"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "드래그 앤 드롭"
        Me.tpanelMain.ResumeLayout(False)
        Me.panTopBack.ResumeLayout(False)
        Me.panTop.ResumeLayout(False)
        Me.panCenter.ResumeLayout(False)
        Me.panCenter.PerformLayout()
        CType(Me.picShow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panDrag.ResumeLayout(False)
        Me.panDrag.PerformLayout()
        CType(Me.picSub6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSub5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSub4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSub3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSub2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSub1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tpanelMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents panTopBack As System.Windows.Forms.Panel
    Friend WithEvents panTop As System.Windows.Forms.Panel
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents lblExNo As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents panCenter As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents panDrag As System.Windows.Forms.Panel
    Friend WithEvents lblMain As System.Windows.Forms.Label
    Friend WithEvents lblSub6 As System.Windows.Forms.Label
    Friend WithEvents picSub6 As System.Windows.Forms.PictureBox
    Friend WithEvents lblSub5 As System.Windows.Forms.Label
    Friend WithEvents picSub5 As System.Windows.Forms.PictureBox
    Friend WithEvents lblSub4 As System.Windows.Forms.Label
    Friend WithEvents picSub4 As System.Windows.Forms.PictureBox
    Friend WithEvents lblSub3 As System.Windows.Forms.Label
    Friend WithEvents picSub3 As System.Windows.Forms.PictureBox
    Friend WithEvents lblSub2 As System.Windows.Forms.Label
    Friend WithEvents picSub2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblSub1 As System.Windows.Forms.Label
    Friend WithEvents picSub1 As System.Windows.Forms.PictureBox
    Friend WithEvents picMain As System.Windows.Forms.PictureBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnView As System.Windows.Forms.Button
    Friend WithEvents picShow As System.Windows.Forms.PictureBox
    Friend WithEvents lblShow As System.Windows.Forms.Label
End Class
