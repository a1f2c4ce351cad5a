Imports System.Diagnostics
Imports System.IO
Imports System.Net.Http
Imports System.Threading
Imports Xunit

''' <summary>
''' Starts the site with the README's start script on its own port, and stops it after the tests.
''' </summary>
Public Class SiteFixture
    Implements IDisposable

    Public Const Port As Integer = 8091
    Public Shared ReadOnly BaseUrl As String = "http://127.0.0.1:" & Port
    Private ReadOnly site As Process

    Public Sub New()
        Dim root As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", ".."))
        Dim start As New ProcessStartInfo("bash", Path.Combine(root, "start.sh")) With {.UseShellExecute = False}
        start.EnvironmentVariables("PORT") = Port.ToString()
        site = Process.Start(start)
        ' The sign-in stand-in answers 400 to a request without a user once the site is up.
        Using client As New HttpClient()
            Dim deadline As Date = Date.Now.AddMinutes(3)
            Do
                Try
                    If client.GetAsync(BaseUrl & "/logon.aspx").Result.StatusCode = Net.HttpStatusCode.BadRequest Then Exit Do
                Catch ex As AggregateException
                End Try
                If Date.Now > deadline OrElse site.HasExited Then Throw New TimeoutException("The site did not start.")
                Thread.Sleep(1000)
            Loop
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Process.Start("kill", "-TERM " & site.Id).WaitForExit()
        site.WaitForExit(30000)
    End Sub
End Class

<CollectionDefinition("Site")>
Public Class SiteCollection
    Implements ICollectionFixture(Of SiteFixture)
End Class
