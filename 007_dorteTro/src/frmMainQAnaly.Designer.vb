<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainQAnaly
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainQAnaly))
        Me.tpanelMain = New System.Windows.Forms.TableLayoutPanel()
        Me.panMiddleBack = New System.Windows.Forms.Panel()
        Me.picExamSub = New System.Windows.Forms.PictureBox()
        Me.txtExamSub = New System.Windows.Forms.TextBox()
        Me.panBottomBack = New System.Windows.Forms.Panel()
        Me.panBottom = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtAns = New System.Windows.Forms.TextBox()
        Me.panTopBack = New System.Windows.Forms.Panel()
        Me.panTop = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnView = New System.Windows.Forms.Button()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.lblExNo = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.tpanelMain.SuspendLayout()
        Me.panMiddleBack.SuspendLayout()
        CType(Me.picExamSub, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panBottomBack.SuspendLayout()
        Me.panBottom.SuspendLayout()
        Me.panTopBack.SuspendLayout()
        Me.panTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'tpanelMain
        '
        Me.tpanelMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tpanelMain.ColumnCount = 1
        Me.tpanelMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tpanelMain.Controls.Add(Me.panMiddleBack, 0, 1)
        Me.tpanelMain.Controls.Add(Me.panBottomBack, 0, 2)
        Me.tpanelMain.Controls.Add(Me.panTopBack, 0, 0)
        Me.tpanelMain.Location = New System.Drawing.Point(45, 22)
        Me.tpanelMain.Margin = New System.Windows.Forms.Padding(0)
        Me.tpanelMain.Name = "tpanelMain"
        Me.tpanelMain.RowCount = 3
        Me.tpanelMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 56.0!))
        Me.tpanelMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tpanelMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tpanelMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tpanelMain.Size = New System.Drawing.Size(1018, 768)
        Me.tpanelMain.TabIndex = 9
        '
        'panMiddleBack
        '
        Me.panMiddleBack.AutoScroll = True
        Me.panMiddleBack.BackColor = System.Drawing.Color.White
        Me.panMiddleBack.Controls.Add(Me.picExamSub)
        Me.panMiddleBack.Controls.Add(Me.txtExamSub)
        Me.panMiddleBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panMiddleBack.Location = New System.Drawing.Point(10, 66)
        Me.panMiddleBack.Margin = New System.Windows.Forms.Padding(10, 10, 10, 0)
        Me.panMiddleBack.Name = "panMiddleBack"
        Me.panMiddleBack.Size = New System.Drawing.Size(998, 622)
        Me.panMiddleBack.TabIndex = 4
        '
        'picExamSub
        '
        Me.picExamSub.BackColor = System.Drawing.Color.White
        Me.picExamSub.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picExamSub.Location = New System.Drawing.Point(0, 0)
        Me.picExamSub.Name = "picExamSub"
        Me.picExamSub.Size = New System.Drawing.Size(835, 101)
        Me.picExamSub.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picExamSub.TabIndex = 14
        Me.picExamSub.TabStop = False
        Me.picExamSub.Visible = False
        '
        'txtExamSub
        '
        Me.txtExamSub.BackColor = System.Drawing.Color.White
        Me.txtExamSub.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtExamSub.Font = New System.Drawing.Font("돋움", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtExamSub.Location = New System.Drawing.Point(149, 203)
        Me.txtExamSub.Multiline = True
        Me.txtExamSub.Name = "txtExamSub"
        Me.txtExamSub.ReadOnly = True
        Me.txtExamSub.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtExamSub.Size = New System.Drawing.Size(835, 70)
        Me.txtExamSub.TabIndex = 13
        Me.txtExamSub.TabStop = False
        Me.txtExamSub.Visible = False
        Me.txtExamSub.WordWrap = False
        '
        'panBottomBack
        '
        Me.panBottomBack.BackColor = System.Drawing.Color.White
        Me.panBottomBack.Controls.Add(Me.panBottom)
        Me.panBottomBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panBottomBack.Location = New System.Drawing.Point(10, 698)
        Me.panBottomBack.Margin = New System.Windows.Forms.Padding(10)
        Me.panBottomBack.Name = "panBottomBack"
        Me.panBottomBack.Size = New System.Drawing.Size(998, 60)
        Me.panBottomBack.TabIndex = 3
        '
        'panBottom
        '
        Me.panBottom.BackColor = System.Drawing.Color.White
        Me.panBottom.Controls.Add(Me.Label1)
        Me.panBottom.Controls.Add(Me.txtAns)
        Me.panBottom.Location = New System.Drawing.Point(13, 2)
        Me.panBottom.Name = "panBottom"
        Me.panBottom.Size = New System.Drawing.Size(982, 56)
        Me.panBottom.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 12)
        Me.Label1.TabIndex = 229
        Me.Label1.Text = "정답 입력"
        '
        'txtAns
        '
        Me.txtAns.BackColor = System.Drawing.Color.White
        Me.txtAns.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAns.Location = New System.Drawing.Point(68, 6)
        Me.txtAns.Multiline = True
        Me.txtAns.Name = "txtAns"
        Me.txtAns.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAns.Size = New System.Drawing.Size(893, 44)
        Me.txtAns.TabIndex = 228
        '
        'panTopBack
        '
        Me.panTopBack.BackColor = System.Drawing.Color.Transparent
        Me.panTopBack.Controls.Add(Me.panTop)
        Me.panTopBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panTopBack.Location = New System.Drawing.Point(0, 0)
        Me.panTopBack.Margin = New System.Windows.Forms.Padding(0)
        Me.panTopBack.Name = "panTopBack"
        Me.panTopBack.Size = New System.Drawing.Size(1018, 56)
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
        Me.panTop.Location = New System.Drawing.Point(9, 0)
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
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'frmMainQAnaly
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1103, 805)
        Me.ControlBox = False
        Me.Controls.Add(Me.tpanelMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMainQAnaly"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "분석"
        Me.tpanelMain.ResumeLayout(False)
        Me.panMiddleBack.ResumeLayout(False)
        Me.panMiddleBack.PerformLayout()
        CType(Me.picExamSub, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panBottomBack.ResumeLayout(False)
        Me.panBottom.ResumeLayout(False)
        Me.panBottom.PerformLayout()
        Me.panTopBack.ResumeLayout(False)
        Me.panTop.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tpanelMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents panTopBack As System.Windows.Forms.Panel
    Friend WithEvents panTop As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnView As System.Windows.Forms.Button
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents lblExNo As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents panMiddleBack As System.Windows.Forms.Panel
    Friend WithEvents picExamSub As System.Windows.Forms.PictureBox
    Friend WithEvents txtExamSub As System.Windows.Forms.TextBox
    Friend WithEvents panBottomBack As System.Windows.Forms.Panel
    Friend WithEvents panBottom As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtAns As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
