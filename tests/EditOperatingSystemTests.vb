Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Net.Sockets
Imports System.Text.RegularExpressions
Imports Xunit

''' <summary>
''' Each test serves a copy of the built site, with a database of its own, through start.sh,
''' and drives the Edit Operating System page over HTTP as a browser does.
''' </summary>
Public Class EditOperatingSystemTests
    Implements IDisposable

    ''' <summary>
    ''' This is the seeded row as Record prints it: host type 2, then the name and attribute, then
    ''' hours 8 and 18 in hh:mm form.
    ''' </summary>
    Private Const OriginalRecord As String = "2|Windows 10|os-win10|08:00|18:00"
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own copy of the site and
    ''' its own database.
    ''' </summary>
    Private ReadOnly site As String = Path.Combine(Path.GetTempPath(), "editos-" & Path.GetRandomFileName())
    Private ReadOnly client As New HttpClient()
    Private ReadOnly server As Process
    Private ReadOnly pageUrl As String

    Public Sub New()
        Dim root = AppContext.BaseDirectory
        ' Climbs from the test output directory until it reaches the folder that holds start.sh,
        ' and treats that folder as the root.
        Do Until File.Exists(Path.Combine(root, "start.sh"))
            root = Path.GetDirectoryName(root)
        Loop
        FileIO.FileSystem.CopyDirectory(Path.Combine(root, "src"), site)
        Dim database = Path.Combine(site, "App_Data", "app.db")
        ' Removes the copied database so the schema and seed rows are applied to a fresh file.
        File.Delete(database)
        Dim sqlite = Process.Start(New ProcessStartInfo("sqlite3", database) With {.RedirectStandardInput = True})
        sqlite.StandardInput.Write(File.ReadAllText(Path.Combine(site, "App_Data", "schema.sql")) &
            "INSERT INTO HostTypes VALUES (1, 'Server'), (2, 'Workstation');" &
            "INSERT INTO OperatingSystems VALUES (1, 2, 'Windows 10', 'os-win10', 8, 18);")
        ' Closing standard input ends the sqlite3 session, and waiting for exit makes sure the
        ' data is written before the server starts.
        sqlite.StandardInput.Close()
        sqlite.WaitForExit()

        ' Two separate ports are needed: one for HTTP and one for FastCGI. Both reach start.sh
        ' through environment variables.
        Dim port = FreePort(), fastCgiPort = FreePort()
        pageUrl = $"http://127.0.0.1:{port}/admin/hostsoperatingsystems/editoperatingsystem.aspx?id=1"
        Dim start As New ProcessStartInfo(Path.Combine(root, "start.sh"), site)
        start.Environment("PORT") = port.ToString()
        start.Environment("FASTCGI_PORT") = fastCgiPort.ToString()
        server = Process.Start(start)
        ' Polls every 500 ms for up to 60 s until the page answers with success. Connection
        ' failures come out of .Result as an AggregateException and are ignored while the site
        ' starts.
        Dim deadline = DateTime.Now.AddSeconds(60)
        Do
            Threading.Thread.Sleep(500)
            Try
                If client.GetAsync(pageUrl).Result.IsSuccessStatusCode Then Exit Do
            Catch ex As AggregateException
            End Try
        Loop Until DateTime.Now > deadline
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Sends SIGTERM, then waits for the server to exit before the site folder is deleted.
        Process.Start("kill", $"-TERM {server.Id}").WaitForExit()
        server.WaitForExit()
        Directory.Delete(site, True)
    End Sub

    Private Shared Function FreePort() As Integer
        ' Binding to port 0 lets the operating system pick a free port. The listener is stopped so
        ' that the server can bind that port.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        Return port
    End Function

    Private Function GetPage() As String
        Return client.GetStringAsync(pageUrl).Result
    End Function

    ''' <summary>The name and value of every input on the page, as a browser posts them.</summary>
    Private Shared Function Inputs(page As String) As Dictionary(Of String, String)
        Dim fields As New Dictionary(Of String, String)
        ' Hidden fields such as the view state are collected too, so a postback built from them is
        ' accepted. An input with no value attribute maps to an empty string, and when a name
        ' repeats, the last occurrence wins.
        For Each input As Match In Regex.Matches(page, "<input [^>]*>")
            Dim name = Regex.Match(input.Value, "name=""([^""]*)""").Groups(1).Value
            fields(name) = WebUtility.HtmlDecode(Regex.Match(input.Value, "value=""([^""]*)""").Groups(1).Value)
        Next
        Return fields
    End Function

    ''' <summary>What the page shows of the record: host type id, name, AD attribute and the two hours.</summary>
    Private Shared Function Record(page As String) As String
        Dim fields = Inputs(page)
        ' The host type comes from the option marked selected, since the combo box renders as a
        ' select element rather than an input. The five parts are joined in the same order as
        ' OriginalRecord.
        Return String.Join("|", Regex.Match(page, "<option selected=""selected"" value=""([^""]*)""").Groups(1).Value,
            fields("OperatingSystem"), fields("ADAttribute"),
            fields("HeartbeatStartHour$DateEndPeriod"), fields("HeartbeatEndHour$DateInput1"))
    End Function

    ''' <summary>Posts the page back with the given record fields, as a click on the link named target does.</summary>
    Private Function PostBack(page As String, target As String, hostTypeId As String, operatingSystem As String,
                              adAttribute As String, startHour As String, endHour As String) As String
        Dim fields = Inputs(page)
        ' Setting __EVENTTARGET to a link's ID makes the page raise that link's click event, just
        ' as the link's script postback does.
        fields("__EVENTTARGET") = target
        fields("HostTypes") = hostTypeId
        fields("OperatingSystem") = operatingSystem
        fields("ADAttribute") = adAttribute
        fields("HeartbeatStartHour$DateEndPeriod") = startHour
        fields("HeartbeatEndHour$DateInput1") = endHour
        Return client.PostAsync(pageUrl, New FormUrlEncodedContent(fields)).Result.Content.ReadAsStringAsync().Result
    End Function

    <Fact>
    Public Sub OpenShowsTheRecordAmongAllHostTypes()
        Dim page = GetPage()
        ' The list shows every host type ordered by name, while the selected option still matches
        ' the row's host type 2.
        Assert.Contains("<option value=""1"">Server</option>", page)
        Assert.Contains(">Workstation</option>", page)
        Assert.Equal(OriginalRecord, Record(page))
    End Sub

    <Fact>
    Public Sub SaveChangesTheRecordAndClosesTheWindow()
        ' Changes the host type from 2 to 1 and sets new hours 7 and 19. A fresh GET then has to
        ' show exactly these values.
        Dim answer = PostBack(GetPage(), "SaveButton", "1", "Debian 12", "os-debian", "07:00", "19:00")
        Assert.Contains("window.close()", answer)
        Assert.Equal("1|Debian 12|os-debian|07:00|19:00", Record(GetPage()))
    End Sub

    <Fact>
    Public Sub SaveWithAnEmptyRequiredFieldChangesNothing()
        ' Posts with the operating system name left empty and expects validation to fail. No close
        ' script is returned, the posted attribute is echoed back, and the stored row stays
        ' unchanged.
        Dim answer = PostBack(GetPage(), "SaveButton", "1", "", "os-debian", "07:00", "19:00")
        Assert.DoesNotContain("window.close()", answer)
        Assert.Equal("os-debian", Inputs(answer)("ADAttribute"))
        Assert.Equal(OriginalRecord, Record(GetPage()))
    End Sub

    <Fact>
    Public Sub CancelChangesNothingAndClosesTheWindow()
        ' Posts changed values through Cancel, which never writes. The window closes, but the row
        ' still reads as OriginalRecord.
        Dim answer = PostBack(GetPage(), "CancelButton", "1", "Debian 12", "os-debian", "07:00", "19:00")
        Assert.Contains("window.close()", answer)
        Assert.Equal(OriginalRecord, Record(GetPage()))
    End Sub
End Class
