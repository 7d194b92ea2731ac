' Stand-in for the exam server and the update server that dorteTro and landaLio reach (hosts that cannot be
' reached): a small HTTP server on 127.0.0.1. The programs reach it through http_proxy, so the host names in
' their code stay as they are. Every answer is computed from the data folder (README: catalog.txt, exam\,
' update\). usage: server.exe DATAFOLDER PORT
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Text.RegularExpressions
Imports ICSharpCode.SharpZipLib.Zip

Public Class Server
    Private ReadOnly Data As String
    Private ReadOnly Listener As TcpListener

    Public Shared Sub Main(ByVal args() As String)
        Dim s As New Server(args(0), CInt(args(1)))
        Console.WriteLine("stand-in server on 127.0.0.1:" & s.Port & ", data " & s.Data)
        s.Serve()
    End Sub

    ''' <summary>Listens on 127.0.0.1:port (0 takes a free port, see Port).</summary>
    Public Sub New(ByVal dataFolder As String, ByVal port As Integer)
        Data = Path.GetFullPath(dataFolder)
        Listener = New TcpListener(IPAddress.Loopback, port)
        Listener.Start()
    End Sub

    Public ReadOnly Property Port As Integer
        Get
            Return CType(Listener.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    ''' <summary>Answers requests one after another until Stop.</summary>
    Public Sub Serve()
        Try
            Do
                Using client = Listener.AcceptTcpClient(), stream = client.GetStream()
                    Answer(stream)
                End Using
            Loop
        Catch ex As Exception When TypeOf ex Is SocketException OrElse TypeOf ex Is ObjectDisposedException
        End Try
    End Sub

    Public Sub [Stop]()
        Listener.Stop()
    End Sub

    Private Sub Answer(ByVal stream As NetworkStream)
        Dim reader As New StreamReader(stream, Encoding.ASCII)
        Dim request = reader.ReadLine()
        Do While reader.ReadLine() <> ""
        Loop
        ' A proxy request names the whole URL: http://host/path?query
        Dim target = Regex.Replace(request.Split(" "c)(1), "^https?://[^/]*", "").TrimStart("/"c)
        Dim pathPart = Uri.UnescapeDataString(target.Split("?"c)(0))
        Dim query = Web.HttpUtility.ParseQueryString(If(target.Contains("?"), target.Substring(target.IndexOf("?"c) + 1), ""))
        Dim status = "200 OK"
        Dim body As Byte()
        Try
            body = Route(pathPart, query)
            If body Is Nothing Then status = "404 Not Found" : body = Encoding.UTF8.GetBytes("not found")
        Catch ex As Exception
            status = "500 Internal Server Error" : body = Encoding.UTF8.GetBytes(ex.Message)
        End Try
        Dim head = "HTTP/1.1 " & status & vbCrLf & "Content-Type: text/plain; charset=utf-8" & vbCrLf &
                   "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf
        stream.Write(Encoding.ASCII.GetBytes(head), 0, head.Length)
        stream.Write(body, 0, body.Length)
    End Sub

    Private Function Route(ByVal pathPart As String, ByVal query As Specialized.NameValueCollection) As Byte()
        Select Case pathPart.ToLowerInvariant()
            Case "stexample/login.aspx"
                Return Encoding.UTF8.GetBytes(Login(query("kind"), query("level")))
            Case "stexample/updatelist.aspx"
                Return Encoding.UTF8.GetBytes(UpdateList())
        End Select
        If pathPart.Contains("..") Then Return Nothing
        If pathPart.StartsWith("update/", StringComparison.OrdinalIgnoreCase) Then
            ' As on a Windows server, the name does not depend on case (UpdateList gives it in lower case).
            Dim f = Directory.GetFiles(Path.Combine(Data, "update")).
                FirstOrDefault(Function(x) String.Equals(Path.GetFileName(x), pathPart.Substring(7), StringComparison.OrdinalIgnoreCase))
            Return If(f Is Nothing, Nothing, File.ReadAllBytes(f))
        End If
        Dim folder = Path.Combine(Data, Path.ChangeExtension(pathPart, Nothing))
        If pathPart.EndsWith(".zip", StringComparison.OrdinalIgnoreCase) AndAlso Directory.Exists(folder) Then
            Return ExamZip(folder, Path.GetFileName(pathPart))
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' The catalog's exams of this kind and level as six Chr(17) lists (idx, number, count, time, title,
    ''' file) between Chr(16), or an error between Chr(15) when the catalog has no exam of this kind.
    ''' </summary>
    Private Function Login(ByVal kind As String, ByVal level As String) As String
        Dim rows = File.ReadAllLines(Path.Combine(Data, "catalog.txt"), Encoding.UTF8).
            Where(Function(l) l.Trim() <> "" AndAlso Not l.StartsWith("#")).Select(Function(l) l.Split(ControlChars.Tab)).
            Where(Function(r) r(0) = kind).ToList()
        If rows.Count = 0 Then Return ChrW(15) & "등록된 시험 종류가 아닙니다." & ChrW(15)
        rows = rows.Where(Function(r) r(1) = level).ToList()
        Dim lists = Enumerable.Range(2, 6).Select(Function(c) String.Join(ChrW(17), rows.Select(Function(r) r(c))))
        Return ChrW(16) & String.Join(ChrW(16), lists) & ChrW(16)
    End Function

    ''' <summary>
    ''' One "name yyyy-mm-dd-N" line per file of update\ (N = the time of day it was written, hhmmss) between
    ''' Chr(16), or an error between Chr(15) when the data folder has no update\.
    ''' </summary>
    Private Function UpdateList() As String
        If Not Directory.Exists(Path.Combine(Data, "update")) Then Return ChrW(15) & "업데이트 목록이 없습니다." & ChrW(15)
        Dim sb As New StringBuilder(ChrW(16))
        For Each f In New DirectoryInfo(Path.Combine(Data, "update")).GetFiles().OrderBy(Function(x) x.Name)
            sb.Append(f.Name.ToLowerInvariant() & " " & f.LastWriteTime.ToString("yyyy-MM-dd-HHmmss") & vbCrLf)
        Next
        Return sb.Append(ChrW(16)).ToString()
    End Function

    ''' <summary>
    ''' The exam folder's files zipped, encrypted with the password dorteTro uses for the file number N of
    ''' NAME_N.zip: pzipPass(N - 1).
    ''' </summary>
    Private Function ExamZip(ByVal folder As String, ByVal fileName As String) As Byte()
        Dim no = fileName.Substring(fileName.IndexOf("_"c) + 1)
        no = no.Substring(0, no.LastIndexOf("."c))
        Using ms As New MemoryStream()
            Using zip As New ZipOutputStream(ms)
                zip.Password = ZipPasswords()(CInt(no) - 1)
                For Each f In Directory.GetFiles(folder)
                    zip.PutNextEntry(New ZipEntry(Path.GetFileName(f)))
                    Dim bytes = File.ReadAllBytes(f)
                    zip.Write(bytes, 0, bytes.Length)
                Next
            End Using
            Return ms.ToArray()
        End Using
    End Function

    ''' <summary>The pzipPass array of dorteTro's modName.vb, embedded at build time.</summary>
    Private Shared Function ZipPasswords() As String()
        Using s = GetType(Server).Assembly.GetManifestResourceStream("modName.vb"), r As New StreamReader(s)
            Dim m = Regex.Match(r.ReadToEnd(), "pzipPass\(\)\s*As\s+String\s*=\s*\{([^}]*)\}")
            Return Regex.Matches(m.Groups(1).Value, """([^""]*)""").Cast(Of Match)().Select(Function(x) x.Groups(1).Value).ToArray()
        End Using
    End Function
End Class
