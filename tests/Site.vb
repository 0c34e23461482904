''' <summary>
''' Starts the site with the README's start command and a headless Chromium, and stops both after the tests.
''' </summary>
Public Class Site
    Implements IAsyncLifetime

    ''' <summary>
    ''' When PORT is unset the address uses port 8080.
    ''' </summary>
    Public ReadOnly Address As String = "http://127.0.0.1:" & If(Environment.GetEnvironmentVariable("PORT"), "8080") & "/"
    Public Property Browser As IBrowser
    Private server As Process

    Public Async Function InitializeAsync() As Task Implements IAsyncLifetime.InitializeAsync
        ' Four levels above the test binary's directory is taken as the folder holding start.sh.
        Dim root = Path.GetFullPath(Path.Combine(AppContext.BaseDirectory, "..", "..", "..", ".."))
        server = Process.Start("bash", Path.Combine(root, "start.sh"))
        Using client As New HttpClient()
            ' Polls up to 180 times, one second apart; refused connections and non-success
            ' statuses both retry, and if the site never answers the loop simply ends and the
            ' browser still launches.
            For attempt = 1 To 180
                Try
                    If (Await client.GetAsync(Address & "Default.aspx")).IsSuccessStatusCode Then Exit For
                Catch ex As HttpRequestException
                End Try
                Await Task.Delay(1000)
            Next
        End Using
        Browser = Await Puppeteer.LaunchAsync(New LaunchOptions With {
            .Headless = True,
            .ExecutablePath = "/usr/bin/chromium",
            .Args = {"--no-sandbox"}})
    End Function

    Public Async Function DisposeAsync() As Task Implements IAsyncLifetime.DisposeAsync
        Await Browser.CloseAsync()
        ' The server process is bash running the script, so TERM is sent by its id and the kill
        ' command is awaited before waiting on the server itself.
        Process.Start("kill", "-TERM " & server.Id).WaitForExit()
        server.WaitForExit()
    End Function

End Class
