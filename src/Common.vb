Imports System.Web.Configuration
Imports System.Web

Namespace Passwordstate

    ''' <summary>
    ''' Members shared by the site's pages: the session check and the style blocks written into
    ''' each page's head.
    ''' </summary>
    Public Class Common

        ''' <summary>
        ''' Sends a visitor whose session holds no signed-in user to the sign-in page, which returns
        ''' to pagePath afterwards, and ends the request. Otherwise returns at once.
        ''' </summary>
        Public Shared Sub QuerySessionStatus(ByVal pagePath As String)
            Dim context As HttpContext = HttpContext.Current
            If context.Session("UserID") Is Nothing Then
                context.Response.Redirect("~/logon.aspx?ReturnUrl=" & HttpUtility.UrlEncode(pagePath), True)
            End If
        End Sub

        ''' <summary>
        ''' The general styles. Percentage heights only work when every ancestor has a height, so
        ''' html, body and form1 take the full height.
        ''' </summary>
        Public Shared Function ReturnCSSStyling() As String
            Return "<style type=""text/css"">" & vbCrLf &
                "    html, body, #form1 { height: 100%; margin: 0; }" & vbCrLf &
                "    a { color: " & ThemeColour() & "; }" & vbCrLf &
                "</style>"
        End Function

        ''' <summary>
        ''' The hosts-tab styles: the selected tab's background in the theme colour.
        ''' </summary>
        Public Shared Function ReturnCSSStylingHostsTabs() As String
            Return "<style type=""text/css"">" & vbCrLf &
                "    .RadTabStrip_Bootstrap .rtsSelected .rtsLink { background-color: " & ThemeColour() & " !important; }" & vbCrLf &
                "</style>"
        End Function

        Private Shared Function ThemeColour() As String
            Return WebConfigurationManager.AppSettings("ThemeColour")
        End Function

    End Class

End Namespace
