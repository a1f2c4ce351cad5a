' Stand-in for the larger program's sign-in page, which is not part of the hosts tabs page:
' logon.aspx?UserID=<name>&ReturnUrl=<path> signs <name> in and returns to <path>.
Imports System.Web
Imports System.Web.SessionState

Public Class LogonHandler
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim userID As String = context.Request.QueryString("UserID")
        If String.IsNullOrEmpty(userID) Then
            context.Response.StatusCode = 400
            Return
        End If
        context.Session("UserID") = userID
        context.Response.Redirect(context.Request.QueryString("ReturnUrl"), False)
    End Sub
End Class
