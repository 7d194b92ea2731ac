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
        Me.panBios1 = New System.Windows.Forms.Panel()
        Me.lblBios114 = New System.Windows.Forms.Label()
        Me.lblBios108 = New System.Windows.Forms.Label()
        Me.lblBios113 = New System.Windows.Forms.Label()
        Me.lblBios109 = New System.Windows.Forms.Label()
        Me.lblBios112 = New System.Windows.Forms.Label()
        Me.lblBios110 = New System.Windows.Forms.Label()
        Me.lblBios111 = New System.Windows.Forms.Label()
        Me.lblBios107 = New System.Windows.Forms.Label()
        Me.lblBios106 = New System.Windows.Forms.Label()
        Me.lblBios105 = New System.Windows.Forms.Label()
        Me.lblBios104 = New System.Windows.Forms.Label()
        Me.lblBios103 = New System.Windows.Forms.Label()
        Me.lblBios102 = New System.Windows.Forms.Label()
        Me.lblBios101 = New System.Windows.Forms.Label()
        Me.lblBios1Help = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.panBios1.SuspendLayout()
        Me.SuspendLayout()
        '
        'panBios1
        '
        Me.panBios1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.panBios1.Controls.Add(Me.lblBios114)
        Me.panBios1.Controls.Add(Me.lblBios108)
        Me.panBios1.Controls.Add(Me.lblBios113)
        Me.panBios1.Controls.Add(Me.lblBios109)
        Me.panBios1.Controls.Add(Me.lblBios112)
        Me.panBios1.Controls.Add(Me.lblBios110)
        Me.panBios1.Controls.Add(Me.lblBios111)
        Me.panBios1.Controls.Add(Me.lblBios107)
        Me.panBios1.Controls.Add(Me.lblBios106)
        Me.panBios1.Controls.Add(Me.lblBios105)
        Me.panBios1.Controls.Add(Me.lblBios104)
        Me.panBios1.Controls.Add(Me.lblBios103)
        Me.panBios1.Controls.Add(Me.lblBios102)
        Me.panBios1.Controls.Add(Me.lblBios101)
        Me.panBios1.Controls.Add(Me.lblBios1Help)
        Me.panBios1.Controls.Add(Me.Label2)
        Me.panBios1.Controls.Add(Me.Label1)
        Me.panBios1.Controls.Add(Me.ShapeContainer1)
        Me.panBios1.Location = New System.Drawing.Point(0, 0)
        Me.panBios1.Margin = New System.Windows.Forms.Padding(0)
        Me.panBios1.Name = "panBios1"
        Me.panBios1.Size = New System.Drawing.Size(800, 600)
        Me.panBios1.TabIndex = 1
        Me.panBios1.Visible = False
        '
        'lblBios114
        '
        Me.lblBios114.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblBios114.ForeColor = System.Drawing.Color.Yellow
        Me.lblBios114.Location = New System.Drawing.Point(426, 380)
        Me.lblBios114.Name = "lblBios114"
        Me.lblBios114.Size = New System.Drawing.Size(345, 22)
        Me.lblBios114.TabIndex = 12
        Me.lblBios114.Text = "Exit Without Saving"
        Me.lblBios114.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBios108
        '
        Me.lblBios108.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblBios108.ForeColor = System.Drawing.Color.Yellow
        Me.lblBios108.Location = New System.Drawing.Point(426, 80)
        Me.lblBios108.Name = "lblBios108"
        Me.lblBios108.Size = New System.Drawing.Size(345, 22)
        Me.lblBios108.TabIndex = 9
        Me.lblBios108.Text = "Frequency/Voltage Control"
        Me.lblBios108.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBios113
        '
        Me.lblBios113.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblBios113.ForeColor = System.Drawing.Color.Yellow
        Me.lblBios113.Location = New System.Drawing.Point(426, 330)
        Me.lblBios113.Name = "lblBios113"
        Me.lblBios113.Size = New System.Drawing.Size(345, 22)
        Me.lblBios113.TabIndex = 13
        Me.lblBios113.Text = "Save and Exit Setup"
        Me.lblBios113.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBios109
        '
        Me.lblBios109.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblBios109.ForeColor = System.Drawing.Color.Yellow
        Me.lblBios109.Location = New System.Drawing.Point(426, 130)
        Me.lblBios109.Name = "lblBios109"
        Me.lblBios109.Size = New System.Drawing.Size(345, 22)
        Me.lblBios109.TabIndex = 11
        Me.lblBios109.Text = "Load Fail-Safe Defaults"
        Me.lblBios109.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBios112
        '
        Me.lblBios112.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblBios112.ForeColor = System.Drawing.Color.Yellow
        Me.lblBios112.Location = New System.Drawing.Point(426, 280)
        Me.lblBios112.Name = "lblBios112"
        Me.lblBios112.Size = New System.Drawing.Size(345, 22)
        Me.lblBios112.TabIndex = 14
        Me.lblBios112.Text = "Set User Password"
        Me.lblBios112.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBios110
        '
        Me.lblBios110.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblBios110.ForeColor = System.Drawing.Color.Yellow
        Me.lblBios110.Location = New System.Drawing.Point(426, 180)
        Me.lblBios110.Name = "lblBios110"
        Me.lblBios110.Size = New System.Drawing.Size(345, 22)
        Me.lblBios110.TabIndex = 10
        Me.lblBios110.Text = "Load Optimized Defaults"
        Me.lblBios110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBios111
        '
        Me.lblBios111.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblBios111.ForeColor = System.Drawing.Color.Yellow
        Me.lblBios111.Location = New System.Drawing.Point(426, 230)
        Me.lblBios111.Name = "lblBios111"
        Me.lblBios111.Size = New System.Drawing.Size(345, 22)
        Me.lblBios111.TabIndex = 15
        Me.lblBios111.Text = "Set Supervisor Password"
        Me.lblBios111.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBios107
        '
        Me.lblBios107.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblBios107.ForeColor = System.Drawing.Color.Yellow
        Me.lblBios107.Location = New System.Drawing.Point(36, 380)
        Me.lblBios107.Name = "lblBios107"
        Me.lblBios107.Size = New System.Drawing.Size(345, 22)
        Me.lblBios107.TabIndex = 8
        Me.lblBios107.Text = "PC Health Status"
        Me.lblBios107.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBios106
        '
        Me.lblBios106.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblBios106.ForeColor = System.Drawing.Color.Yellow
        Me.lblBios106.Location = New System.Drawing.Point(36, 330)
        Me.lblBios106.Name = "lblBios106"
        Me.lblBios106.Size = New System.Drawing.Size(345, 22)
        Me.lblBios106.TabIndex = 8
        Me.lblBios106.Text = "PnP/PCI Configuration"
        Me.lblBios106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBios105
        '
        Me.lblBios105.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblBios105.ForeColor = System.Drawing.Color.Yellow
        Me.lblBios105.Location = New System.Drawing.Point(36, 280)
        Me.lblBios105.Name = "lblBios105"
        Me.lblBios105.Size = New System.Drawing.Size(345, 22)
        Me.lblBios105.TabIndex = 8
        Me.lblBios105.Text = "Power Management Setup"
        Me.lblBios105.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBios104
        '
        Me.lblBios104.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblBios104.ForeColor = System.Drawing.Color.Yellow
        Me.lblBios104.Location = New System.Drawing.Point(36, 230)
        Me.lblBios104.Name = "lblBios104"
        Me.lblBios104.Size = New System.Drawing.Size(345, 22)
        Me.lblBios104.TabIndex = 8
        Me.lblBios104.Text = "Integrated Peripherals"
        Me.lblBios104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBios103
        '
        Me.lblBios103.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblBios103.ForeColor = System.Drawing.Color.Yellow
        Me.lblBios103.Location = New System.Drawing.Point(36, 180)
        Me.lblBios103.Name = "lblBios103"
        Me.lblBios103.Size = New System.Drawing.Size(345, 22)
        Me.lblBios103.TabIndex = 8
        Me.lblBios103.Text = "Advanced Chipset Features"
        Me.lblBios103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBios102
        '
        Me.lblBios102.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblBios102.ForeColor = System.Drawing.Color.Yellow
        Me.lblBios102.Location = New System.Drawing.Point(36, 130)
        Me.lblBios102.Name = "lblBios102"
        Me.lblBios102.Size = New System.Drawing.Size(345, 22)
        Me.lblBios102.TabIndex = 8
        Me.lblBios102.Text = "Advanced BIOS Features"
        Me.lblBios102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBios101
        '
        Me.lblBios101.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblBios101.ForeColor = System.Drawing.Color.Yellow
        Me.lblBios101.Location = New System.Drawing.Point(36, 80)
        Me.lblBios101.Name = "lblBios101"
        Me.lblBios101.Size = New System.Drawing.Size(345, 22)
        Me.lblBios101.TabIndex = 7
        Me.lblBios101.Text = "Standard CMOS Features"
        Me.lblBios101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBios1Help
        '
        Me.lblBios1Help.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblBios1Help.ForeColor = System.Drawing.Color.Yellow
        Me.lblBios1Help.Location = New System.Drawing.Point(36, 501)
        Me.lblBios1Help.Name = "lblBios1Help"
        Me.lblBios1Help.Size = New System.Drawing.Size(726, 71)
        Me.lblBios1Help.TabIndex = 7
        Me.lblBios1Help.Text = "Time, Date, Hard Disk Type ..."
        Me.lblBios1Help.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(36, 454)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(726, 36)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Esc   : Quit                                                ↑ ↓ → ←   :" & _
            " Select Item" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10   : Save and Exit Setup"
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(800, 36)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "CMOS Setup Utility - Copyright (c) 2015 Bluefield Labs"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape3, Me.LineShape2, Me.LineShape1, Me.RectangleShape1, Me.RectangleShape2})
        Me.ShapeContainer1.Size = New System.Drawing.Size(800, 600)
        Me.ShapeContainer1.TabIndex = 16
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape3
        '
        Me.LineShape3.BorderColor = System.Drawing.Color.White
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 12
        Me.LineShape3.X2 = 788
        Me.LineShape3.Y1 = 445
        Me.LineShape3.Y2 = 445
        '
        'LineShape2
        '
        Me.LineShape2.BorderColor = System.Drawing.Color.White
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 12
        Me.LineShape2.X2 = 786
        Me.LineShape2.Y1 = 496
        Me.LineShape2.Y2 = 496
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.White
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 400
        Me.LineShape1.X2 = 400
        Me.LineShape1.Y1 = 444
        Me.LineShape1.Y2 = 50
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BorderColor = System.Drawing.Color.White
        Me.RectangleShape1.Location = New System.Drawing.Point(12, 48)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(775, 531)
        '
        'RectangleShape2
        '
        Me.RectangleShape2.BorderColor = System.Drawing.Color.White
        Me.RectangleShape2.Location = New System.Drawing.Point(8, 43)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.Size = New System.Drawing.Size(783, 541)
        '
        'frmMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.panBios1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.panBios1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panBios1 As System.Windows.Forms.Panel
    Friend WithEvents lblBios114 As System.Windows.Forms.Label
    Friend WithEvents lblBios108 As System.Windows.Forms.Label
    Friend WithEvents lblBios113 As System.Windows.Forms.Label
    Friend WithEvents lblBios109 As System.Windows.Forms.Label
    Friend WithEvents lblBios112 As System.Windows.Forms.Label
    Friend WithEvents lblBios110 As System.Windows.Forms.Label
    Friend WithEvents lblBios111 As System.Windows.Forms.Label
    Friend WithEvents lblBios107 As System.Windows.Forms.Label
    Friend WithEvents lblBios106 As System.Windows.Forms.Label
    Friend WithEvents lblBios105 As System.Windows.Forms.Label
    Friend WithEvents lblBios104 As System.Windows.Forms.Label
    Friend WithEvents lblBios103 As System.Windows.Forms.Label
    Friend WithEvents lblBios102 As System.Windows.Forms.Label
    Friend WithEvents lblBios101 As System.Windows.Forms.Label
    Friend WithEvents lblBios1Help As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
End Class
