' Stand-in for ComponentOne's zip library C1.C1Zip (commercial, served by no package registry): only the
' members dorteTro calls to open a password-protected exam zip and extract its entries. The work is done by
' the NuGet package SharpZipLib, which reads ZipCrypto and AES entries with a password.
Imports System.IO
Imports ICSharpCode.SharpZipLib.Zip

Namespace C1.C1Zip

    Public Class C1ZipFile
        Implements IDisposable

        Friend Zip As ZipFile
        Public ReadOnly Property Entries As C1ZipEntryCollection

        Public Sub New()
            Entries = New C1ZipEntryCollection(Me)
        End Sub

        Public Sub Open(ByVal path As String)
            Zip = New ZipFile(path)
        End Sub

        Public WriteOnly Property Password As String
            Set(ByVal value As String)
                Zip.Password = value
            End Set
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
            If Zip IsNot Nothing Then Zip.Close()
        End Sub
    End Class

    Public Class C1ZipEntry
        Public Property FileName As String
        Public Property SizeUncompressed As Long
    End Class

    Public Class C1ZipEntryCollection
        Implements IEnumerable(Of C1ZipEntry)

        Private ReadOnly Owner As C1ZipFile

        Friend Sub New(ByVal owner As C1ZipFile)
            Me.Owner = owner
        End Sub

        ''' <summary>Writes the entry's uncompressed bytes to destPath (decrypting with the file's Password).</summary>
        Public Sub Extract(ByVal name As String, ByVal destPath As String)
            Dim entry = Owner.Zip.GetEntry(name)
            If entry Is Nothing Then Throw New FileNotFoundException(name)
            Using input = Owner.Zip.GetInputStream(entry), output = File.Create(destPath)
                input.CopyTo(output)
            End Using
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of C1ZipEntry) Implements IEnumerable(Of C1ZipEntry).GetEnumerator
            Return Owner.Zip.Cast(Of ZipEntry)().Where(Function(e) e.IsFile).Select(Function(e) New C1ZipEntry With {.FileName = e.Name, .SizeUncompressed = e.Size}).GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class
End Namespace
