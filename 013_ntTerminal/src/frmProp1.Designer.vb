<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProp1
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProp1))
        Me.tabMain = New System.Windows.Forms.TabControl()
        Me.tabP1 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnP1Basic = New System.Windows.Forms.Button()
        Me.btnP1Sel = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chkP16 = New System.Windows.Forms.CheckBox()
        Me.comP15 = New System.Windows.Forms.ComboBox()
        Me.lblP15A = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.comP14 = New System.Windows.Forms.ComboBox()
        Me.lblP14A = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtP13 = New System.Windows.Forms.TextBox()
        Me.lblP12 = New System.Windows.Forms.Label()
        Me.lblP11 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tabP2 = New System.Windows.Forms.TabPage()
        Me.chkP27 = New System.Windows.Forms.CheckBox()
        Me.panP22 = New System.Windows.Forms.Panel()
        Me.txtP26 = New System.Windows.Forms.TextBox()
        Me.txtP25 = New System.Windows.Forms.TextBox()
        Me.txtP24 = New System.Windows.Forms.TextBox()
        Me.txtP23 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.rdoP22 = New System.Windows.Forms.RadioButton()
        Me.rdoP21 = New System.Windows.Forms.RadioButton()
        Me.tabP3 = New System.Windows.Forms.TabPage()
        Me.panP35 = New System.Windows.Forms.Panel()
        Me.rdoP37 = New System.Windows.Forms.RadioButton()
        Me.rdoP36 = New System.Windows.Forms.RadioButton()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.chkP35 = New System.Windows.Forms.CheckBox()
        Me.panP33 = New System.Windows.Forms.Panel()
        Me.comP34 = New System.Windows.Forms.ComboBox()
        Me.comP33 = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.panP31 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.comP32 = New System.Windows.Forms.ComboBox()
        Me.chkP31 = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.tabP4 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.panP43 = New System.Windows.Forms.Panel()
        Me.txtP45 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtP44 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.rdoP43 = New System.Windows.Forms.RadioButton()
        Me.rdoP42 = New System.Windows.Forms.RadioButton()
        Me.rdoP41 = New System.Windows.Forms.RadioButton()
        Me.tabP5 = New System.Windows.Forms.TabPage()
        Me.panP53 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rdoP56 = New System.Windows.Forms.RadioButton()
        Me.rdoP55 = New System.Windows.Forms.RadioButton()
        Me.chkP54 = New System.Windows.Forms.CheckBox()
        Me.rdoP53 = New System.Windows.Forms.RadioButton()
        Me.rdoP52 = New System.Windows.Forms.RadioButton()
        Me.rdoP51 = New System.Windows.Forms.RadioButton()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.tabP6 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.clstP64 = New System.Windows.Forms.CheckedListBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.nupdownP63 = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.comP62 = New System.Windows.Forms.ComboBox()
        Me.chkP61 = New System.Windows.Forms.CheckBox()
        Me.tabP7 = New System.Windows.Forms.TabPage()
        Me.nupdownP74 = New System.Windows.Forms.NumericUpDown()
        Me.rdoP73 = New System.Windows.Forms.RadioButton()
        Me.rdoP72 = New System.Windows.Forms.RadioButton()
        Me.comP71 = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.tabP8 = New System.Windows.Forms.TabPage()
        Me.btnStep2High = New System.Windows.Forms.Button()
        Me.btnStep5Eject = New System.Windows.Forms.Button()
        Me.btnStep5Add = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.dgStep5 = New System.Windows.Forms.DataGridView()
        Me.step5col1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.step5col2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.step5col3 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblStep5Order = New System.Windows.Forms.Label()
        Me.lvStep51 = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.tabMain.SuspendLayout()
        Me.tabP1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tabP2.SuspendLayout()
        Me.panP22.SuspendLayout()
        Me.tabP3.SuspendLayout()
        Me.panP35.SuspendLayout()
        Me.panP33.SuspendLayout()
        Me.panP31.SuspendLayout()
        Me.tabP4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.panP43.SuspendLayout()
        Me.tabP5.SuspendLayout()
        Me.panP53.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.tabP6.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.nupdownP63, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.tabP7.SuspendLayout()
        CType(Me.nupdownP74, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabP8.SuspendLayout()
        CType(Me.dgStep5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabMain
        '
        Me.tabMain.Controls.Add(Me.tabP1)
        Me.tabMain.Controls.Add(Me.tabP2)
        Me.tabMain.Controls.Add(Me.tabP3)
        Me.tabMain.Controls.Add(Me.tabP4)
        Me.tabMain.Controls.Add(Me.tabP5)
        Me.tabMain.Controls.Add(Me.tabP6)
        Me.tabMain.Controls.Add(Me.tabP7)
        Me.tabMain.Controls.Add(Me.tabP8)
        Me.tabMain.Location = New System.Drawing.Point(13, 13)
        Me.tabMain.Multiline = True
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(474, 393)
        Me.tabMain.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.tabMain.TabIndex = 0
        '
        'tabP1
        '
        Me.tabP1.Controls.Add(Me.GroupBox1)
        Me.tabP1.Controls.Add(Me.txtP13)
        Me.tabP1.Controls.Add(Me.lblP12)
        Me.tabP1.Controls.Add(Me.lblP11)
        Me.tabP1.Controls.Add(Me.Label3)
        Me.tabP1.Controls.Add(Me.Label2)
        Me.tabP1.Controls.Add(Me.Label1)
        Me.tabP1.Location = New System.Drawing.Point(4, 38)
        Me.tabP1.Name = "tabP1"
        Me.tabP1.Padding = New System.Windows.Forms.Padding(3)
        Me.tabP1.Size = New System.Drawing.Size(466, 351)
        Me.tabP1.TabIndex = 0
        Me.tabP1.Text = "일반"
        Me.tabP1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnP1Basic)
        Me.GroupBox1.Controls.Add(Me.btnP1Sel)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.chkP16)
        Me.GroupBox1.Controls.Add(Me.comP15)
        Me.GroupBox1.Controls.Add(Me.lblP15A)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.comP14)
        Me.GroupBox1.Controls.Add(Me.lblP14A)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 79)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(439, 257)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "보안"
        '
        'btnP1Basic
        '
        Me.btnP1Basic.Location = New System.Drawing.Point(160, 220)
        Me.btnP1Basic.Name = "btnP1Basic"
        Me.btnP1Basic.Size = New System.Drawing.Size(75, 23)
        Me.btnP1Basic.TabIndex = 13
        Me.btnP1Basic.Text = "기본값(&D)"
        Me.btnP1Basic.UseVisualStyleBackColor = True
        '
        'btnP1Sel
        '
        Me.btnP1Sel.Location = New System.Drawing.Point(27, 220)
        Me.btnP1Sel.Name = "btnP1Sel"
        Me.btnP1Sel.Size = New System.Drawing.Size(75, 23)
        Me.btnP1Sel.TabIndex = 12
        Me.btnP1Sel.Text = "선택(&C)"
        Me.btnP1Sel.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(25, 197)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(92, 12)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "인증서:"
        '
        'chkP16
        '
        Me.chkP16.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkP16.Location = New System.Drawing.Point(15, 151)
        Me.chkP16.Name = "chkP16"
        Me.chkP16.Size = New System.Drawing.Size(415, 33)
        Me.chkP16.TabIndex = 11
        Me.chkP16.Text = "네트워크 수준 인증을 사용하여 원격 데스크톱을 실행하는 컴퓨터에서만 연결 허용(&L)"
        Me.chkP16.UseVisualStyleBackColor = True
        '
        'comP15
        '
        Me.comP15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comP15.FormattingEnabled = True
        Me.comP15.Items.AddRange(New Object() {"낮음", "클라이언트 호환 가능", "높음", "FIPS 규격"})
        Me.comP15.Location = New System.Drawing.Point(193, 80)
        Me.comP15.Name = "comP15"
        Me.comP15.Size = New System.Drawing.Size(231, 20)
        Me.comP15.TabIndex = 10
        '
        'lblP15A
        '
        Me.lblP15A.Location = New System.Drawing.Point(11, 105)
        Me.lblP15A.Name = "lblP15A"
        Me.lblP15A.Size = New System.Drawing.Size(401, 43)
        Me.lblP15A.TabIndex = 9
        Me.lblP15A.Text = "클라이언트와 서버 간에 받은 모든 데이터는 클라이언트가 지원하는 최대키 강도를 기반으로 하는 암호화로 " & _
            "보호됩니다."
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(11, 83)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(92, 12)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "암호화 수준(&E):"
        '
        'comP14
        '
        Me.comP14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comP14.FormattingEnabled = True
        Me.comP14.Items.AddRange(New Object() {"RDP 보안 계층", "협상", "SSL(TLS 1.0)"})
        Me.comP14.Location = New System.Drawing.Point(193, 15)
        Me.comP14.Name = "comP14"
        Me.comP14.Size = New System.Drawing.Size(231, 20)
        Me.comP14.TabIndex = 7
        '
        'lblP14A
        '
        Me.lblP14A.Location = New System.Drawing.Point(11, 40)
        Me.lblP14A.Name = "lblP14A"
        Me.lblP14A.Size = New System.Drawing.Size(401, 37)
        Me.lblP14A.TabIndex = 6
        Me.lblP14A.Text = "클라이언트에서 지원하는 가장 안전한 보안 계층을 사용합니다. 지원되면 SSL(TLS 1.0)을 사용합니다."
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(11, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 12)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "보안 계층(&S):"
        '
        'txtP13
        '
        Me.txtP13.Location = New System.Drawing.Point(115, 52)
        Me.txtP13.Name = "txtP13"
        Me.txtP13.Size = New System.Drawing.Size(328, 21)
        Me.txtP13.TabIndex = 5
        '
        'lblP12
        '
        Me.lblP12.Location = New System.Drawing.Point(97, 35)
        Me.lblP12.Name = "lblP12"
        Me.lblP12.Size = New System.Drawing.Size(285, 12)
        Me.lblP12.TabIndex = 4
        Me.lblP12.Text = "유형:"
        '
        'lblP11
        '
        Me.lblP11.Location = New System.Drawing.Point(97, 15)
        Me.lblP11.Name = "lblP11"
        Me.lblP11.Size = New System.Drawing.Size(285, 12)
        Me.lblP11.TabIndex = 3
        Me.lblP11.Text = "유형:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "설명(&O):"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "전송:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "유형:"
        '
        'tabP2
        '
        Me.tabP2.Controls.Add(Me.chkP27)
        Me.tabP2.Controls.Add(Me.panP22)
        Me.tabP2.Controls.Add(Me.rdoP22)
        Me.tabP2.Controls.Add(Me.rdoP21)
        Me.tabP2.Location = New System.Drawing.Point(4, 21)
        Me.tabP2.Name = "tabP2"
        Me.tabP2.Padding = New System.Windows.Forms.Padding(3)
        Me.tabP2.Size = New System.Drawing.Size(466, 368)
        Me.tabP2.TabIndex = 1
        Me.tabP2.Text = "로그온 설정"
        Me.tabP2.UseVisualStyleBackColor = True
        '
        'chkP27
        '
        Me.chkP27.AutoSize = True
        Me.chkP27.Location = New System.Drawing.Point(42, 240)
        Me.chkP27.Name = "chkP27"
        Me.chkP27.Size = New System.Drawing.Size(124, 16)
        Me.chkP27.TabIndex = 3
        Me.chkP27.Text = "항상 암호 확인(&W)"
        Me.chkP27.UseVisualStyleBackColor = True
        '
        'panP22
        '
        Me.panP22.Controls.Add(Me.txtP26)
        Me.panP22.Controls.Add(Me.txtP25)
        Me.panP22.Controls.Add(Me.txtP24)
        Me.panP22.Controls.Add(Me.txtP23)
        Me.panP22.Controls.Add(Me.Label12)
        Me.panP22.Controls.Add(Me.Label11)
        Me.panP22.Controls.Add(Me.Label10)
        Me.panP22.Controls.Add(Me.Label9)
        Me.panP22.Enabled = False
        Me.panP22.Location = New System.Drawing.Point(53, 94)
        Me.panP22.Name = "panP22"
        Me.panP22.Size = New System.Drawing.Size(393, 106)
        Me.panP22.TabIndex = 2
        '
        'txtP26
        '
        Me.txtP26.Location = New System.Drawing.Point(145, 76)
        Me.txtP26.Name = "txtP26"
        Me.txtP26.Size = New System.Drawing.Size(245, 21)
        Me.txtP26.TabIndex = 7
        '
        'txtP25
        '
        Me.txtP25.Location = New System.Drawing.Point(145, 53)
        Me.txtP25.Name = "txtP25"
        Me.txtP25.Size = New System.Drawing.Size(245, 21)
        Me.txtP25.TabIndex = 6
        '
        'txtP24
        '
        Me.txtP24.Location = New System.Drawing.Point(145, 29)
        Me.txtP24.Name = "txtP24"
        Me.txtP24.Size = New System.Drawing.Size(245, 21)
        Me.txtP24.TabIndex = 5
        '
        'txtP23
        '
        Me.txtP23.Location = New System.Drawing.Point(145, 6)
        Me.txtP23.Name = "txtP23"
        Me.txtP23.Size = New System.Drawing.Size(245, 21)
        Me.txtP23.TabIndex = 4
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(15, 79)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 12)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "암호 확인(&O):"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(15, 56)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 12)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "암호(&P):"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(15, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 12)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "도메인(&D):"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(15, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(91, 12)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "사용자 이름(&U):"
        '
        'rdoP22
        '
        Me.rdoP22.AutoSize = True
        Me.rdoP22.Location = New System.Drawing.Point(42, 72)
        Me.rdoP22.Name = "rdoP22"
        Me.rdoP22.Size = New System.Drawing.Size(188, 16)
        Me.rdoP22.TabIndex = 1
        Me.rdoP22.Text = "항상 다음 로그온 정보 사용(&L)"
        Me.rdoP22.UseVisualStyleBackColor = True
        '
        'rdoP21
        '
        Me.rdoP21.AutoSize = True
        Me.rdoP21.Checked = True
        Me.rdoP21.Location = New System.Drawing.Point(42, 36)
        Me.rdoP21.Name = "rdoP21"
        Me.rdoP21.Size = New System.Drawing.Size(250, 16)
        Me.rdoP21.TabIndex = 0
        Me.rdoP21.TabStop = True
        Me.rdoP21.Text = "클라이언트가 제공한 로그온 정보 사용(&C)"
        Me.rdoP21.UseVisualStyleBackColor = True
        '
        'tabP3
        '
        Me.tabP3.Controls.Add(Me.panP35)
        Me.tabP3.Controls.Add(Me.Label17)
        Me.tabP3.Controls.Add(Me.chkP35)
        Me.tabP3.Controls.Add(Me.panP33)
        Me.tabP3.Controls.Add(Me.panP31)
        Me.tabP3.Controls.Add(Me.chkP31)
        Me.tabP3.Controls.Add(Me.Label13)
        Me.tabP3.Controls.Add(Me.ShapeContainer1)
        Me.tabP3.Location = New System.Drawing.Point(4, 21)
        Me.tabP3.Name = "tabP3"
        Me.tabP3.Size = New System.Drawing.Size(466, 368)
        Me.tabP3.TabIndex = 2
        Me.tabP3.Text = "세션"
        Me.tabP3.UseVisualStyleBackColor = True
        '
        'panP35
        '
        Me.panP35.Controls.Add(Me.rdoP37)
        Me.panP35.Controls.Add(Me.rdoP36)
        Me.panP35.Enabled = False
        Me.panP35.Location = New System.Drawing.Point(26, 234)
        Me.panP35.Name = "panP35"
        Me.panP35.Size = New System.Drawing.Size(363, 51)
        Me.panP35.TabIndex = 9
        '
        'rdoP37
        '
        Me.rdoP37.AutoSize = True
        Me.rdoP37.Location = New System.Drawing.Point(13, 28)
        Me.rdoP37.Name = "rdoP37"
        Me.rdoP37.Size = New System.Drawing.Size(106, 16)
        Me.rdoP37.TabIndex = 1
        Me.rdoP37.Text = "세션 끝내기(&N)"
        Me.rdoP37.UseVisualStyleBackColor = True
        '
        'rdoP36
        '
        Me.rdoP36.AutoSize = True
        Me.rdoP36.Checked = True
        Me.rdoP36.Location = New System.Drawing.Point(13, 6)
        Me.rdoP36.Name = "rdoP36"
        Me.rdoP36.Size = New System.Drawing.Size(145, 16)
        Me.rdoP36.TabIndex = 0
        Me.rdoP36.TabStop = True
        Me.rdoP36.Text = "세션과의 연결 끊기(&D)"
        Me.rdoP36.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(38, 219)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(229, 12)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "세션 제한에 도달하거나 연결이 끊어지면:"
        '
        'chkP35
        '
        Me.chkP35.AutoSize = True
        Me.chkP35.Location = New System.Drawing.Point(16, 197)
        Me.chkP35.Name = "chkP35"
        Me.chkP35.Size = New System.Drawing.Size(134, 16)
        Me.chkP35.TabIndex = 7
        Me.chkP35.Text = "사용자 설정 무시(&V)"
        Me.chkP35.UseVisualStyleBackColor = True
        '
        'panP33
        '
        Me.panP33.Controls.Add(Me.comP34)
        Me.panP33.Controls.Add(Me.comP33)
        Me.panP33.Controls.Add(Me.Label16)
        Me.panP33.Controls.Add(Me.Label15)
        Me.panP33.Enabled = False
        Me.panP33.Location = New System.Drawing.Point(13, 130)
        Me.panP33.Name = "panP33"
        Me.panP33.Size = New System.Drawing.Size(447, 60)
        Me.panP33.TabIndex = 6
        '
        'comP34
        '
        Me.comP34.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comP34.FormattingEnabled = True
        Me.comP34.Items.AddRange(New Object() {"안 함", "1 분", "5 분", "10 분", "15 분", "30 분", "1 시간", "2 시간", "3 시간", "6 시간", "8 시간", "12 시간", "16 시간", "1 일", "2 일", "3 일", "4 일", "5 일"})
        Me.comP34.Location = New System.Drawing.Point(206, 30)
        Me.comP34.Name = "comP34"
        Me.comP34.Size = New System.Drawing.Size(228, 20)
        Me.comP34.TabIndex = 7
        '
        'comP33
        '
        Me.comP33.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comP33.FormattingEnabled = True
        Me.comP33.Items.AddRange(New Object() {"안 함", "1 분", "5 분", "10 분", "15 분", "30 분", "1 시간", "2 시간", "3 시간", "6 시간", "8 시간", "12 시간", "16 시간", "1 일", "2 일", "3 일", "4 일", "5 일"})
        Me.comP33.Location = New System.Drawing.Point(206, 4)
        Me.comP33.Name = "comP33"
        Me.comP33.Size = New System.Drawing.Size(228, 20)
        Me.comP33.TabIndex = 6
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(24, 33)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(102, 12)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "유휴 세션 제한(I):"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(24, 7)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(108, 12)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "활성 세션 제한(C):"
        '
        'panP31
        '
        Me.panP31.Controls.Add(Me.Label14)
        Me.panP31.Controls.Add(Me.comP32)
        Me.panP31.Enabled = False
        Me.panP31.Location = New System.Drawing.Point(16, 79)
        Me.panP31.Name = "panP31"
        Me.panP31.Size = New System.Drawing.Size(447, 31)
        Me.panP31.TabIndex = 5
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(24, 7)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(147, 12)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "연결 끊긴 세션 끝내기(&E):"
        '
        'comP32
        '
        Me.comP32.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comP32.FormattingEnabled = True
        Me.comP32.Items.AddRange(New Object() {"안 함", "1 분", "5 분", "10 분", "15 분", "30 분", "1 시간", "2 시간", "3 시간", "6 시간", "8 시간", "12 시간", "16 시간", "1 일", "2 일", "3 일", "4 일", "5 일"})
        Me.comP32.Location = New System.Drawing.Point(203, 4)
        Me.comP32.Name = "comP32"
        Me.comP32.Size = New System.Drawing.Size(228, 20)
        Me.comP32.TabIndex = 4
        '
        'chkP31
        '
        Me.chkP31.AutoSize = True
        Me.chkP31.Location = New System.Drawing.Point(16, 61)
        Me.chkP31.Name = "chkP31"
        Me.chkP31.Size = New System.Drawing.Size(135, 16)
        Me.chkP31.TabIndex = 2
        Me.chkP31.Text = "사용자 설정 무시(&O)"
        Me.chkP31.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(14, 13)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(442, 26)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "이 탭을 사용하여 원격 데스크톱 세션 호스트 서버 제한 시간 및 다시 연결 설정을 설정하십시오."
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape3, Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(466, 368)
        Me.ShapeContainer1.TabIndex = 1
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape3
        '
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 13
        Me.LineShape3.X2 = 453
        Me.LineShape3.Y1 = 288
        Me.LineShape3.Y2 = 288
        '
        'LineShape2
        '
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 13
        Me.LineShape2.X2 = 453
        Me.LineShape2.Y1 = 122
        Me.LineShape2.Y2 = 122
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 10
        Me.LineShape1.X2 = 450
        Me.LineShape1.Y1 = 46
        Me.LineShape1.Y2 = 46
        '
        'tabP4
        '
        Me.tabP4.Controls.Add(Me.GroupBox2)
        Me.tabP4.Location = New System.Drawing.Point(4, 21)
        Me.tabP4.Name = "tabP4"
        Me.tabP4.Size = New System.Drawing.Size(466, 368)
        Me.tabP4.TabIndex = 3
        Me.tabP4.Text = "환경"
        Me.tabP4.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.panP43)
        Me.GroupBox2.Controls.Add(Me.rdoP43)
        Me.GroupBox2.Controls.Add(Me.rdoP42)
        Me.GroupBox2.Controls.Add(Me.rdoP41)
        Me.GroupBox2.Location = New System.Drawing.Point(22, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(424, 298)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "초기화 프로그램"
        '
        'panP43
        '
        Me.panP43.Controls.Add(Me.txtP45)
        Me.panP43.Controls.Add(Me.Label19)
        Me.panP43.Controls.Add(Me.txtP44)
        Me.panP43.Controls.Add(Me.Label18)
        Me.panP43.Enabled = False
        Me.panP43.Location = New System.Drawing.Point(21, 138)
        Me.panP43.Name = "panP43"
        Me.panP43.Size = New System.Drawing.Size(397, 103)
        Me.panP43.TabIndex = 4
        '
        'txtP45
        '
        Me.txtP45.Location = New System.Drawing.Point(40, 72)
        Me.txtP45.Name = "txtP45"
        Me.txtP45.Size = New System.Drawing.Size(354, 21)
        Me.txtP45.TabIndex = 3
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(38, 57)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(79, 12)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "시작 위치(&T):"
        '
        'txtP44
        '
        Me.txtP44.Location = New System.Drawing.Point(40, 33)
        Me.txtP44.Name = "txtP44"
        Me.txtP44.Size = New System.Drawing.Size(354, 21)
        Me.txtP44.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(38, 18)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(175, 12)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "프로그램 경로 및 파일 이름(&P):"
        '
        'rdoP43
        '
        Me.rdoP43.AutoSize = True
        Me.rdoP43.Location = New System.Drawing.Point(21, 116)
        Me.rdoP43.Name = "rdoP43"
        Me.rdoP43.Size = New System.Drawing.Size(245, 16)
        Me.rdoP43.TabIndex = 3
        Me.rdoP43.TabStop = True
        Me.rdoP43.Text = "사용자 로그온 시 다음 프로그램 시작(&S):"
        Me.rdoP43.UseVisualStyleBackColor = True
        '
        'rdoP42
        '
        Me.rdoP42.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.rdoP42.Checked = True
        Me.rdoP42.Location = New System.Drawing.Point(21, 67)
        Me.rdoP42.Name = "rdoP42"
        Me.rdoP42.Size = New System.Drawing.Size(382, 32)
        Me.rdoP42.TabIndex = 2
        Me.rdoP42.TabStop = True
        Me.rdoP42.Text = "사용자 프로필 및 원격 데스크톱 연결 또는 클라이언트에서 지정한 초기화 프로그램 실행(&R)"
        Me.rdoP42.UseVisualStyleBackColor = True
        '
        'rdoP41
        '
        Me.rdoP41.AutoSize = True
        Me.rdoP41.Location = New System.Drawing.Point(21, 30)
        Me.rdoP41.Name = "rdoP41"
        Me.rdoP41.Size = New System.Drawing.Size(365, 16)
        Me.rdoP41.TabIndex = 0
        Me.rdoP41.TabStop = True
        Me.rdoP41.Text = "초기화 프로그램 실행을 허용하지 않음, 항상 바탕 화면 표시(&D)"
        Me.rdoP41.UseVisualStyleBackColor = True
        '
        'tabP5
        '
        Me.tabP5.Controls.Add(Me.panP53)
        Me.tabP5.Controls.Add(Me.rdoP53)
        Me.tabP5.Controls.Add(Me.rdoP52)
        Me.tabP5.Controls.Add(Me.rdoP51)
        Me.tabP5.Controls.Add(Me.Label20)
        Me.tabP5.Location = New System.Drawing.Point(4, 21)
        Me.tabP5.Name = "tabP5"
        Me.tabP5.Size = New System.Drawing.Size(466, 368)
        Me.tabP5.TabIndex = 4
        Me.tabP5.Text = "원격 제어"
        Me.tabP5.UseVisualStyleBackColor = True
        '
        'panP53
        '
        Me.panP53.Controls.Add(Me.GroupBox3)
        Me.panP53.Controls.Add(Me.chkP54)
        Me.panP53.Enabled = False
        Me.panP53.Location = New System.Drawing.Point(18, 136)
        Me.panP53.Name = "panP53"
        Me.panP53.Size = New System.Drawing.Size(427, 115)
        Me.panP53.TabIndex = 14
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rdoP56)
        Me.GroupBox3.Controls.Add(Me.rdoP55)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 37)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(381, 67)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "제어 수준"
        '
        'rdoP56
        '
        Me.rdoP56.AutoSize = True
        Me.rdoP56.Location = New System.Drawing.Point(20, 42)
        Me.rdoP56.Name = "rdoP56"
        Me.rdoP56.Size = New System.Drawing.Size(128, 16)
        Me.rdoP56.TabIndex = 15
        Me.rdoP56.Text = "세션과 상호 작용(&I)"
        Me.rdoP56.UseVisualStyleBackColor = True
        '
        'rdoP55
        '
        Me.rdoP55.AutoSize = True
        Me.rdoP55.Checked = True
        Me.rdoP55.Location = New System.Drawing.Point(20, 20)
        Me.rdoP55.Name = "rdoP55"
        Me.rdoP55.Size = New System.Drawing.Size(93, 16)
        Me.rdoP55.TabIndex = 14
        Me.rdoP55.TabStop = True
        Me.rdoP55.Text = "세션 보기(&V)"
        Me.rdoP55.UseVisualStyleBackColor = True
        '
        'chkP54
        '
        Me.chkP54.AutoSize = True
        Me.chkP54.Checked = True
        Me.chkP54.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkP54.Location = New System.Drawing.Point(16, 15)
        Me.chkP54.Name = "chkP54"
        Me.chkP54.Size = New System.Drawing.Size(146, 16)
        Me.chkP54.TabIndex = 0
        Me.chkP54.Text = "사용자의 허가 필요(&R)"
        Me.chkP54.UseVisualStyleBackColor = True
        '
        'rdoP53
        '
        Me.rdoP53.AutoSize = True
        Me.rdoP53.Location = New System.Drawing.Point(18, 114)
        Me.rdoP53.Name = "rdoP53"
        Me.rdoP53.Size = New System.Drawing.Size(217, 16)
        Me.rdoP53.TabIndex = 13
        Me.rdoP53.Text = "다음 설정을 사용하여 원격 제어(&S):"
        Me.rdoP53.UseVisualStyleBackColor = True
        '
        'rdoP52
        '
        Me.rdoP52.AutoSize = True
        Me.rdoP52.Location = New System.Drawing.Point(18, 80)
        Me.rdoP52.Name = "rdoP52"
        Me.rdoP52.Size = New System.Drawing.Size(149, 16)
        Me.rdoP52.TabIndex = 12
        Me.rdoP52.Text = "원격 제어할 수 없음(&D)"
        Me.rdoP52.UseVisualStyleBackColor = True
        '
        'rdoP51
        '
        Me.rdoP51.AutoSize = True
        Me.rdoP51.Checked = True
        Me.rdoP51.Location = New System.Drawing.Point(18, 48)
        Me.rdoP51.Name = "rdoP51"
        Me.rdoP51.Size = New System.Drawing.Size(253, 16)
        Me.rdoP51.TabIndex = 11
        Me.rdoP51.TabStop = True
        Me.rdoP51.Text = "사용자 기본 설정을 사용하여 원격 제어(&U)"
        Me.rdoP51.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(16, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(429, 12)
        Me.Label20.TabIndex = 6
        Me.Label20.Text = "원격 제어를 사용하여 사용자 세션을 원격으로 제어하거나 확인할 수 있습니다."
        '
        'tabP6
        '
        Me.tabP6.Controls.Add(Me.GroupBox6)
        Me.tabP6.Controls.Add(Me.GroupBox5)
        Me.tabP6.Controls.Add(Me.GroupBox4)
        Me.tabP6.Location = New System.Drawing.Point(4, 21)
        Me.tabP6.Name = "tabP6"
        Me.tabP6.Size = New System.Drawing.Size(466, 368)
        Me.tabP6.TabIndex = 5
        Me.tabP6.Text = "클라이언트 설정"
        Me.tabP6.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.clstP64)
        Me.GroupBox6.Controls.Add(Me.Label22)
        Me.GroupBox6.Location = New System.Drawing.Point(13, 129)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(439, 207)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "리디렉션"
        '
        'clstP64
        '
        Me.clstP64.CheckOnClick = True
        Me.clstP64.ColumnWidth = 250
        Me.clstP64.FormattingEnabled = True
        Me.clstP64.Items.AddRange(New Object() {"드라이브", "Windows 프린터", "LPT 포트", "COM 포트", "클립보드", "오디오 및 비디오 재생", "오디오 녹음", "지원되는 플러그 앤 플레이 장치", "주 클라이언트 프린터를 기본값으로"})
        Me.clstP64.Location = New System.Drawing.Point(12, 39)
        Me.clstP64.MultiColumn = True
        Me.clstP64.Name = "clstP64"
        Me.clstP64.Size = New System.Drawing.Size(412, 148)
        Me.clstP64.TabIndex = 2
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(9, 22)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(101, 12)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "다음을 사용 안 함"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.nupdownP63)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Location = New System.Drawing.Point(13, 81)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(439, 42)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "모니터 설정"
        '
        'nupdownP63
        '
        Me.nupdownP63.Location = New System.Drawing.Point(270, 15)
        Me.nupdownP63.Name = "nupdownP63"
        Me.nupdownP63.Size = New System.Drawing.Size(70, 21)
        Me.nupdownP63.TabIndex = 1
        Me.nupdownP63.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(9, 19)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(153, 12)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "세션당 최대 모니터 수 제한"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.comP62)
        Me.GroupBox4.Controls.Add(Me.chkP61)
        Me.GroupBox4.Location = New System.Drawing.Point(13, 10)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(439, 65)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "색 농도"
        '
        'comP62
        '
        Me.comP62.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comP62.FormattingEnabled = True
        Me.comP62.Items.AddRange(New Object() {"픽셀당 15비트", "픽셀당 16비트", "픽셀당 24비트", "픽셀당 32비트"})
        Me.comP62.Location = New System.Drawing.Point(29, 39)
        Me.comP62.Name = "comP62"
        Me.comP62.Size = New System.Drawing.Size(121, 20)
        Me.comP62.TabIndex = 12
        '
        'chkP61
        '
        Me.chkP61.AutoSize = True
        Me.chkP61.Checked = True
        Me.chkP61.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkP61.Location = New System.Drawing.Point(8, 17)
        Me.chkP61.Name = "chkP61"
        Me.chkP61.Size = New System.Drawing.Size(141, 16)
        Me.chkP61.TabIndex = 11
        Me.chkP61.Text = "최대 색 농도 제한(&M)"
        Me.chkP61.UseVisualStyleBackColor = True
        '
        'tabP7
        '
        Me.tabP7.Controls.Add(Me.nupdownP74)
        Me.tabP7.Controls.Add(Me.rdoP73)
        Me.tabP7.Controls.Add(Me.rdoP72)
        Me.tabP7.Controls.Add(Me.comP71)
        Me.tabP7.Controls.Add(Me.Label24)
        Me.tabP7.Controls.Add(Me.Label23)
        Me.tabP7.Location = New System.Drawing.Point(4, 38)
        Me.tabP7.Name = "tabP7"
        Me.tabP7.Size = New System.Drawing.Size(466, 351)
        Me.tabP7.TabIndex = 6
        Me.tabP7.Text = "네트워크 어댑터"
        Me.tabP7.UseVisualStyleBackColor = True
        '
        'nupdownP74
        '
        Me.nupdownP74.Enabled = False
        Me.nupdownP74.Location = New System.Drawing.Point(205, 139)
        Me.nupdownP74.Name = "nupdownP74"
        Me.nupdownP74.Size = New System.Drawing.Size(148, 21)
        Me.nupdownP74.TabIndex = 10
        '
        'rdoP73
        '
        Me.rdoP73.AutoSize = True
        Me.rdoP73.Location = New System.Drawing.Point(20, 139)
        Me.rdoP73.Name = "rdoP73"
        Me.rdoP73.Size = New System.Drawing.Size(112, 16)
        Me.rdoP73.TabIndex = 9
        Me.rdoP73.Text = "최대 연결 수(&M)"
        Me.rdoP73.UseVisualStyleBackColor = True
        '
        'rdoP72
        '
        Me.rdoP72.AutoSize = True
        Me.rdoP72.Checked = True
        Me.rdoP72.Location = New System.Drawing.Point(20, 113)
        Me.rdoP72.Name = "rdoP72"
        Me.rdoP72.Size = New System.Drawing.Size(105, 16)
        Me.rdoP72.TabIndex = 8
        Me.rdoP72.TabStop = True
        Me.rdoP72.Text = "무제한 연결(&U)"
        Me.rdoP72.UseVisualStyleBackColor = True
        '
        'comP71
        '
        Me.comP71.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comP71.FormattingEnabled = True
        Me.comP71.Items.AddRange(New Object() {"이 프로토콜로 구성된 모든 네트워크 어댑터", "Intel(R) 82567V-2 GigaBit network Connection", "Realtek PCIs GBE Family Controller"})
        Me.comP71.Location = New System.Drawing.Point(20, 72)
        Me.comP71.Name = "comP71"
        Me.comP71.Size = New System.Drawing.Size(424, 20)
        Me.comP71.TabIndex = 7
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(18, 57)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(116, 12)
        Me.Label24.TabIndex = 6
        Me.Label24.Text = "네트워크 어댑터(&N):"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(18, 16)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(436, 36)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "다음 네트워크 어댑터는 선택한 전송 종류와 호환됩니다. 사용할 네트워크 어댑터를 선택하십시오."
        '
        'tabP8
        '
        Me.tabP8.Controls.Add(Me.btnStep2High)
        Me.tabP8.Controls.Add(Me.btnStep5Eject)
        Me.tabP8.Controls.Add(Me.btnStep5Add)
        Me.tabP8.Controls.Add(Me.Label25)
        Me.tabP8.Controls.Add(Me.dgStep5)
        Me.tabP8.Controls.Add(Me.Label26)
        Me.tabP8.Controls.Add(Me.lblStep5Order)
        Me.tabP8.Controls.Add(Me.lvStep51)
        Me.tabP8.Location = New System.Drawing.Point(4, 38)
        Me.tabP8.Name = "tabP8"
        Me.tabP8.Size = New System.Drawing.Size(466, 351)
        Me.tabP8.TabIndex = 7
        Me.tabP8.Text = "보안"
        Me.tabP8.UseVisualStyleBackColor = True
        '
        'btnStep2High
        '
        Me.btnStep2High.Enabled = False
        Me.btnStep2High.Location = New System.Drawing.Point(374, 308)
        Me.btnStep2High.Name = "btnStep2High"
        Me.btnStep2High.Size = New System.Drawing.Size(75, 23)
        Me.btnStep2High.TabIndex = 88
        Me.btnStep2High.Text = "고급(&V)..."
        Me.btnStep2High.UseVisualStyleBackColor = True
        '
        'btnStep5Eject
        '
        Me.btnStep5Eject.Enabled = False
        Me.btnStep5Eject.Location = New System.Drawing.Point(374, 136)
        Me.btnStep5Eject.Name = "btnStep5Eject"
        Me.btnStep5Eject.Size = New System.Drawing.Size(75, 23)
        Me.btnStep5Eject.TabIndex = 87
        Me.btnStep5Eject.Text = "제거(&R)"
        Me.btnStep5Eject.UseVisualStyleBackColor = True
        '
        'btnStep5Add
        '
        Me.btnStep5Add.Location = New System.Drawing.Point(293, 136)
        Me.btnStep5Add.Name = "btnStep5Add"
        Me.btnStep5Add.Size = New System.Drawing.Size(75, 23)
        Me.btnStep5Add.TabIndex = 86
        Me.btnStep5Add.Text = "추가(&D)..."
        Me.btnStep5Add.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(327, 164)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(122, 17)
        Me.Label25.TabIndex = 85
        Me.Label25.Text = "허용        거부"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgStep5
        '
        Me.dgStep5.AllowUserToAddRows = False
        Me.dgStep5.AllowUserToDeleteRows = False
        Me.dgStep5.AllowUserToResizeColumns = False
        Me.dgStep5.AllowUserToResizeRows = False
        Me.dgStep5.BackgroundColor = System.Drawing.Color.White
        Me.dgStep5.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgStep5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgStep5.ColumnHeadersVisible = False
        Me.dgStep5.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.step5col1, Me.step5col2, Me.step5col3})
        Me.dgStep5.Location = New System.Drawing.Point(18, 184)
        Me.dgStep5.MultiSelect = False
        Me.dgStep5.Name = "dgStep5"
        Me.dgStep5.RowHeadersVisible = False
        Me.dgStep5.RowTemplate.Height = 23
        Me.dgStep5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgStep5.Size = New System.Drawing.Size(431, 118)
        Me.dgStep5.TabIndex = 83
        '
        'step5col1
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.step5col1.DefaultCellStyle = DataGridViewCellStyle3
        Me.step5col1.FillWeight = 220.0!
        Me.step5col1.Frozen = True
        Me.step5col1.HeaderText = ""
        Me.step5col1.Name = "step5col1"
        Me.step5col1.ReadOnly = True
        Me.step5col1.Width = 260
        '
        'step5col2
        '
        Me.step5col2.FillWeight = 60.0!
        Me.step5col2.Frozen = True
        Me.step5col2.HeaderText = ""
        Me.step5col2.Name = "step5col2"
        Me.step5col2.Width = 60
        '
        'step5col3
        '
        Me.step5col3.FillWeight = 60.0!
        Me.step5col3.Frozen = True
        Me.step5col3.HeaderText = ""
        Me.step5col3.Name = "step5col3"
        Me.step5col3.Width = 60
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(20, 18)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(148, 12)
        Me.Label26.TabIndex = 84
        Me.Label26.Text = "그룹 또는 사용자 이름(&G):"
        '
        'lblStep5Order
        '
        Me.lblStep5Order.Location = New System.Drawing.Point(14, 164)
        Me.lblStep5Order.Name = "lblStep5Order"
        Me.lblStep5Order.Size = New System.Drawing.Size(250, 17)
        Me.lblStep5Order.TabIndex = 82
        Me.lblStep5Order.Text = "폴더"
        Me.lblStep5Order.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvStep51
        '
        Me.lvStep51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvStep51.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4})
        Me.lvStep51.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvStep51.Location = New System.Drawing.Point(18, 41)
        Me.lvStep51.MultiSelect = False
        Me.lvStep51.Name = "lvStep51"
        Me.lvStep51.Size = New System.Drawing.Size(431, 89)
        Me.lvStep51.SmallImageList = Me.imgList
        Me.lvStep51.TabIndex = 81
        Me.lvStep51.UseCompatibleStateImageBehavior = False
        Me.lvStep51.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = ""
        Me.ColumnHeader4.Width = 370
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgList.Images.SetKeyName(0, "user.png")
        Me.imgList.Images.SetKeyName(1, "users.png")
        Me.imgList.Images.SetKeyName(2, "checked.png")
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(250, 414)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 13
        Me.btnOk.Text = "확인"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(331, 414)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 14
        Me.btnCancel.Text = "취소"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnApply
        '
        Me.btnApply.Enabled = False
        Me.btnApply.Location = New System.Drawing.Point(412, 414)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 23)
        Me.btnApply.TabIndex = 15
        Me.btnApply.Text = "적용(&A)"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'frmProp1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(501, 451)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.tabMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProp1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "속성"
        Me.tabMain.ResumeLayout(False)
        Me.tabP1.ResumeLayout(False)
        Me.tabP1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.tabP2.ResumeLayout(False)
        Me.tabP2.PerformLayout()
        Me.panP22.ResumeLayout(False)
        Me.panP22.PerformLayout()
        Me.tabP3.ResumeLayout(False)
        Me.tabP3.PerformLayout()
        Me.panP35.ResumeLayout(False)
        Me.panP35.PerformLayout()
        Me.panP33.ResumeLayout(False)
        Me.panP33.PerformLayout()
        Me.panP31.ResumeLayout(False)
        Me.panP31.PerformLayout()
        Me.tabP4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.panP43.ResumeLayout(False)
        Me.panP43.PerformLayout()
        Me.tabP5.ResumeLayout(False)
        Me.tabP5.PerformLayout()
        Me.panP53.ResumeLayout(False)
        Me.panP53.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.tabP6.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.nupdownP63, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.tabP7.ResumeLayout(False)
        Me.tabP7.PerformLayout()
        CType(Me.nupdownP74, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabP8.ResumeLayout(False)
        Me.tabP8.PerformLayout()
        CType(Me.dgStep5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabMain As System.Windows.Forms.TabControl
    Friend WithEvents tabP1 As System.Windows.Forms.TabPage
    Friend WithEvents tabP2 As System.Windows.Forms.TabPage
    Friend WithEvents tabP3 As System.Windows.Forms.TabPage
    Friend WithEvents tabP4 As System.Windows.Forms.TabPage
    Friend WithEvents tabP5 As System.Windows.Forms.TabPage
    Friend WithEvents tabP6 As System.Windows.Forms.TabPage
    Friend WithEvents tabP7 As System.Windows.Forms.TabPage
    Friend WithEvents tabP8 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblP14A As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtP13 As System.Windows.Forms.TextBox
    Friend WithEvents lblP12 As System.Windows.Forms.Label
    Friend WithEvents lblP11 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents comP15 As System.Windows.Forms.ComboBox
    Friend WithEvents lblP15A As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents comP14 As System.Windows.Forms.ComboBox
    Friend WithEvents btnP1Sel As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chkP16 As System.Windows.Forms.CheckBox
    Friend WithEvents btnP1Basic As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents panP22 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents rdoP22 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoP21 As System.Windows.Forms.RadioButton
    Friend WithEvents chkP27 As System.Windows.Forms.CheckBox
    Friend WithEvents txtP26 As System.Windows.Forms.TextBox
    Friend WithEvents txtP25 As System.Windows.Forms.TextBox
    Friend WithEvents txtP24 As System.Windows.Forms.TextBox
    Friend WithEvents txtP23 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents chkP31 As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents chkP35 As System.Windows.Forms.CheckBox
    Friend WithEvents panP33 As System.Windows.Forms.Panel
    Friend WithEvents comP34 As System.Windows.Forms.ComboBox
    Friend WithEvents comP33 As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents panP31 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents comP32 As System.Windows.Forms.ComboBox
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents panP35 As System.Windows.Forms.Panel
    Friend WithEvents rdoP37 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoP36 As System.Windows.Forms.RadioButton
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoP41 As System.Windows.Forms.RadioButton
    Friend WithEvents panP43 As System.Windows.Forms.Panel
    Friend WithEvents txtP45 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtP44 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents rdoP43 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoP42 As System.Windows.Forms.RadioButton
    Friend WithEvents panP53 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoP56 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoP55 As System.Windows.Forms.RadioButton
    Friend WithEvents chkP54 As System.Windows.Forms.CheckBox
    Friend WithEvents rdoP53 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoP52 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoP51 As System.Windows.Forms.RadioButton
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents clstP64 As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents nupdownP63 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents comP62 As System.Windows.Forms.ComboBox
    Friend WithEvents chkP61 As System.Windows.Forms.CheckBox
    Friend WithEvents rdoP72 As System.Windows.Forms.RadioButton
    Friend WithEvents comP71 As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents nupdownP74 As System.Windows.Forms.NumericUpDown
    Friend WithEvents rdoP73 As System.Windows.Forms.RadioButton
    Friend WithEvents btnStep5Eject As System.Windows.Forms.Button
    Friend WithEvents btnStep5Add As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents dgStep5 As System.Windows.Forms.DataGridView
    Friend WithEvents step5col1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents step5col2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents step5col3 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lblStep5Order As System.Windows.Forms.Label
    Friend WithEvents lvStep51 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnStep2High As System.Windows.Forms.Button
    Friend WithEvents imgList As System.Windows.Forms.ImageList
End Class
