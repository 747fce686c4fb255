' Serves a copy of src/ as the start command does, on a database of its own made from the shipped schema and
' filled with the README's example (password 1) and with twelve users' permissions on password 2.
Public Class PageServer
    Implements IDisposable

    ''' <summary>
    ''' Climbs four directory levels from the directory the test assembly runs in to reach the
    ''' repository root, where src, start and example.sql are found.
    ''' </summary>
    Public Shared ReadOnly Repository As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../.."))

    ' Password 2's users in the order they were inserted, which is the order that the unsorted grid lists them.
    Public ReadOnly Users As String() = Enumerable.Range(0, 12).Select(Function(i) $"User {(i * 5) Mod 12 + 1:00}").ToArray()

    ''' <summary>
    ''' A fresh random directory under the temp path, so runs never share files; Dispose deletes it.
    ''' </summary>
    Private ReadOnly root As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly port As Integer
    Private ReadOnly server As Process

    Public Sub New()
        ' Because root does not exist yet, cp -r creates it as a copy of src rather than nesting
        ' src inside it.
        Process.Start("cp", $"-r ""{Repository}/src"" ""{root}""").WaitForExit()
        ' Removing the copied database leaves the server to make its own; the rows below are then
        ' written into that one.
        File.Delete(Path.Combine(root, "App_Data/passwords.db"))
        ' Binding port 0 lets the system pick a free loopback port. The listener is stopped at
        ' once so the server can bind that port.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        port = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        Dim start As New ProcessStartInfo("bash", $"""{Repository}/start"" --no-build") With {.UseShellExecute = False}
        start.EnvironmentVariables("WEB_ROOT") = root
        start.EnvironmentVariables("PORT") = port.ToString()
        server = Process.Start(start)
        ' Polls every 500 ms. Once 90 seconds have passed, the When filter fails and the
        ' WebException escapes, so the fixture fails. Any HTTP error status also raises
        ' WebException and keeps the loop waiting.
        Dim deadline As Date = Date.Now.AddSeconds(90)
        Do
            Try
                Fetch(0)
                Exit Do
            Catch ex As WebException When Date.Now < deadline
                Threading.Thread.Sleep(500)
            End Try
        Loop
        Using connection As New SqliteConnection($"Data Source={root}/App_Data/passwords.db")
            connection.Open()
            Using example As New SqliteCommand(File.ReadAllText(Path.Combine(Repository, "example.sql")), connection)
                example.ExecuteNonQuery()
            End Using
            Using password As New SqliteCommand("INSERT INTO Passwords (PasswordID, PasswordListID, Title) VALUES (@PasswordID, @PasswordListID, @Title)", connection)
                password.Parameters.AddWithValue("@PasswordID", 2)
                password.Parameters.AddWithValue("@PasswordListID", 1)
                password.Parameters.AddWithValue("@Title", "Shared Admin")
                password.ExecuteNonQuery()
            End Using
            ' Users runs User 01, 06, 11, 04, 09 and so on, from (i*5 mod 12)+1. Since 5 and 12
            ' share no factor, each of 1 to 12 appears exactly once. Insertion order therefore
            ' differs from alphabetical order, which the sorting test relies on.
            For Each user As String In Users
                Using insert As New SqliteCommand("INSERT INTO Users (UserID, UserName) VALUES (@UserID, @UserName); INSERT INTO PasswordACL (PasswordID, UserID, Permissions, AccessNotes) VALUES (@PasswordID, @UserID, @Permissions, @AccessNotes)", connection)
                    ' The UserID becomes "acme\User01" and so on; the name tooltip test rebuilds
                    ' exactly this from the shown name.
                    insert.Parameters.AddWithValue("@UserID", "acme\" & user.Replace(" ", ""))
                    insert.Parameters.AddWithValue("@UserName", user)
                    insert.Parameters.AddWithValue("@PasswordID", 2)
                    insert.Parameters.AddWithValue("@Permissions", "V")
                    insert.Parameters.AddWithValue("@AccessNotes", "Notes of " & user)
                    insert.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    Public Function Url(path As String) As String
        Return $"http://127.0.0.1:{port}/{path}"
    End Function

    Private Function PageUrl(passwordID As Integer) As String
        Return Url($"passwords/shared/viewindividualpermissions.aspx?PasswordID={passwordID}")
    End Function

    Public Function Fetch(passwordID As Integer) As String
        Using client As New WebClient()
            Return client.DownloadString(PageUrl(passwordID))
        End Using
    End Function

    ' Posts the page back as a browser does: its hidden fields, and the given fields on top.
    Public Function PostBack(passwordID As Integer, page As String, ParamArray fields As String()) As String
        Dim form As New Specialized.NameValueCollection()
        ' Expects the attributes in the order type, name, id, value; a hidden input written any
        ' other way is not posted back. Values are HTML-decoded because the page encodes them,
        ' view state included.
        For Each hidden As Match In Regex.Matches(page, "<input type=""hidden"" name=""([^""]+)"" id=""[^""]*"" value=""([^""]*)""")
            form(hidden.Groups(1).Value) = WebUtility.HtmlDecode(hidden.Groups(2).Value)
        Next
        ' Fields come as name/value pairs; an odd count throws IndexOutOfRangeException at
        ' fields(i + 1).
        For i As Integer = 0 To fields.Length - 1 Step 2
            form(fields(i)) = fields(i + 1)
        Next
        Using client As New WebClient()
            Return Encoding.UTF8.GetString(client.UploadValues(PageUrl(passwordID), form))
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Sends SIGTERM and waits for the server to exit before the directory it serves from is
        ' deleted.
        Process.Start("kill", $"-TERM {server.Id}").WaitForExit()
        server.WaitForExit()
        Directory.Delete(root, True)
    End Sub
End Class

''' <summary>
''' xUnit builds one PageServer for all test classes in the "Page" collection, disposes it after the
''' last one, and does not run those classes in parallel.
''' </summary>
<CollectionDefinition("Page")>
Public Class PageCollection
    Implements ICollectionFixture(Of PageServer)
End Class
