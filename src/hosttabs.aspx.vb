''' <summary>
''' Serves a tabbed page for hosts, built from the tab strip, multipage and AJAX controls declared
''' below. On the first request only, it runs a shared session status check keyed on the request
''' path, then fills the litHead literal with general CSS followed by host-tab CSS.
''' </summary>
Public Class hosts_hosttabs
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Protected WithEvents RadCodeBlock1 As Global.Telerik.Web.UI.RadCodeBlock
    Protected WithEvents RadScriptManager1 As Global.Telerik.Web.UI.RadScriptManager
    Protected WithEvents RadAjaxManager1 As Global.Telerik.Web.UI.RadAjaxManager
    Protected WithEvents RadTabStrip1 As Global.Telerik.Web.UI.RadTabStrip
    Protected WithEvents RadPageView0 As Global.Telerik.Web.UI.RadPageView
    Protected WithEvents RadMultiPage1 As Global.Telerik.Web.UI.RadMultiPage
    Protected WithEvents MainPanel As Global.Telerik.Web.UI.RadAjaxPanel

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Postbacks skip this block, so the session check and the styling setup run only on the
        ' initial load.
        If Page.IsPostBack = False Then

            ' AbsolutePath passes the path without its query string.
            Passwordstate.Common.QuerySessionStatus(Page.Request.Url.AbsolutePath)

            ' Plain assignment replaces any earlier text, so the general styling always comes
            ' before the host-tab styling appended next.
            litHead.Text = Environment.NewLine & Passwordstate.Common.ReturnCSSStyling()
            litHead.Text &= Environment.NewLine & Passwordstate.Common.ReturnCSSStylingHostsTabs()

        End If

    End Sub

End Class
