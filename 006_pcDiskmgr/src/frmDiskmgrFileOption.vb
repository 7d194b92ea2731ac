''' <summary>
''' Declares frmDiskmgrFileOption, a class that defines no members of its own.
''' </summary>
Public Class frmDiskmgrFileOption

End Class
