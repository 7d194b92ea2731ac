''' <summary>
''' landaLio updates the folder it runs from, so each test runs a copy of it in a folder of its own (with a
''' dorteTro.exe that notes its start) against its own stand-in server.
''' </summary>
Public Class LandaLioTests
    Implements IDisposable

    ''' <summary>
    ''' A fresh random folder under the temp path is made for each instance, so tests never share
    ''' files, and Dispose deletes it with everything in it.
    ''' </summary>
    Private ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    ''' <summary>
    ''' Data is the root the update server serves; ServerFile writes the server's files into its
    ''' "update" subfolder.
    ''' </summary>
    Private ReadOnly Data As String = Path.Combine(Folder, "data")
    ''' <summary>
    ''' App holds the copied updater and is the folder it updates, so every Content check and every
    ''' marker file lives here.
    ''' </summary>
    Private ReadOnly App As String = Path.Combine(Folder, "app")
    Private Updates As server.Server

    Public Sub New()
        Directory.CreateDirectory(App)
        Dim bin = AppDomain.CurrentDomain.BaseDirectory
        ' The updater's exe, its config and every System.*.dll beside the test assembly are
        ' copied, so the copy runs on its own from App.
        For Each f In {"landaLio.exe", "landaLio.exe.config"}.Concat(Directory.GetFiles(bin, "System.*.dll").Select(AddressOf Path.GetFileName))
            File.Copy(Path.Combine(bin, f), Path.Combine(App, f))
        Next
        ' The fake dorteTro.exe is a shell script that creates dorteTro.started next to itself,
        ' and RunUpdater polls for that file; chmod is needed or the script could not be run.
        File.WriteAllText(Path.Combine(App, "dorteTro.exe"), "#!/bin/sh" & vbLf & "touch ""$(dirname ""$0"")/dorteTro.started""" & vbLf)
        Process.Start("chmod", "+x """ & Path.Combine(App, "dorteTro.exe") & """").WaitForExit()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Reset()
        ' Updates stays Nothing when a test never calls RunUpdater.
        If Updates IsNot Nothing Then Updates.Stop()
        Directory.Delete(Folder, True)
    End Sub

    Private Sub ServerFile(ByVal name As String, ByVal written As DateTime)
        Directory.CreateDirectory(Path.Combine(Data, "update"))
        File.WriteAllText(Path.Combine(Data, "update", name), "new")
        ' The write time set here is what the rewritten list is expected to record; for example
        ' 5/2/2024 10:00 AM becomes "2024-05-02-100000".
        File.SetLastWriteTime(Path.Combine(Data, "update", name), written)
    End Sub

    Private Sub LocalFiles(ByVal inc As String, ParamArray names() As String)
        ' Each exupdate.inc line is "name yyyy-MM-dd-HHmmss", and each named local file holds
        ' "old", so a download shows up as "new".
        File.WriteAllText(Path.Combine(App, "exupdate.inc"), inc)
        For Each n In names
            File.WriteAllText(Path.Combine(App, n), "old")
        Next
    End Sub

    Private Function Content(ByVal name As String) As String
        Return File.ReadAllText(Path.Combine(App, name))
    End Function

    Private Sub RunUpdater()
        Directory.CreateDirectory(Data)
        Updates = StandIn.Start(Data)
        ' http_proxy sends the updater's requests to the local server on its own port; the server
        ' has to be started first so that Port is known.
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(App, "landaLio.exe") & """") With {.UseShellExecute = False}
        info.EnvironmentVariables("http_proxy") = "http://127.0.0.1:" & Updates.Port
        Using p = Process.Start(info)
            Assert.True(p.WaitForExit(60000), "landaLio did not end")
        End Using
        ' dorteTro may start only as landaLio exits, so the marker gets up to 10 seconds; on
        ' timeout the loop just ends and the assertions decide.
        Dim until = Now.AddSeconds(10)
        Do While Not File.Exists(Path.Combine(App, "dorteTro.started")) AndAlso Now < until
            Threading.Thread.Sleep(100)
        Loop
    End Sub

    <Fact>
    Public Sub NewerFilesAreDownloadedAndTheListRewritten()
        ' Each entry is traced against the list: A.txt is newer by a day, b.txt by an hour, c.txt
        ' is older, d.txt is equal, and e.txt is not listed. A.txt is saved under the server's
        ' name while the list keeps "a.txt", and every list time becomes the server's, even
        ' c.txt's earlier one.
        ServerFile("A.txt", #5/2/2024 10:00:00 AM#)
        ServerFile("b.txt", #5/1/2024 12:00:00 PM#)
        ServerFile("c.txt", #5/1/2024 9:00:00 AM#)
        ServerFile("d.txt", #5/1/2024 12:00:00 PM#)
        ServerFile("e.txt", #5/1/2024 12:00:00 PM#)
        LocalFiles("a.txt 2024-05-01-100000" & vbCrLf & "b.txt 2024-05-01-110000" & vbCrLf &
                   "c.txt 2024-05-02-000000" & vbCrLf & "d.txt 2024-05-01-120000" & vbCrLf, "A.txt", "b.txt", "c.txt", "d.txt")
        RunUpdater()
        Assert.Equal({"new", "new", "old", "old", "new"}, {"A.txt", "b.txt", "c.txt", "d.txt", "e.txt"}.Select(AddressOf Content))
        Assert.False(File.Exists(Path.Combine(App, "a.txt")))
        Assert.Equal("a.txt 2024-05-02-100000" & vbCrLf & "b.txt 2024-05-01-120000" & vbCrLf & "c.txt 2024-05-01-090000" & vbCrLf &
                     "d.txt 2024-05-01-120000" & vbCrLf & "e.txt 2024-05-01-120000" & vbCrLf, Content("exupdate.inc"))
    End Sub

    <Fact>
    Public Sub ListsOfMoreThanTwentyOneFilesAreCompared()
        ' All 22 times are equal except f22's, which is a day newer, so f22 comes back "new" only
        ' if the comparison goes past the 21st entry.
        Dim names = Enumerable.Range(1, 22).Select(Function(i) "f" & i & ".txt").ToArray()
        For Each n In names
            ServerFile(n, If(n = "f22.txt", #5/2/2024 12:00:00 PM#, #5/1/2024 12:00:00 PM#))
        Next
        LocalFiles(String.Concat(names.Select(Function(n) n & " 2024-05-01-120000" & vbCrLf)), names)
        RunUpdater()
        Assert.Equal({"old", "new"}, {"f21.txt", "f22.txt"}.Select(AddressOf Content))
    End Sub

    <Fact>
    Public Sub AnErrorReplyStopsTheUpdateAndClosingStartsDorteTro()
        ' Without ServerFile the server has no update folder, so a.txt and its list line must stay
        ' as they were, yet dorteTro must still start.
        LocalFiles("a.txt 2024-05-01-100000" & vbCrLf, "a.txt")
        RunUpdater()
        Assert.Equal("old", Content("a.txt"))
        Assert.Equal("a.txt 2024-05-01-100000" & vbCrLf, Content("exupdate.inc"))
        Assert.True(File.Exists(Path.Combine(App, "dorteTro.started")))
    End Sub
End Class
