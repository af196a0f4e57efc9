' Talks HTTP to the site that test.sh starts, as a browser would, signed in as one of the sample users.
Public Class PageTests

    Private Const Site As String = "http://127.0.0.1:8080"

    Private Shared Function SignIn(ByVal userName As String) As HttpClient
        ' Redirects are not followed, so tests see each 302 and its Location; the cookie container
        ' keeps the session cookie between requests on one client. The Basic password is the user
        ' name plus "-password", so "admin" sends "admin:admin-password", Base64 encoded.
        Dim client As New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False, .CookieContainer = New CookieContainer()})
        client.BaseAddress = New Uri(Site)
        client.DefaultRequestHeaders.Authorization = New Headers.AuthenticationHeaderValue("Basic",
            Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(userName + ":" + userName + "-password")))
        Return client
    End Function

    ''' <summary>
    ''' Takes the value of the first tag whose name attribute is the given name and whose value
    ''' attribute comes after it, then HTML-decodes it; with no match it returns an empty string.
    ''' </summary>
    Private Shared Function HiddenField(ByVal page As String, ByVal name As String) As String
        Return WebUtility.HtmlDecode(Regex.Match(page, "name=""" + name + """[^>]*value=""([^""]*)""").Groups(1).Value)
    End Function

    <Fact>
    Public Sub OpensForTheSecurityAdminWithTheRole()
        Dim response = SignIn("admin").GetAsync("/default.aspx").Result
        Dim page = response.Content.ReadAsStringAsync().Result

        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        Assert.Contains("&nbsp;PowerShell Scripts</div>", page)
        Assert.Contains(">Scripts - Account Discovery</a>", page)
        Assert.Contains(">Scripts - Password Reset</a>", page)
        Assert.Contains(">Scripts - Password Validation</a>", page)
        ' Limits the style check to the head; with no "</head>" in the page, IndexOf gives -1 and
        ' Substring throws.
        Dim head = page.Substring(0, page.IndexOf("</head>"))
        Assert.Matches("<style type=""text/css"">\s*body { font-family: Tahoma; font-size: 12px; }\s*</style>", head)
    End Sub

    <Theory>
    <InlineData("auditor")>
    <InlineData("user")>
    Public Sub RefusesEveryoneElse(ByVal userName As String)
        Dim response = SignIn(userName).GetAsync("/default.aspx").Result

        ' A 302 reaches the assertion only because SignIn turns off automatic redirects.
        Assert.Equal(HttpStatusCode.Found, response.StatusCode)
        Assert.Equal("/error/nonsecurityadmin.aspx", response.Headers.Location.OriginalString)
    End Sub

    <Fact>
    Public Sub ButtonsLeadToTheScriptPages()
        Dim client = SignIn("admin")
        Dim page = client.GetStringAsync("/default.aspx").Result
        Dim buttons As New Dictionary(Of String, String) From {
            {"AccountDiscoveryButton", "/admin/powershellscripts/discovery/"},
            {"ScriptsButton", "/admin/powershellscripts/resets/"},
            {"ValidationButton", "/admin/powershellscripts/validation/"}}

        ' Every post reuses the view state and event validation from the single GET, on the same
        ' client so the session carries over.
        For Each button In buttons
            Dim form As New FormUrlEncodedContent(New Dictionary(Of String, String) From {
                {"__VIEWSTATE", HiddenField(page, "__VIEWSTATE")},
                {"__EVENTVALIDATION", HiddenField(page, "__EVENTVALIDATION")},
                {"__EVENTARGUMENT", ""},
                {"__EVENTTARGET", button.Key}})
            Dim response = client.PostAsync("/default.aspx", form).Result

            Assert.Equal(HttpStatusCode.Found, response.StatusCode)
            Assert.Equal(button.Value, response.Headers.Location.OriginalString)
        Next
    End Sub

End Class
