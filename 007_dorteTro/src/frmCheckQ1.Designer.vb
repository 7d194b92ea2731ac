<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCheckQ1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCheckQ1))
        Me.panBack = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.picCancel = New System.Windows.Forms.PictureBox
        Me.picOk = New System.Windows.Forms.PictureBox
        Me.panBack.SuspendLayout()
        CType(Me.picCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panBack
        '
        Me.panBack.BackgroundImage = CType(resources.GetObject("panBack.BackgroundImage"), System.Drawing.Image)
        Me.panBack.Controls.Add(Me.Label2)
        Me.panBack.Controls.Add(Me.picCancel)
        Me.panBack.Controls.Add(Me.picOk)
        Me.panBack.Location = New System.Drawing.Point(52, 20)
        Me.panBack.Name = "panBack"
        Me.panBack.Size = New System.Drawing.Size(1000, 750)
        Me.panBack.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Tomato
        Me.Label2.Location = New System.Drawing.Point(825, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(159, 41)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "Example"
        '
        'picCancel
        '
        Me.picCancel.BackColor = System.Drawing.Color.Transparent
        Me.picCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picCancel.Image = CType(resources.GetObject("picCancel.Image"), System.Drawing.Image)
        Me.picCancel.Location = New System.Drawing.Point(739, 488)
        Me.picCancel.Name = "picCancel"
        Me.picCancel.Size = New System.Drawing.Size(100, 30)
        Me.picCancel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancel.TabIndex = 45
        Me.picCancel.TabStop = False
        '
        'picOk
        '
        Me.picOk.BackColor = System.Drawing.Color.Transparent
        Me.picOk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picOk.Image = CType(resources.GetObject("picOk.Image"), System.Drawing.Image)
        Me.picOk.Location = New System.Drawing.Point(633, 488)
        Me.picOk.Name = "picOk"
        Me.picOk.Size = New System.Drawing.Size(100, 30)
        Me.picOk.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picOk.TabIndex = 43
        Me.picOk.TabStop = False
        '
        'frmCheckQ1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1105, 790)
        Me.Controls.Add(Me.panBack)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCheckQ1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "케이블링 시작"
        Me.panBack.ResumeLayout(False)
        Me.panBack.PerformLayout()
        CType(Me.picCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panBack As System.Windows.Forms.Panel
    Friend WithEvents picOk As System.Windows.Forms.PictureBox
    Friend WithEvents picCancel As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
