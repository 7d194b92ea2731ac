<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDiskmgrVol1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDiskmgrVol1))
        Me.panStep2 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtSize3 = New System.Windows.Forms.TextBox
        Me.lblSize2 = New System.Windows.Forms.Label
        Me.lblSize1 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnBack = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.panStep1 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.panStep3 = New System.Windows.Forms.Panel
        Me.panStep3Sub = New System.Windows.Forms.Panel
        Me.comDrive = New System.Windows.Forms.ComboBox
        Me.btnStep2 = New System.Windows.Forms.Button
        Me.rdoStep2C = New System.Windows.Forms.RadioButton
        Me.rdoStep2B = New System.Windows.Forms.RadioButton
        Me.rdoStep2A = New System.Windows.Forms.RadioButton
        Me.txtStep2 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.panStep4 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.panStep4Sub = New System.Windows.Forms.Panel
        Me.comBlock = New System.Windows.Forms.ComboBox
        Me.comFAT = New System.Windows.Forms.ComboBox
        Me.txtVolume = New System.Windows.Forms.TextBox
        Me.chkFileAdd = New System.Windows.Forms.CheckBox
        Me.chkQuick = New System.Windows.Forms.CheckBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.rdoStep4B = New System.Windows.Forms.RadioButton
        Me.rdoStep4A = New System.Windows.Forms.RadioButton
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.panStep5 = New System.Windows.Forms.Panel
        Me.lstResult = New System.Windows.Forms.ListBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.panStep2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.panStep1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panStep3.SuspendLayout()
        Me.panStep3Sub.SuspendLayout()
        Me.panStep4.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.panStep4Sub.SuspendLayout()
        Me.panStep5.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panStep2
        '
        Me.panStep2.BackColor = System.Drawing.Color.White
        Me.panStep2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panStep2.Controls.Add(Me.Panel1)
        Me.panStep2.Controls.Add(Me.Label4)
        Me.panStep2.Controls.Add(Me.Label3)
        Me.panStep2.Location = New System.Drawing.Point(1, 58)
        Me.panStep2.Margin = New System.Windows.Forms.Padding(0)
        Me.panStep2.Name = "panStep2"
        Me.panStep2.Size = New System.Drawing.Size(580, 44)
        Me.panStep2.TabIndex = 3
        Me.panStep2.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txtSize3)
        Me.Panel1.Controls.Add(Me.lblSize2)
        Me.Panel1.Controls.Add(Me.lblSize1)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Location = New System.Drawing.Point(-1, 69)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(580, 225)
        Me.Panel1.TabIndex = 6
        '
        'txtSize3
        '
        Me.txtSize3.Location = New System.Drawing.Point(280, 102)
        Me.txtSize3.Name = "txtSize3"
        Me.txtSize3.Size = New System.Drawing.Size(100, 21)
        Me.txtSize3.TabIndex = 11
        '
        'lblSize2
        '
        Me.lblSize2.Location = New System.Drawing.Point(278, 81)
        Me.lblSize2.Name = "lblSize2"
        Me.lblSize2.Size = New System.Drawing.Size(130, 14)
        Me.lblSize2.TabIndex = 10
        Me.lblSize2.Text = "0"
        '
        'lblSize1
        '
        Me.lblSize1.Location = New System.Drawing.Point(278, 47)
        Me.lblSize1.Name = "lblSize1"
        Me.lblSize1.Size = New System.Drawing.Size(130, 14)
        Me.lblSize1.TabIndex = 9
        Me.lblSize1.Text = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(55, 112)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(136, 12)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "단순 볼륨 크기(MB)(&S):"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(54, 81)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 12)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "최소 디스크 공간(MB):"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(54, 47)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(130, 12)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "최대 디스크 공간(MB):"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(54, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(349, 12)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "최대와 최소 파티션 크기 사이에서 파티션 크기를 선택하십시오."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.Location = New System.Drawing.Point(27, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(176, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "파티션 크기를 지정하십시오."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(187, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(365, 72)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "이 마법사는 사용자가 디스트에 단순 볼륨을 만들도록 도와 줍니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "단순 볼륨은 하나" & _
            "의 디스크에만 만들 수 있습니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "계속하려면 [다음]을 클릭하" & _
            "십시오."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(187, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(236, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "단순 볼륨 만들기 마법사 시작"
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(415, 311)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(73, 23)
        Me.btnNext.TabIndex = 11
        Me.btnNext.Text = "다음(&N)>"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnBack
        '
        Me.btnBack.Enabled = False
        Me.btnBack.Location = New System.Drawing.Point(336, 311)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(73, 23)
        Me.btnBack.TabIndex = 10
        Me.btnBack.Text = "<뒤로(&B)"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(494, 311)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(73, 23)
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.Text = "취소"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'panStep1
        '
        Me.panStep1.BackColor = System.Drawing.Color.White
        Me.panStep1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panStep1.Controls.Add(Me.Label2)
        Me.panStep1.Controls.Add(Me.PictureBox1)
        Me.panStep1.Controls.Add(Me.Label1)
        Me.panStep1.Location = New System.Drawing.Point(0, 0)
        Me.panStep1.Margin = New System.Windows.Forms.Padding(0)
        Me.panStep1.Name = "panStep1"
        Me.panStep1.Size = New System.Drawing.Size(580, 47)
        Me.panStep1.TabIndex = 13
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(158, 294)
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'panStep3
        '
        Me.panStep3.BackColor = System.Drawing.Color.White
        Me.panStep3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panStep3.Controls.Add(Me.panStep3Sub)
        Me.panStep3.Controls.Add(Me.Label13)
        Me.panStep3.Controls.Add(Me.Label14)
        Me.panStep3.Location = New System.Drawing.Point(12, 118)
        Me.panStep3.Margin = New System.Windows.Forms.Padding(0)
        Me.panStep3.Name = "panStep3"
        Me.panStep3.Size = New System.Drawing.Size(580, 49)
        Me.panStep3.TabIndex = 14
        Me.panStep3.Visible = False
        '
        'panStep3Sub
        '
        Me.panStep3Sub.BackColor = System.Drawing.SystemColors.Control
        Me.panStep3Sub.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panStep3Sub.Controls.Add(Me.comDrive)
        Me.panStep3Sub.Controls.Add(Me.btnStep2)
        Me.panStep3Sub.Controls.Add(Me.rdoStep2C)
        Me.panStep3Sub.Controls.Add(Me.rdoStep2B)
        Me.panStep3Sub.Controls.Add(Me.rdoStep2A)
        Me.panStep3Sub.Controls.Add(Me.txtStep2)
        Me.panStep3Sub.Location = New System.Drawing.Point(-1, 69)
        Me.panStep3Sub.Margin = New System.Windows.Forms.Padding(0)
        Me.panStep3Sub.Name = "panStep3Sub"
        Me.panStep3Sub.Size = New System.Drawing.Size(580, 225)
        Me.panStep3Sub.TabIndex = 6
        '
        'comDrive
        '
        Me.comDrive.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comDrive.FormattingEnabled = True
        Me.comDrive.Location = New System.Drawing.Point(381, 43)
        Me.comDrive.Name = "comDrive"
        Me.comDrive.Size = New System.Drawing.Size(63, 20)
        Me.comDrive.TabIndex = 16
        '
        'btnStep2
        '
        Me.btnStep2.Enabled = False
        Me.btnStep2.Location = New System.Drawing.Point(344, 84)
        Me.btnStep2.Name = "btnStep2"
        Me.btnStep2.Size = New System.Drawing.Size(100, 23)
        Me.btnStep2.TabIndex = 15
        Me.btnStep2.Text = "찾아보기(&R)..."
        Me.btnStep2.UseVisualStyleBackColor = True
        '
        'rdoStep2C
        '
        Me.rdoStep2C.AutoSize = True
        Me.rdoStep2C.Location = New System.Drawing.Point(56, 118)
        Me.rdoStep2C.Name = "rdoStep2C"
        Me.rdoStep2C.Size = New System.Drawing.Size(321, 16)
        Me.rdoStep2C.TabIndex = 14
        Me.rdoStep2C.Text = "드라이브 문자 또는 드라이브 경로를 할당하지 않음(&D):"
        Me.rdoStep2C.UseVisualStyleBackColor = True
        '
        'rdoStep2B
        '
        Me.rdoStep2B.AutoSize = True
        Me.rdoStep2B.Location = New System.Drawing.Point(56, 67)
        Me.rdoStep2B.Name = "rdoStep2B"
        Me.rdoStep2B.Size = New System.Drawing.Size(204, 16)
        Me.rdoStep2B.TabIndex = 13
        Me.rdoStep2B.Text = "비어 있는 NTFS 폴더에 탑재(&M):"
        Me.rdoStep2B.UseVisualStyleBackColor = True
        '
        'rdoStep2A
        '
        Me.rdoStep2A.AutoSize = True
        Me.rdoStep2A.Checked = True
        Me.rdoStep2A.Location = New System.Drawing.Point(56, 43)
        Me.rdoStep2A.Name = "rdoStep2A"
        Me.rdoStep2A.Size = New System.Drawing.Size(149, 16)
        Me.rdoStep2A.TabIndex = 12
        Me.rdoStep2A.TabStop = True
        Me.rdoStep2A.Text = "드라이브 문자 할당(&A):"
        Me.rdoStep2A.UseVisualStyleBackColor = True
        '
        'txtStep2
        '
        Me.txtStep2.Enabled = False
        Me.txtStep2.Location = New System.Drawing.Point(74, 86)
        Me.txtStep2.Name = "txtStep2"
        Me.txtStep2.Size = New System.Drawing.Size(264, 21)
        Me.txtStep2.TabIndex = 11
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(54, 36)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(457, 12)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "드라이브 문자 또는 드라이브 경로를 파티션에 할당하여 쉽게 액세스할 수 있습니다."
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.Location = New System.Drawing.Point(27, 18)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(251, 12)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "드라이브 문자 또는 경로를 할당하십시오."
        '
        'panStep4
        '
        Me.panStep4.BackColor = System.Drawing.Color.White
        Me.panStep4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panStep4.Controls.Add(Me.Panel4)
        Me.panStep4.Controls.Add(Me.Label8)
        Me.panStep4.Controls.Add(Me.Label9)
        Me.panStep4.Location = New System.Drawing.Point(27, 177)
        Me.panStep4.Margin = New System.Windows.Forms.Padding(0)
        Me.panStep4.Name = "panStep4"
        Me.panStep4.Size = New System.Drawing.Size(580, 47)
        Me.panStep4.TabIndex = 15
        Me.panStep4.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.panStep4Sub)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.rdoStep4B)
        Me.Panel4.Controls.Add(Me.rdoStep4A)
        Me.Panel4.Location = New System.Drawing.Point(-1, 69)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(580, 225)
        Me.Panel4.TabIndex = 6
        '
        'panStep4Sub
        '
        Me.panStep4Sub.Controls.Add(Me.comBlock)
        Me.panStep4Sub.Controls.Add(Me.comFAT)
        Me.panStep4Sub.Controls.Add(Me.txtVolume)
        Me.panStep4Sub.Controls.Add(Me.chkFileAdd)
        Me.panStep4Sub.Controls.Add(Me.chkQuick)
        Me.panStep4Sub.Controls.Add(Me.Label11)
        Me.panStep4Sub.Controls.Add(Me.Label12)
        Me.panStep4Sub.Controls.Add(Me.Label15)
        Me.panStep4Sub.Location = New System.Drawing.Point(77, 89)
        Me.panStep4Sub.Name = "panStep4Sub"
        Me.panStep4Sub.Size = New System.Drawing.Size(383, 106)
        Me.panStep4Sub.TabIndex = 26
        '
        'comBlock
        '
        Me.comBlock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comBlock.FormattingEnabled = True
        Me.comBlock.Items.AddRange(New Object() {"기본값", "512", "1024", "2048", "4096", "8192", "16K", "32K", "64K"})
        Me.comBlock.Location = New System.Drawing.Point(163, 30)
        Me.comBlock.Name = "comBlock"
        Me.comBlock.Size = New System.Drawing.Size(200, 20)
        Me.comBlock.TabIndex = 33
        '
        'comFAT
        '
        Me.comFAT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comFAT.FormattingEnabled = True
        Me.comFAT.Items.AddRange(New Object() {"NTFS", "exFAT"})
        Me.comFAT.Location = New System.Drawing.Point(163, 4)
        Me.comFAT.Name = "comFAT"
        Me.comFAT.Size = New System.Drawing.Size(200, 20)
        Me.comFAT.TabIndex = 32
        '
        'txtVolume
        '
        Me.txtVolume.Location = New System.Drawing.Point(163, 56)
        Me.txtVolume.Name = "txtVolume"
        Me.txtVolume.Size = New System.Drawing.Size(200, 21)
        Me.txtVolume.TabIndex = 31
        Me.txtVolume.Text = "새 볼륨"
        '
        'chkFileAdd
        '
        Me.chkFileAdd.AutoSize = True
        Me.chkFileAdd.Enabled = False
        Me.chkFileAdd.Location = New System.Drawing.Point(197, 84)
        Me.chkFileAdd.Name = "chkFileAdd"
        Me.chkFileAdd.Size = New System.Drawing.Size(166, 16)
        Me.chkFileAdd.TabIndex = 30
        Me.chkFileAdd.Text = "파일 및 폴더 압축 사용(&E)"
        Me.chkFileAdd.UseVisualStyleBackColor = True
        '
        'chkQuick
        '
        Me.chkQuick.AutoSize = True
        Me.chkQuick.Checked = True
        Me.chkQuick.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkQuick.Location = New System.Drawing.Point(16, 84)
        Me.chkQuick.Name = "chkQuick"
        Me.chkQuick.Size = New System.Drawing.Size(122, 16)
        Me.chkQuick.TabIndex = 29
        Me.chkQuick.Text = "빠른 포맷 실행(&P)"
        Me.chkQuick.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(14, 36)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(107, 14)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "할당 단위 크기(&A):"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(14, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(90, 12)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "파일 시스템(&F):"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(14, 56)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(91, 12)
        Me.Label15.TabIndex = 26
        Me.Label15.Text = "볼륨 레이블(&V):"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(54, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(417, 12)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "이 볼륨을 포맷할 것인지 선택하고 포맷할 경우 사용할 설정을 선택하십시오."
        '
        'rdoStep4B
        '
        Me.rdoStep4B.AutoSize = True
        Me.rdoStep4B.Checked = True
        Me.rdoStep4B.Location = New System.Drawing.Point(56, 67)
        Me.rdoStep4B.Name = "rdoStep4B"
        Me.rdoStep4B.Size = New System.Drawing.Size(206, 16)
        Me.rdoStep4B.TabIndex = 13
        Me.rdoStep4B.TabStop = True
        Me.rdoStep4B.Text = "이 볼륨을 다음 설정으로 포맷(&O):"
        Me.rdoStep4B.UseVisualStyleBackColor = True
        '
        'rdoStep4A
        '
        Me.rdoStep4A.AutoSize = True
        Me.rdoStep4A.Location = New System.Drawing.Point(56, 43)
        Me.rdoStep4A.Name = "rdoStep4A"
        Me.rdoStep4A.Size = New System.Drawing.Size(177, 16)
        Me.rdoStep4A.TabIndex = 12
        Me.rdoStep4A.Text = "이 볼륨을 포맷하지 않음(&D):"
        Me.rdoStep4A.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(54, 36)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(309, 12)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "이 파티션에 데이터를 저장하려면 먼저 포맷해야 합니다."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label9.Location = New System.Drawing.Point(27, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(75, 12)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "파티션 포맷"
        '
        'panStep5
        '
        Me.panStep5.BackColor = System.Drawing.Color.White
        Me.panStep5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panStep5.Controls.Add(Me.lstResult)
        Me.panStep5.Controls.Add(Me.Label18)
        Me.panStep5.Controls.Add(Me.Label16)
        Me.panStep5.Controls.Add(Me.PictureBox2)
        Me.panStep5.Controls.Add(Me.Label17)
        Me.panStep5.Location = New System.Drawing.Point(11, 248)
        Me.panStep5.Margin = New System.Windows.Forms.Padding(0)
        Me.panStep5.Name = "panStep5"
        Me.panStep5.Size = New System.Drawing.Size(580, 40)
        Me.panStep5.TabIndex = 16
        Me.panStep5.Visible = False
        '
        'lstResult
        '
        Me.lstResult.FormattingEnabled = True
        Me.lstResult.ItemHeight = 12
        Me.lstResult.Location = New System.Drawing.Point(190, 110)
        Me.lstResult.Name = "lstResult"
        Me.lstResult.Size = New System.Drawing.Size(330, 100)
        Me.lstResult.TabIndex = 5
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(188, 224)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(237, 12)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "마법사를 끝내려면 [마침]을 클릭하십시오."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(187, 71)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(229, 36)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "단순 볼륨 만들기 마법사를 완료했습니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "선택한 설정은 다음과 같습니다."
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(158, 294)
        Me.PictureBox2.TabIndex = 3
        Me.PictureBox2.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label17.Location = New System.Drawing.Point(187, 26)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(236, 16)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "단순 볼륨 만들기 마법사 완료"
        '
        'frmDiskmgrVol1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(579, 343)
        Me.Controls.Add(Me.panStep5)
        Me.Controls.Add(Me.panStep4)
        Me.Controls.Add(Me.panStep3)
        Me.Controls.Add(Me.panStep1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.panStep2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDiskmgrVol1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "단순 볼륨 만들기 마법사"
        Me.panStep2.ResumeLayout(False)
        Me.panStep2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.panStep1.ResumeLayout(False)
        Me.panStep1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panStep3.ResumeLayout(False)
        Me.panStep3.PerformLayout()
        Me.panStep3Sub.ResumeLayout(False)
        Me.panStep3Sub.PerformLayout()
        Me.panStep4.ResumeLayout(False)
        Me.panStep4.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.panStep4Sub.ResumeLayout(False)
        Me.panStep4Sub.PerformLayout()
        Me.panStep5.ResumeLayout(False)
        Me.panStep5.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panStep2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents panStep1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblSize1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblSize2 As System.Windows.Forms.Label
    Friend WithEvents txtSize3 As System.Windows.Forms.TextBox
    Friend WithEvents panStep3 As System.Windows.Forms.Panel
    Friend WithEvents panStep3Sub As System.Windows.Forms.Panel
    Friend WithEvents btnStep2 As System.Windows.Forms.Button
    Friend WithEvents rdoStep2C As System.Windows.Forms.RadioButton
    Friend WithEvents rdoStep2B As System.Windows.Forms.RadioButton
    Friend WithEvents rdoStep2A As System.Windows.Forms.RadioButton
    Friend WithEvents txtStep2 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents comDrive As System.Windows.Forms.ComboBox
    Friend WithEvents panStep4 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents rdoStep4B As System.Windows.Forms.RadioButton
    Friend WithEvents rdoStep4A As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents panStep5 As System.Windows.Forms.Panel
    Friend WithEvents lstResult As System.Windows.Forms.ListBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents panStep4Sub As System.Windows.Forms.Panel
    Friend WithEvents comBlock As System.Windows.Forms.ComboBox
    Friend WithEvents comFAT As System.Windows.Forms.ComboBox
    Friend WithEvents txtVolume As System.Windows.Forms.TextBox
    Friend WithEvents chkFileAdd As System.Windows.Forms.CheckBox
    Friend WithEvents chkQuick As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
End Class
