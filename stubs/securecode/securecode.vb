' Stand-in for securecode.clsSecure (the maker's code-check library, which cannot be had): secInCode gives a
' real keyed hash of its inputs (HMAC-SHA256 of text, keyed by code and cert, in Base64). It reproduces no
' value that the programs compare its result with.
Namespace securecode

    Public Class clsSecure
        Public Function secInCode(ByVal code As String, ByVal text As String, ByVal cert As String) As String
            Using h As New Global.System.Security.Cryptography.HMACSHA256(Global.System.Text.Encoding.UTF8.GetBytes(code & Chr(0) & cert))
                Return Convert.ToBase64String(h.ComputeHash(Global.System.Text.Encoding.UTF8.GetBytes(text)))
            End Using
        End Function
    End Class
End Namespace
