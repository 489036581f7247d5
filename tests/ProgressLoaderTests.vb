''' <summary>
''' End-to-end test that starts a Mono FastCGI host and nginx, polls the page and the GIF, kills
''' both processes, and checks the returned markup and the GIF signature.
''' </summary>
Public Class ProgressLoaderTests
    ''' <summary>
    ''' Four directory levels above the test binaries; both server processes run with this as their
    ''' working directory, so their relative paths resolve from it.
    ''' </summary>
    Private ReadOnly root As String = IO.Path.GetFullPath(IO.Path.Combine(AppContext.BaseDirectory, "../../../.."))

    Private Function Start(file As String, args As String) As Process
        Return Process.Start(New ProcessStartInfo(file, args) With {.WorkingDirectory = root})
    End Function

    <Fact>
    Public Sub HostServesThePageWithTheLoader()
        Dim host = Start("fastcgi-mono-server4", "--applications=/:src --socket=tcp:127.0.0.1:9000")
        Dim web = Start("nginx", "-c """ & root & "/nginx.conf""")
        Dim html = "", gif As Byte() = {}
        Try
            Using client As New HttpClient()
                ' Up to 60 one-second retries, which absorbs server startup; any failed request is
                ' swallowed and retried.
                For i = 1 To 60
                    Try
                        html = client.GetStringAsync("http://127.0.0.1:8080/Default.aspx").Result
                        gif = client.GetByteArrayAsync("http://127.0.0.1:8080/progress.gif").Result
                        Exit For
                    Catch
                        Threading.Thread.Sleep(1000)
                    End Try
                Next
            End Using
        Finally
            host.Kill(True)
            web.Kill(True)
        End Try
        ' Each ID allows any word-character prefix before the control name.
        Assert.Matches("<div id=""\w+_Div5"">\s*<img id=""\w+_imgProgressMain"" src=""progress.gif"" />\s*" &
                       "<img id=""\w+_imgProgress1"" src=""progress.gif"" />\s*<span id=""\w+_lblUpdating2"">Updating...</span>", html)
        Assert.Equal("GIF89a", Text.Encoding.ASCII.GetString(gif, 0, 6))
    End Sub
End Class
