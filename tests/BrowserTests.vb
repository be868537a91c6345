''' <summary>
''' The page's client-side behaviour, in headless Chromium. The popup runs the way the site opens it: in
''' a frame beside a frame named shell_frame, whose refresh functions record their calls, in a shell
''' that the test writes into a page of the site's own origin.
''' </summary>
<Collection("Site")>
Public Class BrowserTests
    Implements IDisposable

    ''' <summary>
    ''' Started once for every test class in the Site collection and shared between them.
    ''' </summary>
    Private ReadOnly Site As SiteFixture
    ''' <summary>
    ''' A fresh browser for each test, since xUnit builds the class anew for every test and calls
    ''' Dispose after it.
    ''' </summary>
    Private ReadOnly Driver As ChromeDriver

    Public Sub New(site As SiteFixture)
        Me.Site = site
        Dim options As New ChromeOptions With {.BinaryLocation = "/usr/bin/chromium"}
        ' A new temporary profile directory for each instance keeps each browser's cookies and
        ' storage apart.
        options.AddArguments("--headless", "--no-sandbox", "--disable-gpu", "--disable-quic", "--no-first-run",
                             "--disable-background-networking", "--disable-component-update", "--disable-sync",
                             "--user-data-dir=" & Directory.CreateTempSubdirectory().FullName)
        ' Records console and network messages so that LoadsCleanlyAndFitsItsFrameToTheContent can
        ' check that none are severe.
        options.SetLoggingPreference(LogType.Browser, LogLevel.All)
        Driver = New ChromeDriver(ChromeDriverService.CreateDefaultService("/usr/bin", "chromedriver"), options)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Driver.Quit()
    End Sub

    ''' <summary>Writes the shell and opens the popup in its frame with the given query.</summary>
    Private Sub OpenPopup(query As String)
        ' The shell must be on the site's origin so the popup's script can reach
        ' top.frames['shell_frame'] and its functions; /shell itself answers 404, an error the
        ' last test leaves out.
        Driver.Navigate().GoToUrl(Site.BaseUrl & "/shell")
        ' document.write replaces the 404 page with the two frames, and the refresh functions are
        ' set on shell_frame only after document.close; they push onto calls in the top window.
        Driver.ExecuteScript(
            "document.open();" &
            "document.write('<iframe name=""shell_frame""></iframe><iframe id=""popup"" src=""" & SiteFixture.PagePath & query & """></iframe>');" &
            "document.close();" &
            "window.calls = [];" &
            "frames['shell_frame'].refreshHomePageGrids = function () { calls.push('refreshHomePageGrids'); };" &
            "frames['shell_frame'].refreshPasswordsGrid = function () { calls.push('refreshPasswordsGrid'); };")
        Driver.SwitchTo().Frame(Driver.FindElement(By.Id("popup")))
        ' The popup loads on its own, so waiting for Reason makes sure its markup exists before
        ' any typing or clicking.
        WaitFor(Function() Driver.FindElements(By.Id("Reason")).Count = 1)
    End Sub

    ''' <summary>
    ''' Polls every 100 ms for up to 20 seconds and throws TimeoutException past the deadline; the
    ''' condition is checked before the first sleep, so one that is already true returns at once.
    ''' </summary>
    Private Shared Sub WaitFor(condition As Func(Of Boolean))
        Dim deadline = DateTime.Now.AddSeconds(20)
        Do Until condition()
            If DateTime.Now > deadline Then Throw New TimeoutException()
            Threading.Thread.Sleep(100)
        Loop
    End Sub

    ''' <summary>The refresh calls recorded by the shell, and whether the popup's frame is still there.</summary>
    Private Function Shell() As (Calls As String, PopupOpen As Boolean)
        ' Scripts run in the current frame, so this returns to the top document, where calls and
        ' the popup frame live; a caller that goes on inside the popup must switch back into it.
        Driver.SwitchTo().DefaultContent()
        ' Calls joined with commas: one Cancel gives 'refreshHomePageGrids', and no calls give the
        ' empty string.
        Return (String.Join(",", CType(Driver.ExecuteScript("return calls;"), IEnumerable(Of Object))),
                CBool(Driver.ExecuteScript("return document.getElementById('popup') !== null;")))
    End Function

    <Fact>
    Public Sub EnterInReasonGoesOnToEditPassword()
        OpenPopup("?NavBackTo=EditPassword&PasswordID=7")
        ' Enter in Reason must act as Next, sending the popup frame to editpassword.aspx with
        ' ReasonProvided=True ahead of the incoming query.
        Driver.FindElement(By.Id("Reason")).SendKeys("Audit" & Keys.Enter)

        Driver.SwitchTo().DefaultContent()
        WaitFor(Function() CStr(Driver.ExecuteScript("return document.getElementById('popup').contentWindow.location.href;")).EndsWith(
            "/passwords/shared/editpassword.aspx?ReasonProvided=True&NavBackTo=EditPassword&PasswordID=7"))
    End Sub

    <Fact>
    Public Sub NextWithAnEmptyReasonAlertsAndSendsNothing()
        OpenPopup("?NavBackTo=EditPassword")
        ' The flag is lost only if the page reloads, so finding it still true after the alert
        ' shows no postback happened.
        Driver.ExecuteScript("window.unsent = true;")
        Driver.FindElement(By.Id("NextButton")).Click()

        Dim alert = Driver.SwitchTo().Alert()
        Assert.Contains("Reason is a required field", alert.Text)
        alert.Accept()
        ' Allows a postback, had one started, time to replace the window.
        Threading.Thread.Sleep(1000)
        Assert.True(CBool(Driver.ExecuteScript("return window.unsent === true;")))
    End Sub

    <Fact>
    Public Sub CancelRefreshesTheGridThatNavFromPicksAndClosesThePopup()
        OpenPopup("?NavFrom=PasswordsHome&NavBackTo=EditPassword")
        Driver.FindElement(By.Id("CancelButton")).Click()

        ' NavFrom=PasswordsHome picks the home page grids, and afterwards the popup's frame is
        ' gone.
        Assert.Equal(("refreshHomePageGrids", False), Shell())
    End Sub

    <Fact>
    Public Sub ViewPasswordClosesThePopupOnceTheReasonIsGiven()
        OpenPopup("?ViewPassword=True&NavBackTo=PasswordList")
        ' Before Next nothing has been refreshed and the frame is still there.
        Assert.Equal(("", True), Shell())

        Driver.SwitchTo().Frame(Driver.FindElement(By.Id("popup")))
        Driver.FindElement(By.Id("Reason")).SendKeys("Audit")
        Driver.FindElement(By.Id("NextButton")).Click()
        Driver.SwitchTo().DefaultContent()
        ' The close does not follow the click at once, so it is polled for.
        WaitFor(Function() Not Shell().PopupOpen)

        Assert.Equal(("refreshPasswordsGrid", False), Shell())
    End Sub

    <Fact>
    Public Sub LoadsCleanlyAndFitsItsFrameToTheContent()
        OpenPopup("?NavBackTo=EditPassword")
        Dim statuses = CType(Driver.ExecuteScript(
            "var s = {}; performance.getEntriesByType('resource').forEach(function (e) { s[new URL(e.name).pathname] = e.responseStatus; }); return s;"),
            IDictionary(Of String, Object))
        ' The content's extent and the frame's inner size, each as width x height.
        Dim fit = CType(Driver.ExecuteScript(
            "var box = document.getElementById('outerPageContainer').getBoundingClientRect(), view = document.documentElement;" &
            "return [Math.ceil(box.right) + 'x' + Math.ceil(box.bottom), view.clientWidth + 'x' + view.clientHeight];"),
            IReadOnlyList(Of Object))

        For Each file In {"/App_Themes/stylesheet-8000.css", "/App_JScript/jquery-1.9.1.min.js", "/App_JScript/cs_library-8000.min.js", "/images/black-alert-16.png"}
            ' 200L because WebDriver hands back the script's numbers as Long; a file missing from
            ' the map throws KeyNotFoundException.
            Assert.Equal(200L, statuses(file))
        Next
        ' Equal strings, such as '640x480' for both, mean the content's extent exactly matches the
        ' frame's inner size.
        Assert.Equal(fit(0), fit(1))
        ' The shell's own page and its icon are not the site's: their 404s are left out.
        Assert.Empty(Driver.Manage().Logs.GetLog(LogType.Browser).Where(
            Function(entry) entry.Level = LogLevel.Severe AndAlso
                Not entry.Message.StartsWith(Site.BaseUrl & "/shell ") AndAlso Not entry.Message.StartsWith(Site.BaseUrl & "/favicon.ico ")))
    End Sub
End Class
