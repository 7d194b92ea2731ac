<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStep10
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
        Me.lblStep10Sub = New System.Windows.Forms.Label()
        Me.lblStep10Title = New System.Windows.Forms.Label()
        Me.picStep9Cancel = New System.Windows.Forms.Button()
        Me.picStep9Next = New System.Windows.Forms.Button()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.SuspendLayout()
        '
        'lblStep10Sub
        '
        Me.lblStep10Sub.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStep10Sub.Location = New System.Drawing.Point(12, 52)
        Me.lblStep10Sub.Name = "lblStep10Sub"
        Me.lblStep10Sub.Size = New System.Drawing.Size(575, 16)
        Me.lblStep10Sub.TabIndex = 37
        Me.lblStep10Sub.Text = "Administrator"
        Me.lblStep10Sub.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStep10Title
        '
        Me.lblStep10Title.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStep10Title.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblStep10Title.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblStep10Title.Location = New System.Drawing.Point(12, 18)
        Me.lblStep10Title.Name = "lblStep10Title"
        Me.lblStep10Title.Size = New System.Drawing.Size(575, 16)
        Me.lblStep10Title.TabIndex = 36
        Me.lblStep10Title.Text = "MyPC"
        Me.lblStep10Title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picStep9Cancel
        '
        Me.picStep9Cancel.Location = New System.Drawing.Point(496, 127)
        Me.picStep9Cancel.Name = "picStep9Cancel"
        Me.picStep9Cancel.Size = New System.Drawing.Size(75, 23)
        Me.picStep9Cancel.TabIndex = 71
        Me.picStep9Cancel.Text = "취소"
        Me.picStep9Cancel.UseVisualStyleBackColor = True
        '
        'picStep9Next
        '
        Me.picStep9Next.Location = New System.Drawing.Point(399, 127)
        Me.picStep9Next.Name = "picStep9Next"
        Me.picStep9Next.Size = New System.Drawing.Size(91, 23)
        Me.picStep9Next.TabIndex = 70
        Me.picStep9Next.Text = "계정 삭제"
        Me.picStep9Next.UseVisualStyleBackColor = True
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = -1
        Me.LineShape1.X2 = 599
        Me.LineShape1.Y1 = 98
        Me.LineShape1.Y2 = 98
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(599, 392)
        Me.ShapeContainer1.TabIndex = 72
        Me.ShapeContainer1.TabStop = False
        '
        'frmStep10
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(599, 392)
        Me.Controls.Add(Me.picStep9Cancel)
        Me.Controls.Add(Me.picStep9Next)
        Me.Controls.Add(Me.lblStep10Sub)
        Me.Controls.Add(Me.lblStep10Title)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStep10"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "계정 삭제"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblStep10Sub As System.Windows.Forms.Label
    Friend WithEvents lblStep10Title As System.Windows.Forms.Label
    Friend WithEvents picStep9Cancel As System.Windows.Forms.Button
    Friend WithEvents picStep9Next As System.Windows.Forms.Button
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
End Class
