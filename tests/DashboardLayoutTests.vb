''' <summary>The page's jobs over HTTP against the site that site.sh serves, one session a test.</summary>
Public Class DashboardLayoutTests
    Private Const PagePath As String = "/admin/useraccountpolicies/dashboardlayout.aspx"
    ''' <summary>
    ''' Redirects are not followed, so tests can check the status and Location header. The cookie
    ''' container keeps the session cookie between requests. xUnit builds a new instance for each
    ''' test, so each test gets its own client and session.
    ''' </summary>
    Private ReadOnly Client As New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False, .CookieContainer = New CookieContainer()}) With {.BaseAddress = New Uri("http://127.0.0.1:8080")}

    Private Function Post(Path As String, Form As Dictionary(Of String, String)) As HttpResponseMessage
        Return Client.PostAsync(Path, New FormUrlEncodedContent(Form)).Result
    End Function

    Private Function SignIn(UserID As String) As HttpResponseMessage
        ' The sign-in handler stores the user ID in the session and answers with a redirect to the
        ' page, which this client does not follow.
        Return Post("/logon.aspx?ReturnUrl=" & Uri.EscapeDataString(PagePath), New Dictionary(Of String, String) From {{"UserID", UserID}})
    End Function

    Private Function OpenPage() As String
        Return Client.GetStringAsync(PagePath).Result
    End Function

    ''' <summary>Posts Accept &amp; Close with each dock in the given zone and the given boxes ticked.</summary>
    Private Function Save(Page As String, Zones As Dictionary(Of String, String), ParamArray Ticked As String()) As String
        Dim Form As New Dictionary(Of String, String)(Zones)
        ' Copies each hidden field whose name starts with two underscores, HTML-decoded, from the
        ' rendered page. This lets the postback carry the page's own state fields.
        For Each Field As Match In Regex.Matches(Page, "<input type=""hidden"" name=""(__\w+)"" id=""\w+"" value=""([^""]*)""")
            Form(Field.Groups(1).Value) = WebUtility.HtmlDecode(Field.Groups(2).Value)
        Next
        ' Names SaveButton as the control that raised the postback. Boxes not listed in Ticked are
        ' left out of the form, as a browser would leave them.
        Form("__EVENTTARGET") = "SaveButton"
        For Each Box As String In Ticked
            ' "on" is what a browser sends for a ticked checkbox that has no value attribute.
            Form(Box) = "on"
        Next
        Return Post(PagePath, Form).Content.ReadAsStringAsync().Result
    End Function

    ''' <summary>The docks as the page shows them, zone by zone, then the ticked boxes.</summary>
    Private Shared Function Layout(Page As String) As String
        ' Each dock's select is named after its dock. The zone comes from its selected option and
        ' the dock name has the "Dock" suffix cut. For example, SearchPasswordsDock set to Zone1
        ' gives "Zone1:SearchPasswords". Sorting makes the result depend on zones, not render
        ' order.
        Dim Zones = Regex.Matches(Page, "<select name=""(\w+)Dock"">.*?<option selected=""selected"">(Zone\d)</option>").Select(Function(Dock) Dock.Groups(2).Value & ":" & Dock.Groups(1).Value)
        ' Ticked boxes stay in page order and are not sorted.
        Dim Ticked = Regex.Matches(Page, "name=""Show(\w+)"" checked").Select(Function(Box) Box.Groups(1).Value)
        Return String.Join(";", Zones.Order()) & "|" & String.Join(",", Ticked)
    End Function

    ''' <summary>
    ''' Field names are the select names. Each dock is in a different zone, and no dock is in its
    ''' default zone.
    ''' </summary>
    Private Shared ReadOnly Moved As New Dictionary(Of String, String) From {
        {"SearchPasswordsDock", "Zone2"}, {"RecentPasswordsDock", "Zone1"}, {"FavoritePasswordsDock", "Zone4"}, {"FavoritePasswordListsDock", "Zone3"}}

    Private Const DefaultLayout As String = "Zone1:SearchPasswords;Zone2:FavoritePasswords;Zone3:RecentPasswords;Zone4:FavoritePasswordLists|SearchPasswords,FavoritePasswords"

    <Fact>
    Public Sub AdministratorFirstSeesTheDefaultLayoutAndTheSiteStyling()
        SignIn("admin")
        Dim Page As String = OpenPage()

        Assert.Equal(DefaultLayout, Layout(Page))
        ' The styling must sit inside head, taken from the CSSStyling setting.
        Assert.Matches("(?s)<head.*<style type=""text/css"">body \{ font-family: .*</style>.*</head>", Page)
    End Sub

    <Fact>
    Public Sub AcceptAndCloseHandsBackTheLayoutAndKeepsItForTheSession()
        SignIn("admin")
        Dim Response As String = Save(OpenPage(), Moved, "ShowRecentPasswords", "ShowFavoritePasswordLists")

        ' The handed-back string goes in zone order. Each entry has the dock's title with spaces
        ' and whether its box was ticked. Only RecentPasswords and FavoritePasswordLists were
        ' ticked, so only they are True.
        Assert.Contains("SaveAndClose('Zone1:Recent Passwords:True;Zone2:Search Passwords:False;Zone3:Favorite Password Lists:True;Zone4:Favorite Passwords:False');", Response)
        ' Reopening the page in the same session shows the saved layout.
        Assert.Equal("Zone1:RecentPasswords;Zone2:SearchPasswords;Zone3:FavoritePasswordLists;Zone4:FavoritePasswords|RecentPasswords,FavoritePasswordLists", Layout(OpenPage()))
    End Sub

    <Fact>
    Public Sub AcceptAndCloseWithTwoPanelsInAZoneAlertsAndSavesNothing()
        SignIn("admin")
        Dim Crowded As New Dictionary(Of String, String)(Moved)
        ' SearchPasswords joins RecentPasswords in Zone1, which leaves Zone2 empty.
        Crowded("SearchPasswordsDock") = "Zone1"
        Dim Response As String = Save(OpenPage(), Crowded)

        Assert.Contains("alert(""You must only have one Panel per Zone before you can save any changes."");", Response)
        Assert.DoesNotContain("SaveAndClose('", Response)
        ' An unchanged default layout shows that the rejected save kept nothing.
        Assert.Equal(DefaultLayout, Layout(OpenPage()))
    End Sub

    <Fact>
    Public Sub UserWithoutTheRoleIsSentToTheErrorPage()
        SignIn("user")
        Dim Response As HttpResponseMessage = Client.GetAsync(PagePath).Result

        Assert.Equal(HttpStatusCode.Found, Response.StatusCode)
        ' The signed-in user has no matching role entry.
        Assert.Equal("/error/nonsecurityadmin.aspx", Response.Headers.Location.OriginalString)
    End Sub

    <Fact>
    Public Sub VisitorIsSentToSignInAndBack()
        Dim Response As HttpResponseMessage = Client.GetAsync(PagePath).Result

        Assert.Equal(HttpStatusCode.Found, Response.StatusCode)
        ' The Location header is URL-encoded, so it is unescaped before comparing.
        Assert.Equal("/logon.aspx?ReturnUrl=" & PagePath, Uri.UnescapeDataString(Response.Headers.Location.OriginalString))
        Assert.EndsWith(PagePath, SignIn("admin").Headers.Location.OriginalString)
    End Sub
End Class
