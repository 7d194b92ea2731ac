<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.picShow = New System.Windows.Forms.PictureBox()
        Me.picUserPhoto = New System.Windows.Forms.PictureBox()
        Me.panBack = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.panExamViewW = New System.Windows.Forms.Panel()
        Me.panWriter = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnWSave = New System.Windows.Forms.Button()
        Me.txtAns = New System.Windows.Forms.TextBox()
        Me.picExamViewW1 = New System.Windows.Forms.PictureBox()
        Me.picExamViewW2 = New System.Windows.Forms.PictureBox()
        Me.panTitleW = New System.Windows.Forms.Panel()
        Me.lblExNoW = New System.Windows.Forms.Label()
        Me.txtQuestW = New System.Windows.Forms.TextBox()
        Me.panExamViewQ = New System.Windows.Forms.Panel()
        Me.panExamViewQB = New System.Windows.Forms.Panel()
        Me.picExamViewQ1 = New System.Windows.Forms.PictureBox()
        Me.panExamViewQSave = New System.Windows.Forms.Panel()
        Me.btnQSave = New System.Windows.Forms.Button()
        Me.panAns = New System.Windows.Forms.Panel()
        Me.panSub = New System.Windows.Forms.Panel()
        Me.txtSub = New System.Windows.Forms.TextBox()
        Me.panTitleQ = New System.Windows.Forms.Panel()
        Me.lblExNoQ = New System.Windows.Forms.Label()
        Me.txtQuest = New System.Windows.Forms.TextBox()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.panExamView = New System.Windows.Forms.Panel()
        Me.panTitle = New System.Windows.Forms.Panel()
        Me.lblExTitle = New System.Windows.Forms.Label()
        Me.panExamView2 = New System.Windows.Forms.Panel()
        Me.picExamView2 = New System.Windows.Forms.PictureBox()
        Me.panExamView1 = New System.Windows.Forms.Panel()
        Me.picExamView1 = New System.Windows.Forms.PictureBox()
        Me.lblExNo = New System.Windows.Forms.Label()
        Me.panControl = New System.Windows.Forms.Panel()
        Me.btnEnd = New System.Windows.Forms.Button()
        Me.pbar1 = New System.Windows.Forms.ProgressBar()
        Me.btnQu21 = New System.Windows.Forms.Button()
        Me.btnQu20 = New System.Windows.Forms.Button()
        Me.btnQu19 = New System.Windows.Forms.Button()
        Me.btnQu18 = New System.Windows.Forms.Button()
        Me.btnQu17 = New System.Windows.Forms.Button()
        Me.btnQu16 = New System.Windows.Forms.Button()
        Me.btnQu15 = New System.Windows.Forms.Button()
        Me.btnQu14 = New System.Windows.Forms.Button()
        Me.btnQu13 = New System.Windows.Forms.Button()
        Me.btnQu12 = New System.Windows.Forms.Button()
        Me.btnQu11 = New System.Windows.Forms.Button()
        Me.btnQu10 = New System.Windows.Forms.Button()
        Me.btnQu9 = New System.Windows.Forms.Button()
        Me.btnQu8 = New System.Windows.Forms.Button()
        Me.btnQu7 = New System.Windows.Forms.Button()
        Me.btnQu6 = New System.Windows.Forms.Button()
        Me.btnQu5 = New System.Windows.Forms.Button()
        Me.btnQu4 = New System.Windows.Forms.Button()
        Me.btnQu3 = New System.Windows.Forms.Button()
        Me.btnQu2 = New System.Windows.Forms.Button()
        Me.btnQu1 = New System.Windows.Forms.Button()
        Me.lblTimerA = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblExamID = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        CType(Me.picShow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUserPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panBack.SuspendLayout()
        Me.panExamViewW.SuspendLayout()
        Me.panWriter.SuspendLayout()
        CType(Me.picExamViewW1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picExamViewW2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panTitleW.SuspendLayout()
        Me.panExamViewQ.SuspendLayout()
        Me.panExamViewQB.SuspendLayout()
        CType(Me.picExamViewQ1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panExamViewQSave.SuspendLayout()
        Me.panSub.SuspendLayout()
        Me.panTitleQ.SuspendLayout()
        Me.panExamView.SuspendLayout()
        Me.panTitle.SuspendLayout()
        Me.panExamView2.SuspendLayout()
        CType(Me.picExamView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panExamView1.SuspendLayout()
        CType(Me.picExamView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'picShow
        '
        Me.picShow.BackColor = System.Drawing.Color.White
        Me.picShow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picShow.Location = New System.Drawing.Point(168, 797)
        Me.picShow.Margin = New System.Windows.Forms.Padding(0)
        Me.picShow.Name = "picShow"
        Me.picShow.Size = New System.Drawing.Size(100, 50)
        Me.picShow.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picShow.TabIndex = 49
        Me.picShow.TabStop = False
        Me.picShow.Visible = False
        '
        'picUserPhoto
        '
        Me.picUserPhoto.BackColor = System.Drawing.Color.White
        Me.picUserPhoto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picUserPhoto.Location = New System.Drawing.Point(359, 780)
        Me.picUserPhoto.Name = "picUserPhoto"
        Me.picUserPhoto.Size = New System.Drawing.Size(85, 110)
        Me.picUserPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picUserPhoto.TabIndex = 48
        Me.picUserPhoto.TabStop = False
        Me.picUserPhoto.Visible = False
        '
        'panBack
        '
        Me.panBack.BackgroundImage = CType(resources.GetObject("panBack.BackgroundImage"), System.Drawing.Image)
        Me.panBack.Controls.Add(Me.Label1)
        Me.panBack.Controls.Add(Me.panExamViewW)
        Me.panBack.Controls.Add(Me.panExamViewQ)
        Me.panBack.Controls.Add(Me.btnStart)
        Me.panBack.Controls.Add(Me.panExamView)
        Me.panBack.Controls.Add(Me.panControl)
        Me.panBack.Controls.Add(Me.lblTimerA)
        Me.panBack.Controls.Add(Me.lblTitle)
        Me.panBack.Controls.Add(Me.lblExamID)
        Me.panBack.Controls.Add(Me.lblName)
        Me.panBack.Location = New System.Drawing.Point(11, 15)
        Me.panBack.Name = "panBack"
        Me.panBack.Size = New System.Drawing.Size(1000, 750)
        Me.panBack.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Tomato
        Me.Label1.Location = New System.Drawing.Point(836, 704)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(159, 41)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "Example"
        '
        'panExamViewW
        '
        Me.panExamViewW.BackColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.panExamViewW.Controls.Add(Me.panWriter)
        Me.panExamViewW.Controls.Add(Me.picExamViewW1)
        Me.panExamViewW.Controls.Add(Me.picExamViewW2)
        Me.panExamViewW.Controls.Add(Me.panTitleW)
        Me.panExamViewW.Location = New System.Drawing.Point(113, 711)
        Me.panExamViewW.Name = "panExamViewW"
        Me.panExamViewW.Size = New System.Drawing.Size(55, 36)
        Me.panExamViewW.TabIndex = 237
        Me.panExamViewW.Visible = False
        '
        'panWriter
        '
        Me.panWriter.BackColor = System.Drawing.Color.White
        Me.panWriter.Controls.Add(Me.Label2)
        Me.panWriter.Controls.Add(Me.btnWSave)
        Me.panWriter.Controls.Add(Me.txtAns)
        Me.panWriter.Location = New System.Drawing.Point(10, 374)
        Me.panWriter.Name = "panWriter"
        Me.panWriter.Size = New System.Drawing.Size(800, 56)
        Me.panWriter.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 12)
        Me.Label2.TabIndex = 237
        Me.Label2.Text = "답안란 :"
        '
        'btnWSave
        '
        Me.btnWSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnWSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnWSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnWSave.Location = New System.Drawing.Point(715, 17)
        Me.btnWSave.Name = "btnWSave"
        Me.btnWSave.Size = New System.Drawing.Size(75, 23)
        Me.btnWSave.TabIndex = 236
        Me.btnWSave.Text = "답안 저장"
        Me.btnWSave.UseVisualStyleBackColor = False
        Me.btnWSave.Visible = False
        '
        'txtAns
        '
        Me.txtAns.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAns.ForeColor = System.Drawing.Color.Gray
        Me.txtAns.Location = New System.Drawing.Point(69, 8)
        Me.txtAns.Multiline = True
        Me.txtAns.Name = "txtAns"
        Me.txtAns.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtAns.Size = New System.Drawing.Size(637, 41)
        Me.txtAns.TabIndex = 0
        '
        'picExamViewW1
        '
        Me.picExamViewW1.BackColor = System.Drawing.Color.White
        Me.picExamViewW1.BackgroundImage = CType(resources.GetObject("picExamViewW1.BackgroundImage"), System.Drawing.Image)
        Me.picExamViewW1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picExamViewW1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picExamViewW1.Location = New System.Drawing.Point(10, 92)
        Me.picExamViewW1.Margin = New System.Windows.Forms.Padding(0)
        Me.picExamViewW1.Name = "picExamViewW1"
        Me.picExamViewW1.Size = New System.Drawing.Size(400, 282)
        Me.picExamViewW1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picExamViewW1.TabIndex = 0
        Me.picExamViewW1.TabStop = False
        '
        'picExamViewW2
        '
        Me.picExamViewW2.BackColor = System.Drawing.Color.White
        Me.picExamViewW2.BackgroundImage = CType(resources.GetObject("picExamViewW2.BackgroundImage"), System.Drawing.Image)
        Me.picExamViewW2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picExamViewW2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picExamViewW2.Location = New System.Drawing.Point(410, 92)
        Me.picExamViewW2.Margin = New System.Windows.Forms.Padding(0)
        Me.picExamViewW2.Name = "picExamViewW2"
        Me.picExamViewW2.Size = New System.Drawing.Size(400, 282)
        Me.picExamViewW2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picExamViewW2.TabIndex = 0
        Me.picExamViewW2.TabStop = False
        '
        'panTitleW
        '
        Me.panTitleW.BackColor = System.Drawing.Color.White
        Me.panTitleW.Controls.Add(Me.lblExNoW)
        Me.panTitleW.Controls.Add(Me.txtQuestW)
        Me.panTitleW.Location = New System.Drawing.Point(10, 12)
        Me.panTitleW.Name = "panTitleW"
        Me.panTitleW.Size = New System.Drawing.Size(800, 77)
        Me.panTitleW.TabIndex = 11
        '
        'lblExNoW
        '
        Me.lblExNoW.BackColor = System.Drawing.Color.Transparent
        Me.lblExNoW.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblExNoW.ForeColor = System.Drawing.Color.Black
        Me.lblExNoW.Location = New System.Drawing.Point(7, 7)
        Me.lblExNoW.Name = "lblExNoW"
        Me.lblExNoW.Size = New System.Drawing.Size(78, 64)
        Me.lblExNoW.TabIndex = 232
        Me.lblExNoW.Text = "[문제 20]"
        '
        'txtQuestW
        '
        Me.txtQuestW.BackColor = System.Drawing.Color.White
        Me.txtQuestW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtQuestW.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtQuestW.Location = New System.Drawing.Point(91, 7)
        Me.txtQuestW.Multiline = True
        Me.txtQuestW.Name = "txtQuestW"
        Me.txtQuestW.ReadOnly = True
        Me.txtQuestW.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtQuestW.Size = New System.Drawing.Size(699, 64)
        Me.txtQuestW.TabIndex = 13
        Me.txtQuestW.TabStop = False
        Me.txtQuestW.Text = "지문 입니다."
        '
        'panExamViewQ
        '
        Me.panExamViewQ.BackColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.panExamViewQ.Controls.Add(Me.panExamViewQB)
        Me.panExamViewQ.Controls.Add(Me.panExamViewQSave)
        Me.panExamViewQ.Controls.Add(Me.panAns)
        Me.panExamViewQ.Controls.Add(Me.panSub)
        Me.panExamViewQ.Controls.Add(Me.panTitleQ)
        Me.panExamViewQ.Location = New System.Drawing.Point(27, 160)
        Me.panExamViewQ.Name = "panExamViewQ"
        Me.panExamViewQ.Size = New System.Drawing.Size(949, 541)
        Me.panExamViewQ.TabIndex = 236
        Me.panExamViewQ.Visible = False
        '
        'panExamViewQB
        '
        Me.panExamViewQB.BackColor = System.Drawing.Color.White
        Me.panExamViewQB.Controls.Add(Me.picExamViewQ1)
        Me.panExamViewQB.Location = New System.Drawing.Point(640, 100)
        Me.panExamViewQB.Name = "panExamViewQB"
        Me.panExamViewQB.Size = New System.Drawing.Size(300, 381)
        Me.panExamViewQB.TabIndex = 228
        '
        'picExamViewQ1
        '
        Me.picExamViewQ1.BackColor = System.Drawing.Color.White
        Me.picExamViewQ1.BackgroundImage = CType(resources.GetObject("picExamViewQ1.BackgroundImage"), System.Drawing.Image)
        Me.picExamViewQ1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picExamViewQ1.Location = New System.Drawing.Point(0, 84)
        Me.picExamViewQ1.Margin = New System.Windows.Forms.Padding(0)
        Me.picExamViewQ1.Name = "picExamViewQ1"
        Me.picExamViewQ1.Size = New System.Drawing.Size(300, 212)
        Me.picExamViewQ1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picExamViewQ1.TabIndex = 0
        Me.picExamViewQ1.TabStop = False
        '
        'panExamViewQSave
        '
        Me.panExamViewQSave.AutoScroll = True
        Me.panExamViewQSave.BackColor = System.Drawing.Color.White
        Me.panExamViewQSave.Controls.Add(Me.btnQSave)
        Me.panExamViewQSave.Location = New System.Drawing.Point(853, 487)
        Me.panExamViewQSave.Name = "panExamViewQSave"
        Me.panExamViewQSave.Size = New System.Drawing.Size(87, 44)
        Me.panExamViewQSave.TabIndex = 227
        '
        'btnQSave
        '
        Me.btnQSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQSave.Location = New System.Drawing.Point(6, 11)
        Me.btnQSave.Name = "btnQSave"
        Me.btnQSave.Size = New System.Drawing.Size(75, 23)
        Me.btnQSave.TabIndex = 226
        Me.btnQSave.Text = "답안 저장"
        Me.btnQSave.UseVisualStyleBackColor = False
        Me.btnQSave.Visible = False
        '
        'panAns
        '
        Me.panAns.AutoScroll = True
        Me.panAns.BackColor = System.Drawing.Color.White
        Me.panAns.Location = New System.Drawing.Point(10, 487)
        Me.panAns.Name = "panAns"
        Me.panAns.Size = New System.Drawing.Size(844, 44)
        Me.panAns.TabIndex = 13
        '
        'panSub
        '
        Me.panSub.BackColor = System.Drawing.Color.White
        Me.panSub.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panSub.Controls.Add(Me.txtSub)
        Me.panSub.Location = New System.Drawing.Point(10, 98)
        Me.panSub.Name = "panSub"
        Me.panSub.Size = New System.Drawing.Size(627, 383)
        Me.panSub.TabIndex = 12
        '
        'txtSub
        '
        Me.txtSub.BackColor = System.Drawing.Color.White
        Me.txtSub.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSub.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSub.Location = New System.Drawing.Point(10, 6)
        Me.txtSub.Multiline = True
        Me.txtSub.Name = "txtSub"
        Me.txtSub.ReadOnly = True
        Me.txtSub.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtSub.Size = New System.Drawing.Size(612, 370)
        Me.txtSub.TabIndex = 6
        Me.txtSub.TabStop = False
        Me.txtSub.Text = "보기 입니다."
        '
        'panTitleQ
        '
        Me.panTitleQ.BackColor = System.Drawing.Color.White
        Me.panTitleQ.Controls.Add(Me.lblExNoQ)
        Me.panTitleQ.Controls.Add(Me.txtQuest)
        Me.panTitleQ.Location = New System.Drawing.Point(10, 10)
        Me.panTitleQ.Name = "panTitleQ"
        Me.panTitleQ.Size = New System.Drawing.Size(930, 84)
        Me.panTitleQ.TabIndex = 11
        '
        'lblExNoQ
        '
        Me.lblExNoQ.BackColor = System.Drawing.Color.Transparent
        Me.lblExNoQ.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblExNoQ.ForeColor = System.Drawing.Color.Black
        Me.lblExNoQ.Location = New System.Drawing.Point(3, 8)
        Me.lblExNoQ.Name = "lblExNoQ"
        Me.lblExNoQ.Size = New System.Drawing.Size(78, 70)
        Me.lblExNoQ.TabIndex = 230
        Me.lblExNoQ.Text = "[문제 20]"
        '
        'txtQuest
        '
        Me.txtQuest.BackColor = System.Drawing.Color.White
        Me.txtQuest.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtQuest.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtQuest.Location = New System.Drawing.Point(87, 8)
        Me.txtQuest.Multiline = True
        Me.txtQuest.Name = "txtQuest"
        Me.txtQuest.ReadOnly = True
        Me.txtQuest.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtQuest.Size = New System.Drawing.Size(835, 70)
        Me.txtQuest.TabIndex = 12
        Me.txtQuest.TabStop = False
        Me.txtQuest.Text = "지문 입니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3"
        '
        'btnStart
        '
        Me.btnStart.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnStart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStart.Location = New System.Drawing.Point(462, 656)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(75, 23)
        Me.btnStart.TabIndex = 235
        Me.btnStart.Text = "풀이 시작"
        Me.btnStart.UseVisualStyleBackColor = False
        Me.btnStart.Visible = False
        '
        'panExamView
        '
        Me.panExamView.BackColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.panExamView.Controls.Add(Me.panTitle)
        Me.panExamView.Controls.Add(Me.panExamView2)
        Me.panExamView.Controls.Add(Me.panExamView1)
        Me.panExamView.Controls.Add(Me.lblExNo)
        Me.panExamView.Location = New System.Drawing.Point(17, 711)
        Me.panExamView.Name = "panExamView"
        Me.panExamView.Size = New System.Drawing.Size(27, 28)
        Me.panExamView.TabIndex = 234
        Me.panExamView.Visible = False
        '
        'panTitle
        '
        Me.panTitle.BackColor = System.Drawing.Color.White
        Me.panTitle.Controls.Add(Me.lblExTitle)
        Me.panTitle.Location = New System.Drawing.Point(10, 29)
        Me.panTitle.Name = "panTitle"
        Me.panTitle.Size = New System.Drawing.Size(800, 115)
        Me.panTitle.TabIndex = 11
        '
        'lblExTitle
        '
        Me.lblExTitle.Font = New System.Drawing.Font("굴림", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblExTitle.Location = New System.Drawing.Point(16, 10)
        Me.lblExTitle.Name = "lblExTitle"
        Me.lblExTitle.Size = New System.Drawing.Size(770, 100)
        Me.lblExTitle.TabIndex = 0
        Me.lblExTitle.Text = "문제 1] 입니다."
        Me.lblExTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panExamView2
        '
        Me.panExamView2.AutoScroll = True
        Me.panExamView2.BackColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.panExamView2.Controls.Add(Me.picExamView2)
        Me.panExamView2.Location = New System.Drawing.Point(410, 146)
        Me.panExamView2.Name = "panExamView2"
        Me.panExamView2.Size = New System.Drawing.Size(400, 282)
        Me.panExamView2.TabIndex = 10
        '
        'picExamView2
        '
        Me.picExamView2.BackColor = System.Drawing.Color.White
        Me.picExamView2.BackgroundImage = CType(resources.GetObject("picExamView2.BackgroundImage"), System.Drawing.Image)
        Me.picExamView2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picExamView2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picExamView2.Location = New System.Drawing.Point(0, 0)
        Me.picExamView2.Margin = New System.Windows.Forms.Padding(0)
        Me.picExamView2.Name = "picExamView2"
        Me.picExamView2.Size = New System.Drawing.Size(400, 282)
        Me.picExamView2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picExamView2.TabIndex = 0
        Me.picExamView2.TabStop = False
        '
        'panExamView1
        '
        Me.panExamView1.AutoScroll = True
        Me.panExamView1.BackColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.panExamView1.Controls.Add(Me.picExamView1)
        Me.panExamView1.Location = New System.Drawing.Point(10, 146)
        Me.panExamView1.Name = "panExamView1"
        Me.panExamView1.Size = New System.Drawing.Size(400, 282)
        Me.panExamView1.TabIndex = 9
        '
        'picExamView1
        '
        Me.picExamView1.BackColor = System.Drawing.Color.White
        Me.picExamView1.BackgroundImage = CType(resources.GetObject("picExamView1.BackgroundImage"), System.Drawing.Image)
        Me.picExamView1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picExamView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picExamView1.Location = New System.Drawing.Point(0, 0)
        Me.picExamView1.Margin = New System.Windows.Forms.Padding(0)
        Me.picExamView1.Name = "picExamView1"
        Me.picExamView1.Size = New System.Drawing.Size(400, 282)
        Me.picExamView1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picExamView1.TabIndex = 0
        Me.picExamView1.TabStop = False
        '
        'lblExNo
        '
        Me.lblExNo.BackColor = System.Drawing.Color.Transparent
        Me.lblExNo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblExNo.Font = New System.Drawing.Font("굴림", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblExNo.ForeColor = System.Drawing.Color.White
        Me.lblExNo.Location = New System.Drawing.Point(0, 0)
        Me.lblExNo.Name = "lblExNo"
        Me.lblExNo.Size = New System.Drawing.Size(27, 27)
        Me.lblExNo.TabIndex = 2
        Me.lblExNo.Text = "문제 보기"
        Me.lblExNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panControl
        '
        Me.panControl.BackColor = System.Drawing.Color.Transparent
        Me.panControl.Controls.Add(Me.btnEnd)
        Me.panControl.Controls.Add(Me.pbar1)
        Me.panControl.Controls.Add(Me.btnQu21)
        Me.panControl.Controls.Add(Me.btnQu20)
        Me.panControl.Controls.Add(Me.btnQu19)
        Me.panControl.Controls.Add(Me.btnQu18)
        Me.panControl.Controls.Add(Me.btnQu17)
        Me.panControl.Controls.Add(Me.btnQu16)
        Me.panControl.Controls.Add(Me.btnQu15)
        Me.panControl.Controls.Add(Me.btnQu14)
        Me.panControl.Controls.Add(Me.btnQu13)
        Me.panControl.Controls.Add(Me.btnQu12)
        Me.panControl.Controls.Add(Me.btnQu11)
        Me.panControl.Controls.Add(Me.btnQu10)
        Me.panControl.Controls.Add(Me.btnQu9)
        Me.panControl.Controls.Add(Me.btnQu8)
        Me.panControl.Controls.Add(Me.btnQu7)
        Me.panControl.Controls.Add(Me.btnQu6)
        Me.panControl.Controls.Add(Me.btnQu5)
        Me.panControl.Controls.Add(Me.btnQu4)
        Me.panControl.Controls.Add(Me.btnQu3)
        Me.panControl.Controls.Add(Me.btnQu2)
        Me.panControl.Controls.Add(Me.btnQu1)
        Me.panControl.Location = New System.Drawing.Point(56, 101)
        Me.panControl.Name = "panControl"
        Me.panControl.Size = New System.Drawing.Size(930, 35)
        Me.panControl.TabIndex = 230
        '
        'btnEnd
        '
        Me.btnEnd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEnd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEnd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEnd.Location = New System.Drawing.Point(845, 5)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(75, 23)
        Me.btnEnd.TabIndex = 225
        Me.btnEnd.Text = "시험 종료"
        Me.btnEnd.UseVisualStyleBackColor = False
        '
        'pbar1
        '
        Me.pbar1.ForeColor = System.Drawing.Color.Green
        Me.pbar1.Location = New System.Drawing.Point(8, 25)
        Me.pbar1.Name = "pbar1"
        Me.pbar1.Size = New System.Drawing.Size(817, 7)
        Me.pbar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pbar1.TabIndex = 224
        Me.pbar1.Value = 100
        '
        'btnQu21
        '
        Me.btnQu21.BackColor = System.Drawing.Color.DarkOrange
        Me.btnQu21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnQu21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQu21.FlatAppearance.BorderSize = 0
        Me.btnQu21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQu21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQu21.ForeColor = System.Drawing.Color.Black
        Me.btnQu21.Location = New System.Drawing.Point(787, 3)
        Me.btnQu21.Name = "btnQu21"
        Me.btnQu21.Size = New System.Drawing.Size(37, 20)
        Me.btnQu21.TabIndex = 204
        Me.btnQu21.TabStop = False
        Me.btnQu21.Text = "21"
        Me.btnQu21.UseVisualStyleBackColor = False
        Me.btnQu21.Visible = False
        '
        'btnQu20
        '
        Me.btnQu20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQu20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnQu20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQu20.FlatAppearance.BorderSize = 0
        Me.btnQu20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQu20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQu20.ForeColor = System.Drawing.Color.Black
        Me.btnQu20.Location = New System.Drawing.Point(749, 3)
        Me.btnQu20.Name = "btnQu20"
        Me.btnQu20.Size = New System.Drawing.Size(37, 20)
        Me.btnQu20.TabIndex = 203
        Me.btnQu20.TabStop = False
        Me.btnQu20.Text = "20"
        Me.btnQu20.UseVisualStyleBackColor = False
        Me.btnQu20.Visible = False
        '
        'btnQu19
        '
        Me.btnQu19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQu19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnQu19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQu19.FlatAppearance.BorderSize = 0
        Me.btnQu19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQu19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQu19.ForeColor = System.Drawing.Color.Black
        Me.btnQu19.Location = New System.Drawing.Point(710, 3)
        Me.btnQu19.Name = "btnQu19"
        Me.btnQu19.Size = New System.Drawing.Size(37, 20)
        Me.btnQu19.TabIndex = 202
        Me.btnQu19.TabStop = False
        Me.btnQu19.Text = "19"
        Me.btnQu19.UseVisualStyleBackColor = False
        Me.btnQu19.Visible = False
        '
        'btnQu18
        '
        Me.btnQu18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQu18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnQu18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQu18.FlatAppearance.BorderSize = 0
        Me.btnQu18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQu18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQu18.ForeColor = System.Drawing.Color.Black
        Me.btnQu18.Location = New System.Drawing.Point(671, 3)
        Me.btnQu18.Name = "btnQu18"
        Me.btnQu18.Size = New System.Drawing.Size(37, 20)
        Me.btnQu18.TabIndex = 201
        Me.btnQu18.TabStop = False
        Me.btnQu18.Text = "18"
        Me.btnQu18.UseVisualStyleBackColor = False
        Me.btnQu18.Visible = False
        '
        'btnQu17
        '
        Me.btnQu17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQu17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnQu17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQu17.FlatAppearance.BorderSize = 0
        Me.btnQu17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQu17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQu17.ForeColor = System.Drawing.Color.Black
        Me.btnQu17.Location = New System.Drawing.Point(632, 3)
        Me.btnQu17.Name = "btnQu17"
        Me.btnQu17.Size = New System.Drawing.Size(37, 20)
        Me.btnQu17.TabIndex = 200
        Me.btnQu17.TabStop = False
        Me.btnQu17.Text = "17"
        Me.btnQu17.UseVisualStyleBackColor = False
        Me.btnQu17.Visible = False
        '
        'btnQu16
        '
        Me.btnQu16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQu16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnQu16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQu16.FlatAppearance.BorderSize = 0
        Me.btnQu16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQu16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQu16.ForeColor = System.Drawing.Color.Black
        Me.btnQu16.Location = New System.Drawing.Point(593, 3)
        Me.btnQu16.Name = "btnQu16"
        Me.btnQu16.Size = New System.Drawing.Size(37, 20)
        Me.btnQu16.TabIndex = 199
        Me.btnQu16.TabStop = False
        Me.btnQu16.Text = "16"
        Me.btnQu16.UseVisualStyleBackColor = False
        Me.btnQu16.Visible = False
        '
        'btnQu15
        '
        Me.btnQu15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQu15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnQu15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQu15.FlatAppearance.BorderSize = 0
        Me.btnQu15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQu15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQu15.ForeColor = System.Drawing.Color.Black
        Me.btnQu15.Location = New System.Drawing.Point(554, 3)
        Me.btnQu15.Name = "btnQu15"
        Me.btnQu15.Size = New System.Drawing.Size(37, 20)
        Me.btnQu15.TabIndex = 198
        Me.btnQu15.TabStop = False
        Me.btnQu15.Text = "15"
        Me.btnQu15.UseVisualStyleBackColor = False
        Me.btnQu15.Visible = False
        '
        'btnQu14
        '
        Me.btnQu14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQu14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnQu14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQu14.FlatAppearance.BorderSize = 0
        Me.btnQu14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQu14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQu14.ForeColor = System.Drawing.Color.Black
        Me.btnQu14.Location = New System.Drawing.Point(515, 3)
        Me.btnQu14.Name = "btnQu14"
        Me.btnQu14.Size = New System.Drawing.Size(37, 20)
        Me.btnQu14.TabIndex = 197
        Me.btnQu14.TabStop = False
        Me.btnQu14.Text = "14"
        Me.btnQu14.UseVisualStyleBackColor = False
        Me.btnQu14.Visible = False
        '
        'btnQu13
        '
        Me.btnQu13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQu13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnQu13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQu13.FlatAppearance.BorderSize = 0
        Me.btnQu13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQu13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQu13.ForeColor = System.Drawing.Color.Black
        Me.btnQu13.Location = New System.Drawing.Point(476, 3)
        Me.btnQu13.Name = "btnQu13"
        Me.btnQu13.Size = New System.Drawing.Size(37, 20)
        Me.btnQu13.TabIndex = 196
        Me.btnQu13.TabStop = False
        Me.btnQu13.Text = "13"
        Me.btnQu13.UseVisualStyleBackColor = False
        Me.btnQu13.Visible = False
        '
        'btnQu12
        '
        Me.btnQu12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQu12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnQu12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQu12.FlatAppearance.BorderSize = 0
        Me.btnQu12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQu12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQu12.ForeColor = System.Drawing.Color.Black
        Me.btnQu12.Location = New System.Drawing.Point(437, 3)
        Me.btnQu12.Name = "btnQu12"
        Me.btnQu12.Size = New System.Drawing.Size(37, 20)
        Me.btnQu12.TabIndex = 195
        Me.btnQu12.TabStop = False
        Me.btnQu12.Text = "12"
        Me.btnQu12.UseVisualStyleBackColor = False
        Me.btnQu12.Visible = False
        '
        'btnQu11
        '
        Me.btnQu11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQu11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnQu11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQu11.FlatAppearance.BorderSize = 0
        Me.btnQu11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQu11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQu11.ForeColor = System.Drawing.Color.Black
        Me.btnQu11.Location = New System.Drawing.Point(398, 3)
        Me.btnQu11.Name = "btnQu11"
        Me.btnQu11.Size = New System.Drawing.Size(37, 20)
        Me.btnQu11.TabIndex = 194
        Me.btnQu11.TabStop = False
        Me.btnQu11.Text = "11"
        Me.btnQu11.UseVisualStyleBackColor = False
        Me.btnQu11.Visible = False
        '
        'btnQu10
        '
        Me.btnQu10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQu10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnQu10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQu10.FlatAppearance.BorderSize = 0
        Me.btnQu10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQu10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQu10.ForeColor = System.Drawing.Color.Black
        Me.btnQu10.Location = New System.Drawing.Point(359, 3)
        Me.btnQu10.Name = "btnQu10"
        Me.btnQu10.Size = New System.Drawing.Size(37, 20)
        Me.btnQu10.TabIndex = 193
        Me.btnQu10.TabStop = False
        Me.btnQu10.Text = "10"
        Me.btnQu10.UseVisualStyleBackColor = False
        Me.btnQu10.Visible = False
        '
        'btnQu9
        '
        Me.btnQu9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQu9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnQu9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQu9.FlatAppearance.BorderSize = 0
        Me.btnQu9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQu9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQu9.ForeColor = System.Drawing.Color.Black
        Me.btnQu9.Location = New System.Drawing.Point(320, 3)
        Me.btnQu9.Name = "btnQu9"
        Me.btnQu9.Size = New System.Drawing.Size(37, 20)
        Me.btnQu9.TabIndex = 192
        Me.btnQu9.TabStop = False
        Me.btnQu9.Text = "9"
        Me.btnQu9.UseVisualStyleBackColor = False
        Me.btnQu9.Visible = False
        '
        'btnQu8
        '
        Me.btnQu8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQu8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnQu8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQu8.FlatAppearance.BorderSize = 0
        Me.btnQu8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQu8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQu8.ForeColor = System.Drawing.Color.Black
        Me.btnQu8.Location = New System.Drawing.Point(281, 3)
        Me.btnQu8.Name = "btnQu8"
        Me.btnQu8.Size = New System.Drawing.Size(37, 20)
        Me.btnQu8.TabIndex = 191
        Me.btnQu8.TabStop = False
        Me.btnQu8.Text = "8"
        Me.btnQu8.UseVisualStyleBackColor = False
        Me.btnQu8.Visible = False
        '
        'btnQu7
        '
        Me.btnQu7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQu7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnQu7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQu7.FlatAppearance.BorderSize = 0
        Me.btnQu7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQu7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQu7.ForeColor = System.Drawing.Color.Black
        Me.btnQu7.Location = New System.Drawing.Point(242, 3)
        Me.btnQu7.Name = "btnQu7"
        Me.btnQu7.Size = New System.Drawing.Size(37, 20)
        Me.btnQu7.TabIndex = 190
        Me.btnQu7.TabStop = False
        Me.btnQu7.Text = "7"
        Me.btnQu7.UseVisualStyleBackColor = False
        Me.btnQu7.Visible = False
        '
        'btnQu6
        '
        Me.btnQu6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQu6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnQu6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQu6.FlatAppearance.BorderSize = 0
        Me.btnQu6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQu6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQu6.ForeColor = System.Drawing.Color.Black
        Me.btnQu6.Location = New System.Drawing.Point(203, 3)
        Me.btnQu6.Name = "btnQu6"
        Me.btnQu6.Size = New System.Drawing.Size(37, 20)
        Me.btnQu6.TabIndex = 189
        Me.btnQu6.TabStop = False
        Me.btnQu6.Text = "6"
        Me.btnQu6.UseVisualStyleBackColor = False
        Me.btnQu6.Visible = False
        '
        'btnQu5
        '
        Me.btnQu5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQu5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnQu5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQu5.FlatAppearance.BorderSize = 0
        Me.btnQu5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQu5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQu5.ForeColor = System.Drawing.Color.Black
        Me.btnQu5.Location = New System.Drawing.Point(164, 3)
        Me.btnQu5.Name = "btnQu5"
        Me.btnQu5.Size = New System.Drawing.Size(37, 20)
        Me.btnQu5.TabIndex = 188
        Me.btnQu5.TabStop = False
        Me.btnQu5.Text = "5"
        Me.btnQu5.UseVisualStyleBackColor = False
        Me.btnQu5.Visible = False
        '
        'btnQu4
        '
        Me.btnQu4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQu4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnQu4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQu4.FlatAppearance.BorderSize = 0
        Me.btnQu4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQu4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQu4.ForeColor = System.Drawing.Color.Black
        Me.btnQu4.Location = New System.Drawing.Point(125, 3)
        Me.btnQu4.Name = "btnQu4"
        Me.btnQu4.Size = New System.Drawing.Size(37, 20)
        Me.btnQu4.TabIndex = 187
        Me.btnQu4.TabStop = False
        Me.btnQu4.Text = "4"
        Me.btnQu4.UseVisualStyleBackColor = False
        Me.btnQu4.Visible = False
        '
        'btnQu3
        '
        Me.btnQu3.BackColor = System.Drawing.Color.Gainsboro
        Me.btnQu3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnQu3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQu3.FlatAppearance.BorderSize = 0
        Me.btnQu3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQu3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQu3.ForeColor = System.Drawing.Color.Black
        Me.btnQu3.Location = New System.Drawing.Point(86, 3)
        Me.btnQu3.Name = "btnQu3"
        Me.btnQu3.Size = New System.Drawing.Size(37, 20)
        Me.btnQu3.TabIndex = 186
        Me.btnQu3.TabStop = False
        Me.btnQu3.Text = "3"
        Me.btnQu3.UseVisualStyleBackColor = False
        Me.btnQu3.Visible = False
        '
        'btnQu2
        '
        Me.btnQu2.BackColor = System.Drawing.Color.LimeGreen
        Me.btnQu2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnQu2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQu2.FlatAppearance.BorderSize = 0
        Me.btnQu2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQu2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQu2.ForeColor = System.Drawing.Color.Black
        Me.btnQu2.Location = New System.Drawing.Point(47, 3)
        Me.btnQu2.Name = "btnQu2"
        Me.btnQu2.Size = New System.Drawing.Size(37, 20)
        Me.btnQu2.TabIndex = 185
        Me.btnQu2.TabStop = False
        Me.btnQu2.Text = "2"
        Me.btnQu2.UseVisualStyleBackColor = False
        Me.btnQu2.Visible = False
        '
        'btnQu1
        '
        Me.btnQu1.BackColor = System.Drawing.Color.Cyan
        Me.btnQu1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnQu1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQu1.FlatAppearance.BorderSize = 0
        Me.btnQu1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQu1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQu1.ForeColor = System.Drawing.Color.Black
        Me.btnQu1.Location = New System.Drawing.Point(8, 3)
        Me.btnQu1.Name = "btnQu1"
        Me.btnQu1.Size = New System.Drawing.Size(37, 20)
        Me.btnQu1.TabIndex = 184
        Me.btnQu1.TabStop = False
        Me.btnQu1.Text = "1"
        Me.btnQu1.UseVisualStyleBackColor = False
        Me.btnQu1.Visible = False
        '
        'lblTimerA
        '
        Me.lblTimerA.BackColor = System.Drawing.Color.Transparent
        Me.lblTimerA.Font = New System.Drawing.Font("돋움", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTimerA.ForeColor = System.Drawing.Color.Green
        Me.lblTimerA.Location = New System.Drawing.Point(59, 55)
        Me.lblTimerA.Name = "lblTimerA"
        Me.lblTimerA.Size = New System.Drawing.Size(139, 30)
        Me.lblTimerA.TabIndex = 229
        Me.lblTimerA.Text = "00:00:00"
        Me.lblTimerA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(256, 39)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(493, 23)
        Me.lblTitle.TabIndex = 52
        Me.lblTitle.Text = "제2014-08회 국가공인 네트워크관리사 2급 실기 정기 시험"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblExamID
        '
        Me.lblExamID.BackColor = System.Drawing.Color.White
        Me.lblExamID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblExamID.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblExamID.Location = New System.Drawing.Point(853, 21)
        Me.lblExamID.Name = "lblExamID"
        Me.lblExamID.Size = New System.Drawing.Size(121, 22)
        Me.lblExamID.TabIndex = 51
        Me.lblExamID.Text = "A000000000"
        Me.lblExamID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.White
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblName.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblName.Location = New System.Drawing.Point(853, 55)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(121, 22)
        Me.lblName.TabIndex = 50
        Me.lblName.Text = "홍길동"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1025, 918)
        Me.Controls.Add(Me.picShow)
        Me.Controls.Add(Me.picUserPhoto)
        Me.Controls.Add(Me.panBack)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "시험"
        CType(Me.picShow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUserPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panBack.ResumeLayout(False)
        Me.panBack.PerformLayout()
        Me.panExamViewW.ResumeLayout(False)
        Me.panWriter.ResumeLayout(False)
        Me.panWriter.PerformLayout()
        CType(Me.picExamViewW1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picExamViewW2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panTitleW.ResumeLayout(False)
        Me.panTitleW.PerformLayout()
        Me.panExamViewQ.ResumeLayout(False)
        Me.panExamViewQB.ResumeLayout(False)
        CType(Me.picExamViewQ1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panExamViewQSave.ResumeLayout(False)
        Me.panSub.ResumeLayout(False)
        Me.panSub.PerformLayout()
        Me.panTitleQ.ResumeLayout(False)
        Me.panTitleQ.PerformLayout()
        Me.panExamView.ResumeLayout(False)
        Me.panTitle.ResumeLayout(False)
        Me.panExamView2.ResumeLayout(False)
        CType(Me.picExamView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panExamView1.ResumeLayout(False)
        CType(Me.picExamView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panControl.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents panBack As System.Windows.Forms.Panel
    Friend WithEvents lblExamID As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblTimerA As System.Windows.Forms.Label
    Friend WithEvents panControl As System.Windows.Forms.Panel
    Friend WithEvents pbar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents btnQu21 As System.Windows.Forms.Button
    Friend WithEvents btnQu20 As System.Windows.Forms.Button
    Friend WithEvents btnQu19 As System.Windows.Forms.Button
    Friend WithEvents btnQu18 As System.Windows.Forms.Button
    Friend WithEvents btnQu17 As System.Windows.Forms.Button
    Friend WithEvents btnQu16 As System.Windows.Forms.Button
    Friend WithEvents btnQu15 As System.Windows.Forms.Button
    Friend WithEvents btnQu14 As System.Windows.Forms.Button
    Friend WithEvents btnQu13 As System.Windows.Forms.Button
    Friend WithEvents btnQu12 As System.Windows.Forms.Button
    Friend WithEvents btnQu11 As System.Windows.Forms.Button
    Friend WithEvents btnQu10 As System.Windows.Forms.Button
    Friend WithEvents btnQu9 As System.Windows.Forms.Button
    Friend WithEvents btnQu8 As System.Windows.Forms.Button
    Friend WithEvents btnQu7 As System.Windows.Forms.Button
    Friend WithEvents btnQu6 As System.Windows.Forms.Button
    Friend WithEvents btnQu5 As System.Windows.Forms.Button
    Friend WithEvents btnQu4 As System.Windows.Forms.Button
    Friend WithEvents btnQu3 As System.Windows.Forms.Button
    Friend WithEvents btnQu2 As System.Windows.Forms.Button
    Friend WithEvents btnQu1 As System.Windows.Forms.Button
    Friend WithEvents picUserPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents picShow As System.Windows.Forms.PictureBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents panExamView As System.Windows.Forms.Panel
    Friend WithEvents panTitle As System.Windows.Forms.Panel
    Friend WithEvents lblExTitle As System.Windows.Forms.Label
    Friend WithEvents panExamView2 As System.Windows.Forms.Panel
    Friend WithEvents picExamView2 As System.Windows.Forms.PictureBox
    Friend WithEvents panExamView1 As System.Windows.Forms.Panel
    Friend WithEvents picExamView1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblExNo As System.Windows.Forms.Label
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents btnEnd As System.Windows.Forms.Button
    Friend WithEvents panExamViewQ As System.Windows.Forms.Panel
    Friend WithEvents panTitleQ As System.Windows.Forms.Panel
    Friend WithEvents picExamViewQ1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtQuest As System.Windows.Forms.TextBox
    Friend WithEvents panSub As System.Windows.Forms.Panel
    Friend WithEvents txtSub As System.Windows.Forms.TextBox
    Friend WithEvents panAns As System.Windows.Forms.Panel
    Friend WithEvents btnQSave As System.Windows.Forms.Button
    Friend WithEvents panExamViewW As System.Windows.Forms.Panel
    Friend WithEvents panTitleW As System.Windows.Forms.Panel
    Friend WithEvents picExamViewW2 As System.Windows.Forms.PictureBox
    Friend WithEvents picExamViewW1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtQuestW As System.Windows.Forms.TextBox
    Friend WithEvents panWriter As System.Windows.Forms.Panel
    Friend WithEvents txtAns As System.Windows.Forms.TextBox
    Friend WithEvents btnWSave As System.Windows.Forms.Button
    Friend WithEvents panExamViewQSave As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblExNoQ As System.Windows.Forms.Label
    Friend WithEvents lblExNoW As System.Windows.Forms.Label
    Friend WithEvents panExamViewQB As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
