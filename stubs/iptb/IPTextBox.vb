' Stand-in for iptb.IPTextBox, an IP-address entry control that no package registry serves: four
' octet fields between dots. Text sets and returns the four fields joined by dots, a blank field kept
' as "" (so "192.168.0." stays recognisable as incomplete). A field takes digits only, up to 255, and
' moves on to the next after three digits or a dot (a dot in a field still empty stays there); backspace in an
' empty field goes back to the end of the previous one.
Namespace iptb

    Public Class IPTextBox
        Inherits UserControl

        Private ReadOnly Fields(3) As TextBox
        Private ReadOnly Tip As New ToolTip

        Public Sub New()
            BackColor = SystemColors.Window
            BorderStyle = BorderStyle.Fixed3D
            For i = 3 To 0 Step -1
                Dim box As New TextBox With {.BorderStyle = BorderStyle.None, .Width = 22, .MaxLength = 3, .TabIndex = i,
                                             .TextAlign = HorizontalAlignment.Center, .Dock = DockStyle.Left}
                AddHandler box.KeyPress, AddressOf Field_KeyPress
                AddHandler box.TextChanged, AddressOf Field_TextChanged
                Fields(i) = box
                Controls.Add(box)
                If i > 0 Then Controls.Add(New Label With {.Text = ".", .Width = 6, .Dock = DockStyle.Left})
            Next
        End Sub

        Public Property ToolTipText As String
            Get
                Return Tip.GetToolTip(Fields(0))
            End Get
            Set(ByVal value As String)
                For Each box In Fields
                    Tip.SetToolTip(box, value)
                Next
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return String.Join(".", Fields.Select(Function(b) b.Text))
            End Get
            Set(ByVal value As String)
                Dim parts() As String = If(value, "").Split("."c)
                For i = 0 To 3
                    Fields(i).Text = If(i < parts.Length, parts(i), "")
                Next
            End Set
        End Property

        Private Sub Field_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
            Dim box = CType(sender, TextBox)
            If e.KeyChar = "."c Then
                If box.Text <> "" Then MoveOn(box)
                e.Handled = True
            ElseIf e.KeyChar = ControlChars.Back AndAlso box.Text = "" AndAlso box IsNot Fields(0) Then
                Dim previous = Fields(Array.IndexOf(Fields, box) - 1)
                previous.Focus()
                previous.SelectionStart = previous.Text.Length
                e.Handled = True
            ElseIf Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
                e.Handled = True
            End If
        End Sub

        Private Sub Field_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim box = CType(sender, TextBox)
            If box.Text <> "" AndAlso Val(box.Text) > 255 Then box.Text = "255"
            If box.Focused AndAlso box.Text.Length = 3 Then MoveOn(box)
        End Sub

        Private Sub MoveOn(ByVal box As TextBox)
            Dim i = Array.IndexOf(Fields, box)
            If i < 3 Then
                Fields(i + 1).Focus()
                Fields(i + 1).SelectAll()
            End If
        End Sub
    End Class

End Namespace
