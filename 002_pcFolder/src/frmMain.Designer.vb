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
        Me.tabMain = New System.Windows.Forms.TabControl()
        Me.tabP1 = New System.Windows.Forms.TabPage()
        Me.tabP2 = New System.Windows.Forms.TabPage()
        Me.tabP3 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.rdoP1A1 = New System.Windows.Forms.RadioButton()
        Me.rdoP1A2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rdoP1B4 = New System.Windows.Forms.RadioButton()
        Me.rdoP1B1 = New System.Windows.Forms.RadioButton()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.panP1B = New System.Windows.Forms.Panel()
        Me.rdoP1B2 = New System.Windows.Forms.RadioButton()
        Me.rdoP1B3 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.chkP1C1 = New System.Windows.Forms.CheckBox()
        Me.chkP1C2 = New System.Windows.Forms.CheckBox()
        Me.btnP1Reset = New System.Windows.Forms.Button()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.btnP2Apply = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnP2ReReApply = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.panP2 = New System.Windows.Forms.Panel()
        Me.btnP2Reset = New System.Windows.Forms.Button()
        Me.btnP3Reset = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.chkP3C2 = New System.Windows.Forms.CheckBox()
        Me.chkP3C1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.rdoP3A2 = New System.Windows.Forms.RadioButton()
        Me.rdoP3A1 = New System.Windows.Forms.RadioButton()
        Me.chkP3B1 = New System.Windows.Forms.CheckBox()
        Me.chkP3B2 = New System.Windows.Forms.CheckBox()
        Me.chkP3B3 = New System.Windows.Forms.CheckBox()
        Me.chkP3B4 = New System.Windows.Forms.CheckBox()
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.tabMain.SuspendLayout()
        Me.tabP1.SuspendLayout()
        Me.tabP2.SuspendLayout()
        Me.tabP3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panP1B.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabMain
        '
        Me.tabMain.Controls.Add(Me.tabP1)
        Me.tabMain.Controls.Add(Me.tabP2)
        Me.tabMain.Controls.Add(Me.tabP3)
        Me.tabMain.Location = New System.Drawing.Point(13, 13)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(429, 416)
        Me.tabMain.TabIndex = 0
        '
        'tabP1
        '
        Me.tabP1.Controls.Add(Me.btnP1Reset)
        Me.tabP1.Controls.Add(Me.GroupBox3)
        Me.tabP1.Controls.Add(Me.GroupBox2)
        Me.tabP1.Controls.Add(Me.GroupBox1)
        Me.tabP1.Location = New System.Drawing.Point(4, 22)
        Me.tabP1.Name = "tabP1"
        Me.tabP1.Padding = New System.Windows.Forms.Padding(3)
        Me.tabP1.Size = New System.Drawing.Size(421, 390)
        Me.tabP1.TabIndex = 0
        Me.tabP1.Text = "일반"
        Me.tabP1.UseVisualStyleBackColor = True
        '
        'tabP2
        '
        Me.tabP2.Controls.Add(Me.btnP2Reset)
        Me.tabP2.Controls.Add(Me.panP2)
        Me.tabP2.Controls.Add(Me.Label2)
        Me.tabP2.Controls.Add(Me.GroupBox4)
        Me.tabP2.Location = New System.Drawing.Point(4, 22)
        Me.tabP2.Name = "tabP2"
        Me.tabP2.Padding = New System.Windows.Forms.Padding(3)
        Me.tabP2.Size = New System.Drawing.Size(421, 390)
        Me.tabP2.TabIndex = 1
        Me.tabP2.Text = "보기"
        Me.tabP2.UseVisualStyleBackColor = True
        '
        'tabP3
        '
        Me.tabP3.Controls.Add(Me.btnP3Reset)
        Me.tabP3.Controls.Add(Me.GroupBox5)
        Me.tabP3.Controls.Add(Me.GroupBox6)
        Me.tabP3.Controls.Add(Me.GroupBox7)
        Me.tabP3.Location = New System.Drawing.Point(4, 22)
        Me.tabP3.Name = "tabP3"
        Me.tabP3.Size = New System.Drawing.Size(421, 390)
        Me.tabP3.TabIndex = 2
        Me.tabP3.Text = "검색"
        Me.tabP3.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdoP1A2)
        Me.GroupBox1.Controls.Add(Me.rdoP1A1)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 14)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(404, 71)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "폴더 찾아보기"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(13, 24)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(38, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'rdoP1A1
        '
        Me.rdoP1A1.AutoSize = True
        Me.rdoP1A1.Checked = True
        Me.rdoP1A1.Location = New System.Drawing.Point(67, 20)
        Me.rdoP1A1.Name = "rdoP1A1"
        Me.rdoP1A1.Size = New System.Drawing.Size(164, 16)
        Me.rdoP1A1.TabIndex = 1
        Me.rdoP1A1.TabStop = True
        Me.rdoP1A1.Text = "같은 창에서 폴더 열기(&M)"
        Me.rdoP1A1.UseVisualStyleBackColor = True
        '
        'rdoP1A2
        '
        Me.rdoP1A2.AutoSize = True
        Me.rdoP1A2.Location = New System.Drawing.Point(67, 42)
        Me.rdoP1A2.Name = "rdoP1A2"
        Me.rdoP1A2.Size = New System.Drawing.Size(151, 16)
        Me.rdoP1A2.TabIndex = 2
        Me.rdoP1A2.Text = "새 창에서 폴더 열기(&W)"
        Me.rdoP1A2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.panP1B)
        Me.GroupBox2.Controls.Add(Me.rdoP1B4)
        Me.GroupBox2.Controls.Add(Me.rdoP1B1)
        Me.GroupBox2.Controls.Add(Me.PictureBox2)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 95)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(404, 122)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "마우스 클릭"
        '
        'rdoP1B4
        '
        Me.rdoP1B4.AutoSize = True
        Me.rdoP1B4.Checked = True
        Me.rdoP1B4.Location = New System.Drawing.Point(67, 94)
        Me.rdoP1B4.Name = "rdoP1B4"
        Me.rdoP1B4.Size = New System.Drawing.Size(279, 16)
        Me.rdoP1B4.TabIndex = 2
        Me.rdoP1B4.TabStop = True
        Me.rdoP1B4.Text = "두 번 클릭해서 열기(한 번 클릭하면 선택됨)(&D)"
        Me.rdoP1B4.UseVisualStyleBackColor = True
        '
        'rdoP1B1
        '
        Me.rdoP1B1.AutoSize = True
        Me.rdoP1B1.Location = New System.Drawing.Point(67, 20)
        Me.rdoP1B1.Name = "rdoP1B1"
        Me.rdoP1B1.Size = New System.Drawing.Size(247, 16)
        Me.rdoP1B1.TabIndex = 1
        Me.rdoP1B1.Text = "한 번 클릭해서 열기(가리키면 선택됨)(&S)"
        Me.rdoP1B1.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(13, 24)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(38, 32)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'panP1B
        '
        Me.panP1B.Controls.Add(Me.rdoP1B3)
        Me.panP1B.Controls.Add(Me.rdoP1B2)
        Me.panP1B.Location = New System.Drawing.Point(67, 40)
        Me.panP1B.Name = "panP1B"
        Me.panP1B.Size = New System.Drawing.Size(314, 50)
        Me.panP1B.TabIndex = 3
        '
        'rdoP1B2
        '
        Me.rdoP1B2.AutoSize = True
        Me.rdoP1B2.Location = New System.Drawing.Point(8, 6)
        Me.rdoP1B2.Name = "rdoP1B2"
        Me.rdoP1B2.Size = New System.Drawing.Size(201, 16)
        Me.rdoP1B2.TabIndex = 3
        Me.rdoP1B2.Text = "아이콘 이름에 항상 밑줄 표시(&B)"
        Me.rdoP1B2.UseVisualStyleBackColor = True
        '
        'rdoP1B3
        '
        Me.rdoP1B3.AutoSize = True
        Me.rdoP1B3.Location = New System.Drawing.Point(8, 28)
        Me.rdoP1B3.Name = "rdoP1B3"
        Me.rdoP1B3.Size = New System.Drawing.Size(293, 16)
        Me.rdoP1B3.TabIndex = 4
        Me.rdoP1B3.Text = "아이콘을 가리킬 때만 아이콘 이름에 밑줄 표시(&P)"
        Me.rdoP1B3.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkP1C2)
        Me.GroupBox3.Controls.Add(Me.chkP1C1)
        Me.GroupBox3.Controls.Add(Me.PictureBox3)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 229)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(404, 71)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "탐색 창"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(13, 24)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(38, 32)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 0
        Me.PictureBox3.TabStop = False
        '
        'chkP1C1
        '
        Me.chkP1C1.AutoSize = True
        Me.chkP1C1.Location = New System.Drawing.Point(67, 20)
        Me.chkP1C1.Name = "chkP1C1"
        Me.chkP1C1.Size = New System.Drawing.Size(121, 16)
        Me.chkP1C1.TabIndex = 1
        Me.chkP1C1.Text = "모든 폴더 표시(&F)"
        Me.chkP1C1.UseVisualStyleBackColor = True
        '
        'chkP1C2
        '
        Me.chkP1C2.AutoSize = True
        Me.chkP1C2.Location = New System.Drawing.Point(67, 40)
        Me.chkP1C2.Name = "chkP1C2"
        Me.chkP1C2.Size = New System.Drawing.Size(174, 16)
        Me.chkP1C2.TabIndex = 2
        Me.chkP1C2.Text = "자동으로 현재 폴더 확장(&X)"
        Me.chkP1C2.UseVisualStyleBackColor = True
        '
        'btnP1Reset
        '
        Me.btnP1Reset.Enabled = False
        Me.btnP1Reset.Location = New System.Drawing.Point(290, 314)
        Me.btnP1Reset.Name = "btnP1Reset"
        Me.btnP1Reset.Size = New System.Drawing.Size(106, 23)
        Me.btnP1Reset.TabIndex = 3
        Me.btnP1Reset.Text = "기본값 복원(&R)"
        Me.btnP1Reset.UseVisualStyleBackColor = True
        '
        'btnApply
        '
        Me.btnApply.Enabled = False
        Me.btnApply.Location = New System.Drawing.Point(367, 436)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 23)
        Me.btnApply.TabIndex = 57
        Me.btnApply.Text = "적용(&A)"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(286, 436)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 56
        Me.btnCancel.Text = "취소"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(205, 436)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 55
        Me.btnOK.Text = "확인"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btnP2ReReApply)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.btnP2Apply)
        Me.GroupBox4.Controls.Add(Me.PictureBox4)
        Me.GroupBox4.Location = New System.Drawing.Point(7, 14)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(404, 92)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "폴더 보기"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(13, 24)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(38, 32)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 0
        Me.PictureBox4.TabStop = False
        '
        'btnP2Apply
        '
        Me.btnP2Apply.Enabled = False
        Me.btnP2Apply.Location = New System.Drawing.Point(66, 53)
        Me.btnP2Apply.Name = "btnP2Apply"
        Me.btnP2Apply.Size = New System.Drawing.Size(135, 23)
        Me.btnP2Apply.TabIndex = 1
        Me.btnP2Apply.Text = "모든 폴더에 적용(&L)"
        Me.btnP2Apply.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(64, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(334, 34)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "이 폴더의 보기(자세히 또는 아이콘 등)를 같은 종류의 모든 폴더에 적용할 수 있습니다."
        '
        'btnP2ReReApply
        '
        Me.btnP2ReReApply.Enabled = False
        Me.btnP2ReReApply.Location = New System.Drawing.Point(207, 53)
        Me.btnP2ReReApply.Name = "btnP2ReReApply"
        Me.btnP2ReReApply.Size = New System.Drawing.Size(191, 23)
        Me.btnP2ReReApply.TabIndex = 3
        Me.btnP2ReReApply.Text = "모든 폴더를 원래대로(&R)"
        Me.btnP2ReReApply.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 117)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "고급 설정:"
        '
        'panP2
        '
        Me.panP2.AutoScroll = True
        Me.panP2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panP2.Location = New System.Drawing.Point(7, 133)
        Me.panP2.Name = "panP2"
        Me.panP2.Size = New System.Drawing.Size(404, 219)
        Me.panP2.TabIndex = 3
        '
        'btnP2Reset
        '
        Me.btnP2Reset.Enabled = False
        Me.btnP2Reset.Location = New System.Drawing.Point(294, 358)
        Me.btnP2Reset.Name = "btnP2Reset"
        Me.btnP2Reset.Size = New System.Drawing.Size(117, 23)
        Me.btnP2Reset.TabIndex = 4
        Me.btnP2Reset.Text = "기본값 복원(&D)"
        Me.btnP2Reset.UseVisualStyleBackColor = True
        '
        'btnP3Reset
        '
        Me.btnP3Reset.Enabled = False
        Me.btnP3Reset.Location = New System.Drawing.Point(305, 357)
        Me.btnP3Reset.Name = "btnP3Reset"
        Me.btnP3Reset.Size = New System.Drawing.Size(106, 23)
        Me.btnP3Reset.TabIndex = 7
        Me.btnP3Reset.Text = "기본값 복원(&R)"
        Me.btnP3Reset.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.chkP3C2)
        Me.GroupBox5.Controls.Add(Me.chkP3C1)
        Me.GroupBox5.Location = New System.Drawing.Point(7, 274)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(404, 74)
        Me.GroupBox5.TabIndex = 6
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "색인되지 않은 위치 검색 시"
        '
        'chkP3C2
        '
        Me.chkP3C2.AutoSize = True
        Me.chkP3C2.Location = New System.Drawing.Point(20, 47)
        Me.chkP3C2.Name = "chkP3C2"
        Me.chkP3C2.Size = New System.Drawing.Size(200, 16)
        Me.chkP3C2.TabIndex = 2
        Me.chkP3C2.Text = "압축 파일(ZIP, CAB 등) 포함(&Z)"
        Me.chkP3C2.UseVisualStyleBackColor = True
        '
        'chkP3C1
        '
        Me.chkP3C1.AutoSize = True
        Me.chkP3C1.Checked = True
        Me.chkP3C1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkP3C1.Location = New System.Drawing.Point(20, 20)
        Me.chkP3C1.Name = "chkP3C1"
        Me.chkP3C1.Size = New System.Drawing.Size(158, 16)
        Me.chkP3C1.TabIndex = 1
        Me.chkP3C1.Text = "시스템 디렉러리 포함(&Y)"
        Me.chkP3C1.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.chkP3B4)
        Me.GroupBox6.Controls.Add(Me.chkP3B3)
        Me.GroupBox6.Controls.Add(Me.chkP3B2)
        Me.GroupBox6.Controls.Add(Me.chkP3B1)
        Me.GroupBox6.Location = New System.Drawing.Point(7, 112)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(404, 150)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "검색 방법"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.rdoP3A2)
        Me.GroupBox7.Controls.Add(Me.rdoP3A1)
        Me.GroupBox7.Location = New System.Drawing.Point(7, 14)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(404, 87)
        Me.GroupBox7.TabIndex = 4
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "검색 대상"
        '
        'rdoP3A2
        '
        Me.rdoP3A2.AutoSize = True
        Me.rdoP3A2.Location = New System.Drawing.Point(20, 61)
        Me.rdoP3A2.Name = "rdoP3A2"
        Me.rdoP3A2.Size = New System.Drawing.Size(324, 16)
        Me.rdoP3A2.TabIndex = 2
        Me.rdoP3A2.Text = "항상 파일 이름 및 내용 검색(속도가 느려질 수 있음)(&C)"
        Me.rdoP3A2.UseVisualStyleBackColor = True
        '
        'rdoP3A1
        '
        Me.rdoP3A1.AutoSize = True
        Me.rdoP3A1.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.rdoP3A1.Checked = True
        Me.rdoP3A1.Location = New System.Drawing.Point(20, 20)
        Me.rdoP3A1.Name = "rdoP3A1"
        Me.rdoP3A1.Size = New System.Drawing.Size(299, 28)
        Me.rdoP3A1.TabIndex = 1
        Me.rdoP3A1.TabStop = True
        Me.rdoP3A1.Text = "색인된 위치에서 파일 이름 및 내용 검색(&I)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "색인되지 않은 위치에서" & _
            "는 파일 이름만 검색합니다."
        Me.rdoP3A1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.rdoP3A1.UseVisualStyleBackColor = True
        '
        'chkP3B1
        '
        Me.chkP3B1.AutoSize = True
        Me.chkP3B1.Checked = True
        Me.chkP3B1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkP3B1.Location = New System.Drawing.Point(20, 20)
        Me.chkP3B1.Name = "chkP3B1"
        Me.chkP3B1.Size = New System.Drawing.Size(314, 16)
        Me.chkP3B1.TabIndex = 2
        Me.chkP3B1.Text = "파일 폴더를 검색할 때 거맥 결과에 하위 폴더 포함(&S)"
        Me.chkP3B1.UseVisualStyleBackColor = True
        '
        'chkP3B2
        '
        Me.chkP3B2.AutoSize = True
        Me.chkP3B2.Checked = True
        Me.chkP3B2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkP3B2.Location = New System.Drawing.Point(20, 48)
        Me.chkP3B2.Name = "chkP3B2"
        Me.chkP3B2.Size = New System.Drawing.Size(210, 16)
        Me.chkP3B2.TabIndex = 3
        Me.chkP3B2.Text = "부분적으로 일치하는 항목 찾기(&P)"
        Me.chkP3B2.UseVisualStyleBackColor = True
        '
        'chkP3B3
        '
        Me.chkP3B3.AutoSize = True
        Me.chkP3B3.Location = New System.Drawing.Point(20, 76)
        Me.chkP3B3.Name = "chkP3B3"
        Me.chkP3B3.Size = New System.Drawing.Size(135, 16)
        Me.chkP3B3.TabIndex = 4
        Me.chkP3B3.Text = "자연어 검색 사용(&N)"
        Me.chkP3B3.UseVisualStyleBackColor = True
        '
        'chkP3B4
        '
        Me.chkP3B4.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkP3B4.Location = New System.Drawing.Point(20, 105)
        Me.chkP3B4.Name = "chkP3B4"
        Me.chkP3B4.Size = New System.Drawing.Size(356, 35)
        Me.chkP3B4.TabIndex = 5
        Me.chkP3B4.Text = "폴더에서 시스템 파일을 검색할 때 색인 사용 안 함(검색 시간이 길어질 수 있음)(&D)"
        Me.chkP3B4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkP3B4.UseVisualStyleBackColor = True
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgList.Images.SetKeyName(0, "hard04.png")
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(454, 471)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.tabMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "폴더 옵션"
        Me.tabMain.ResumeLayout(False)
        Me.tabP1.ResumeLayout(False)
        Me.tabP2.ResumeLayout(False)
        Me.tabP2.PerformLayout()
        Me.tabP3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panP1B.ResumeLayout(False)
        Me.panP1B.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabMain As System.Windows.Forms.TabControl
    Friend WithEvents tabP1 As System.Windows.Forms.TabPage
    Friend WithEvents tabP2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoP1A2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoP1A1 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents tabP3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoP1B4 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoP1B1 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents panP1B As System.Windows.Forms.Panel
    Friend WithEvents rdoP1B3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoP1B2 As System.Windows.Forms.RadioButton
    Friend WithEvents btnP1Reset As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkP1C2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkP1C1 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnP2Apply As System.Windows.Forms.Button
    Friend WithEvents btnP2Reset As System.Windows.Forms.Button
    Friend WithEvents panP2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnP2ReReApply As System.Windows.Forms.Button
    Friend WithEvents btnP3Reset As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents chkP3C2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkP3C1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoP3A2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoP3A1 As System.Windows.Forms.RadioButton
    Friend WithEvents chkP3B4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkP3B3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkP3B2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkP3B1 As System.Windows.Forms.CheckBox
    Friend WithEvents imgList As System.Windows.Forms.ImageList
End Class
