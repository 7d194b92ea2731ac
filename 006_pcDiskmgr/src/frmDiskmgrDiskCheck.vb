''' <summary>
''' Declares the disk-check form; this class body has no handlers or fields.
''' </summary>
Public Class frmDiskmgrDiskCheck

End Class
