''' <summary>The page's server-side behaviour, over HTTP against the site as start.sh serves it.</summary>
<Collection("Site")>
Public Class PageTests
    ''' <summary>
    ''' The running site, shared with BrowserTests through the Site collection.
    ''' </summary>
    Private ReadOnly Site As SiteFixture
    ''' <summary>
    ''' Redirects are not followed, so tests can read a 302 and its Location; cookies are not
    ''' managed, so each request carries only the Cookie header it is given.
    ''' </summary>
    Private ReadOnly Client As New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False, .UseCookies = False})

    Public Sub New(site As SiteFixture)
        Me.Site = site
    End Sub

    ''' <summary>
    ''' query must be empty or start with '?', since it is appended straight to the page path.
    ''' </summary>
    Private Function [Get](query As String, Optional cookie As String = Nothing) As HttpResponseMessage
        Dim request As New HttpRequestMessage(HttpMethod.Get, Site.BaseUrl & SiteFixture.PagePath & query)
        If cookie IsNot Nothing Then request.Headers.Add("Cookie", cookie)
        Return Client.SendAsync(request).Result
    End Function

    Private Shared Function SessionCookie(response As HttpResponseMessage) As String
        ' Keeps the name=value part of the first Set-Cookie header, so 'ASP.NET_SessionId=abc;
        ' path=/; HttpOnly' gives 'ASP.NET_SessionId=abc'; GetValues throws if no cookie is set.
        Return response.Headers.GetValues("Set-Cookie").First().Split(";"c)(0)
    End Function

    ''' <summary>Gets the page, then posts it back the way a click on Next does.</summary>
    Private Function ClickNext(query As String, reason As String) As HttpResponseMessage
        Dim page = [Get](query)
        Dim fields As New Dictionary(Of String, String)
        ' Gathers hidden fields whose names start with two underscores, such as __VIEWSTATE, and
        ' HTML-decodes their values so the form encoding posts them as the browser would.
        For Each field As Match In Regex.Matches(page.Content.ReadAsStringAsync().Result, "<input type=""hidden"" name=""(__\w+)"" id=""\1"" value=""([^""]*)""")
            fields(field.Groups(1).Value) = WebUtility.HtmlDecode(field.Groups(2).Value)
        Next
        ' __EVENTTARGET names the control the way the page's postback script does for a click on
        ' Next.
        fields("__EVENTTARGET") = "NextButton"
        fields("Reason") = reason

        Dim request As New HttpRequestMessage(HttpMethod.Post, Site.BaseUrl & SiteFixture.PagePath & query)
        ' The GET's session cookie keeps the post in a live session; a cookie for an unknown
        ' session would send it to the expired-session page.
        request.Headers.Add("Cookie", SessionCookie(page))
        request.Content = New FormUrlEncodedContent(fields)
        Return Client.SendAsync(request).Result
    End Function

    <Fact>
    Public Sub GetShowsThePopupWithTheSiteStylingAndTheHeadScript()
        Dim response = [Get]("?ViewPassword=a'b")
        Dim html = response.Content.ReadAsStringAsync().Result
        Dim head = html.Substring(0, html.IndexOf("</head>"))
        ' Every add element with a key in the site's web.config, which is where ReturnCSSStyling's
        ' FontFamily and FontSize come from.
        Dim settings = XDocument.Load(Path.Combine(SiteFixture.Root, "src", "web.config")).Descendants("add").Where(Function(e) e.Attribute("key") IsNot Nothing).ToDictionary(Function(e) e.Attribute("key").Value, Function(e) e.Attribute("value").Value)
        Dim resource = File.ReadAllText(Path.Combine(SiteFixture.Root, "src", "ASP", "provideaccessreason2.aspx.txt"))

        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        Assert.Contains("&nbsp;Provide Reason for Access</div>", html)
        Assert.Contains("<li class=""rtsLI rtsSelected""><span class=""rtsTxt"">Password Access</span></li>", html)
        Assert.Contains("<input type=""text"" maxlength=""100"" name=""Reason"" id=""Reason""", html)
        Assert.Contains("font-family: " & settings("FontFamily") & "; font-size: " & settings("FontSize") & ";", head)
        ' The head script whole: the encoded ViewPassword, the resource's two slices and, without
        ' NavFrom, the passwords grid's refresh between them.
        Assert.Contains("var ViewPassword = 'a\u0027b" & resource.Substring(0, 1932) & vbCrLf &
                        "                top.frames['shell_frame'].refreshPasswordsGrid('');" & vbCrLf & "            " &
                        resource.Substring(1932) & "</head>", html)
        Assert.DoesNotContain("refreshHomePageGrids", html)
        ' The compiled application must not be served as a static file.
        Assert.Equal(HttpStatusCode.NotFound, Client.GetAsync(Site.BaseUrl & "/bin/App.dll").Result.StatusCode)
    End Sub

    <Fact>
    Public Sub NavFromPasswordsHomeRefreshesTheHomePageGrids()
        Dim html = [Get]("?NavFrom=PasswordsHome").Content.ReadAsStringAsync().Result

        Assert.Contains(vbCrLf & "                    top.frames['shell_frame'].refreshHomePageGrids('');" & vbCrLf, html)
        Assert.DoesNotContain("refreshPasswordsGrid", html)
    End Sub

    <Theory>
    <InlineData("EditPassword", "editpassword.aspx")>
    <InlineData("ViewHistory", "viewhistory.aspx")>
    Public Sub NextSendsTheUserOnWithTheIncomingQuery(navBackTo As String, target As String)
        ' Title carries an encoded + and &, so the expected Location shows the query is passed on
        ' verbatim; decoded, a%2Bb%26c would split into two parameters.
        Dim query = "NavBackTo=" & navBackTo & "&PasswordListID=3&PasswordID=7&Title=a%2Bb%26c"
        Dim response = ClickNext("?" & query, "Audit")

        Assert.Equal(HttpStatusCode.Found, response.StatusCode)
        Assert.Equal("/passwords/shared/" & target & "?ReasonProvided=True&" & query, response.Headers.Location.OriginalString)
    End Sub

    <Theory>
    <InlineData("?NavBackTo=PasswordList&ViewPassword=True")>
    <InlineData("?ViewPassword=True")>
    Public Sub NextWithAnotherNavBackToOrNoneLeavesTheUserOnThePage(query As String)
        ' Without NavBackTo set to EditPassword or ViewHistory, Next renders the page again
        ' instead of redirecting.
        Dim response = ClickNext(query, "Audit")

        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        ' Reason keeps the posted value, which shows the postback was handled and rendered.
        Assert.Contains("<input type=""text"" value=""Audit"" maxlength=""100"" name=""Reason"" id=""Reason""", response.Content.ReadAsStringAsync().Result)
    End Sub

    <Fact>
    Public Sub MarkupInTheQueryIsRefused()
        ' ASP.NET request validation rejects the decoded script tag in the query string with an
        ' error before the page can echo it.
        Dim response = [Get]("?ViewPassword=%3Cscript%3Ealert(1)%3C/script%3E")

        Assert.Equal(HttpStatusCode.InternalServerError, response.StatusCode)
        Assert.DoesNotContain("<script>alert(1)", response.Content.ReadAsStringAsync().Result)
    End Sub

    <Fact>
    Public Sub AnExpiredSessionIsSentToTheErrorPageAndALiveOneIsNot()
        ' A session id the server never issued: the runtime must start a new session while the
        ' cookie is present, which QuerySessionStatus treats as expired.
        Dim expired = [Get]("", "ASP.NET_SessionId=AAAAAAAAAAAAAAAAAAAAAAAA")
        ' The first GET creates a session, and sending its cookie back finds that session live, so
        ' the page is served.
        Dim live = [Get]("", SessionCookie([Get]("")))

        Assert.Equal(HttpStatusCode.Found, expired.StatusCode)
        Assert.Equal("/error/sessionexpired.aspx", expired.Headers.Location.OriginalString)
        Assert.Equal(HttpStatusCode.OK, live.StatusCode)
    End Sub
End Class
