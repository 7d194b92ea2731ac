<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTest
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ipStep3A1 = New iptb.IPTextBox
        Me.panIP = New System.Windows.Forms.Panel
        Me.mtxtIP3 = New System.Windows.Forms.MaskedTextBox
        Me.mtxtIP2 = New System.Windows.Forms.MaskedTextBox
        Me.mtxtIP1 = New System.Windows.Forms.MaskedTextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.panIP.SuspendLayout()
        Me.SuspendLayout()
        '
        'ipStep3A1
        '
        Me.ipStep3A1.Location = New System.Drawing.Point(82, 127)
        Me.ipStep3A1.Name = "ipStep3A1"
        Me.ipStep3A1.Size = New System.Drawing.Size(128, 18)
        Me.ipStep3A1.TabIndex = 12
        Me.ipStep3A1.ToolTipText = ""
        '
        'panIP
        '
        Me.panIP.BackColor = System.Drawing.Color.White
        Me.panIP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panIP.Controls.Add(Me.mtxtIP3)
        Me.panIP.Controls.Add(Me.mtxtIP2)
        Me.panIP.Controls.Add(Me.mtxtIP1)
        Me.panIP.Controls.Add(Me.Label4)
        Me.panIP.Controls.Add(Me.Label3)
        Me.panIP.Controls.Add(Me.Label2)
        Me.panIP.Controls.Add(Me.Label1)
        Me.panIP.Location = New System.Drawing.Point(82, 180)
        Me.panIP.Name = "panIP"
        Me.panIP.Size = New System.Drawing.Size(128, 21)
        Me.panIP.TabIndex = 13
        '
        'mtxtIP3
        '
        Me.mtxtIP3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.mtxtIP3.Location = New System.Drawing.Point(70, 2)
        Me.mtxtIP3.Mask = "000"
        Me.mtxtIP3.Name = "mtxtIP3"
        Me.mtxtIP3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.mtxtIP3.Size = New System.Drawing.Size(20, 14)
        Me.mtxtIP3.TabIndex = 16
        '
        'mtxtIP2
        '
        Me.mtxtIP2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.mtxtIP2.Location = New System.Drawing.Point(35, 2)
        Me.mtxtIP2.Mask = "000"
        Me.mtxtIP2.Name = "mtxtIP2"
        Me.mtxtIP2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.mtxtIP2.Size = New System.Drawing.Size(20, 14)
        Me.mtxtIP2.TabIndex = 15
        '
        'mtxtIP1
        '
        Me.mtxtIP1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.mtxtIP1.Location = New System.Drawing.Point(3, 2)
        Me.mtxtIP1.Mask = "999"
        Me.mtxtIP1.Name = "mtxtIP1"
        Me.mtxtIP1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.mtxtIP1.Size = New System.Drawing.Size(20, 14)
        Me.mtxtIP1.TabIndex = 14
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Location = New System.Drawing.Point(105, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 32)
        Me.Label4.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(96, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(9, 12)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(61, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(9, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(28, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(9, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "."
        '
        'frmTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 273)
        Me.Controls.Add(Me.panIP)
        Me.Controls.Add(Me.ipStep3A1)
        Me.Name = "frmTest"
        Me.Text = "frmTest"
        Me.panIP.ResumeLayout(False)
        Me.panIP.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ipStep3A1 As iptb.IPTextBox
    Friend WithEvents panIP As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents mtxtIP1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mtxtIP3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mtxtIP2 As System.Windows.Forms.MaskedTextBox
End Class
