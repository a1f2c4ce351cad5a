Imports System.Collections.Generic
Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports Xunit

''' <summary>
''' Joining the Site collection shares one SiteFixture, and so one running site, across these tests,
''' and xUnit does not run tests of one collection in parallel.
''' </summary>
<Collection("Site")>
Public Class HostTabsTests
    Private Const PagePath As String = "/hosts/hosttabs.aspx"
    Private ReadOnly client As HttpClient

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own HttpClient and cookie
    ''' jar and starts signed out. Redirects are not followed so that tests can check the 302
    ''' responses themselves. The site argument is not stored; taking it makes xUnit start the site
    ''' before any test runs.
    ''' </summary>
    Public Sub New(ByVal site As SiteFixture)
        client = New HttpClient(New HttpClientHandler() With {.CookieContainer = New CookieContainer(), .AllowAutoRedirect = False}) With {.BaseAddress = New Uri(SiteFixture.BaseUrl)}
    End Sub

    ''' <summary>
    ''' The sign-in handler puts UserID in the session and answers with a redirect. The response is
    ''' not needed, only the session cookie that the client keeps.
    ''' </summary>
    Private Function SignIn() As HttpResponseMessage
        Return client.GetAsync("/logon.aspx?UserID=alice&ReturnUrl=" & Uri.EscapeDataString(PagePath)).Result
    End Function

    Private Function GetPage() As String
        SignIn()
        Dim response As HttpResponseMessage = client.GetAsync(PagePath).Result
        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        Return response.Content.ReadAsStringAsync().Result
    End Function

    ''' <summary>
    ''' Returns True when every part occurs in order, each found at or after one character past the
    ''' start of the previous match. For "abcab" with parts "b", "a", it finds b at 1 and then a at
    ''' 3, giving True. With parts "a", "a", "a" it finds 0 and 3, then no a from 4 on, giving
    ''' False.
    ''' </summary>
    Private Shared Function Before(ByVal html As String, ByVal ParamArray parts As String()) As Boolean
        Dim at As Integer = -1
        For Each part As String In parts
            Dim found As Integer = html.IndexOf(part, at + 1, StringComparison.Ordinal)
            If found < 0 Then Return False
            at = found
        Next
        Return True
    End Function

    <Fact>
    Public Sub SignedInUserGetsTheWholePage()
        Dim html As String = GetPage()
        ' Cuts the page at the first "</head>". A page without one makes IndexOf return -1, and
        ' Substring then throws, which fails the test.
        Dim head As String = html.Substring(0, html.IndexOf("</head>", StringComparison.Ordinal))
        ' The head must hold the links, then the title, then the general style block before the
        ' hosts-tabs block. Both blocks take #45717a from the ThemeColour app setting.
        Assert.True(Before(head, "stylesheet-8000.css", "Menu.Metro.css", "jquery-3.4.1.min.js", "clipboard.min.js", "<title>",
                           "html, body, #form1", "color: #45717a", ".rtsSelected .rtsLink { background-color: #45717a", ".RadTabStrip .rtsLevel1 {",
                           "var multiPage = $find(""RadMultiPage1"");", "height - 46", "tabStrip1 = $find('RadTabStrip1');", "</script>"), head)
        Assert.True(Before(html, "<form", "id=""RadAjaxManager1""", "id=""outerPageContainer""", "id=""MainPanel"" class=""mainPanel"" style=""height:100%;width:100%;""",
                           "class=""RadTabStrip RadTabStrip_Bootstrap RadTabStripTop_Bootstrap""", "<li class=""rtsLI rtsSelected""", "<a class=""rtsLink rtsSelected""",
                           "<span class=""rtsTxt"">Host Dashboard</span>", "id=""RadMultiPage1""", "<div id=""RadPageView0"">", "id=""remotesession_frame0""",
                           "id=""NotificationID""", "id=""closetab_frame""", "id=""processkey_frame""", "id=""processmanuallaunch_frame""", "</form>"), html)
    End Sub

    <Fact>
    Public Sub VisitorIsSentToSignInAndBack()
        ' Without a signed-in session, QuerySessionStatus redirects with 302.
        ' HttpUtility.UrlEncode writes the slashes as lower-case %2f, and ~/ resolves to the site
        ' root.
        Dim response As HttpResponseMessage = client.GetAsync(PagePath).Result
        Assert.Equal(HttpStatusCode.Found, response.StatusCode)
        Assert.Equal("/logon.aspx?ReturnUrl=%2fhosts%2fhosttabs.aspx", response.Headers.Location.OriginalString)
        ' The redirect ends the request, so no page markup follows it.
        Assert.DoesNotContain("<form", response.Content.ReadAsStringAsync().Result)
        ' Adding UserID to the same sign-in URL makes the handler sign in and redirect back to
        ' ReturnUrl.
        response = client.GetAsync(response.Headers.Location.OriginalString.Replace("?", "?UserID=alice&")).Result
        Assert.Equal(PagePath, response.Headers.Location.OriginalString)
        Assert.Equal(HttpStatusCode.OK, client.GetAsync(PagePath).Result.StatusCode)
    End Sub

    <Fact>
    Public Sub PostBackKeepsStylesAndNotificationID()
        Dim fields As New Dictionary(Of String, String)()
        ' Collects the page's hidden fields, such as view state, so that the POST is accepted as a
        ' postback. The pattern only matches inputs whose attributes come in the order type, name,
        ' id, value, and the values are HTML-decoded because they come from attributes.
        For Each field As Match In Regex.Matches(GetPage(), "<input type=""hidden"" name=""([^""]+)"" id=""[^""]+"" value=""([^""]*)""")
            fields(field.Groups(1).Value) = Web.HttpUtility.HtmlDecode(field.Groups(2).Value)
        Next
        fields("NotificationID") = "host-42"
        Dim response As HttpResponseMessage = client.PostAsync(PagePath, New FormUrlEncodedContent(fields)).Result
        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        Dim html As String = response.Content.ReadAsStringAsync().Result
        Assert.True(Before(html, "<title>", "html, body, #form1", ".rtsSelected .rtsLink { background-color: #45717a", ".RadTabStrip .rtsLevel1 {"), html)
        ' The echoed field is expected with value written before name.
        Assert.Contains("value=""host-42"" name=""NotificationID""", html)
    End Sub

    <Fact>
    Public Sub BrowserSizesTheMultiPageWithoutScriptErrors()
        Dim heights As New List(Of Integer)()
        ' Runs headless Chromium at two window heights. Each run uses a fresh profile and starts
        ' at the sign-in URL, so it signs in and then follows the redirect to the page.
        For Each windowHeight As Integer In {700, 900}
            Dim profile As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
            Directory.CreateDirectory(profile)
            Dim start As New ProcessStartInfo("chromium", "--headless --no-sandbox --disable-gpu --disable-quic --no-first-run --disable-background-networking --disable-component-update --disable-sync" &
                " --user-data-dir=" & profile & " --virtual-time-budget=5000 --dump-dom --enable-logging=stderr --v=0 --window-size=1200," & windowHeight &
                " " & SiteFixture.BaseUrl & "/logon.aspx?UserID=alice&ReturnUrl=" & Uri.EscapeDataString(PagePath)) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
            Using browser As Process = Process.Start(start)
                ' Standard error is read asynchronously while standard output is read to its end.
                ' Reading the two pipes one after the other could stall when the unread pipe
                ' fills.
                Dim console As Threading.Tasks.Task(Of String) = browser.StandardError.ReadToEndAsync()
                Dim dom As String = browser.StandardOutput.ReadToEnd()
                browser.WaitForExit()
                Assert.DoesNotContain("Uncaught", console.Result)
                ' If the multi-page div has no pixel height, the group is empty and Integer.Parse
                ' throws.
                heights.Add(Integer.Parse(Regex.Match(dom, "<div id=""RadMultiPage1"" style=""[^""]*height: (\d+)px").Groups(1).Value))
            End Using
            Directory.Delete(profile, True)
        Next
        ' A difference of 200 between the two runs shows that the multi-page height follows the
        ' window height pixel for pixel.
        Assert.Equal(200, heights(1) - heights(0))
    End Sub
End Class
