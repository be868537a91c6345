''' <summary>
''' Starts the site the README's way (start.sh) on a port of its own, waits until the page answers,
''' and stops it, nginx and the Mono server with it, when the tests end.
''' </summary>
Public Class SiteFixture
    Implements IDisposable

    Public Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(AppContext.BaseDirectory, "..", "..", "..", ".."))
    Public Const Port As Integer = 18080
    Public Const PagePath As String = "/passwords/shared/provideaccessreason2.aspx"
    Public ReadOnly BaseUrl As String = "http://127.0.0.1:" & Port

    Private ReadOnly Site As Process

    Public Sub New()
        Dim start As New ProcessStartInfo("bash", Path.Combine(Root, "start.sh"))
        start.Environment("PORT") = Port.ToString()
        start.RedirectStandardOutput = True
        start.RedirectStandardError = True
        Site = Process.Start(start)
        Site.BeginOutputReadLine()
        Site.BeginErrorReadLine()

        Using client As New HttpClient()
            Dim deadline = DateTime.Now.AddMinutes(4)
            Do
                Try
                    If client.GetAsync(BaseUrl & PagePath).Result.StatusCode = HttpStatusCode.OK Then Return
                Catch ex As AggregateException
                End Try
                If Site.HasExited OrElse DateTime.Now > deadline Then Throw New Exception("The site did not start.")
                Threading.Thread.Sleep(500)
            Loop
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Process.Start("kill", "-TERM " & Site.Id).WaitForExit()
        Site.WaitForExit(30000)
    End Sub
End Class

<CollectionDefinition("Site")>
Public Class SiteCollection
    Implements ICollectionFixture(Of SiteFixture)
End Class
