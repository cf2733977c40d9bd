Imports System
Imports System.Configuration
Imports System.IO
Imports System.Web
Imports System.Web.Hosting

Namespace Cylaza.Mediware.CAS.Domain

    Public Class GenFunction

        ' Sends a user who has not signed in to the sign-in page, which brings the user back here.
        Public Sub CheckSession()
            Dim context As HttpContext = HttpContext.Current
            If context.Session("UserName") Is Nothing Then
                context.Response.Redirect("~/Login.aspx?ReturnUrl=" & HttpUtility.UrlEncode(context.Request.RawUrl), True)
            End If
        End Sub

        ' Appends one dated entry to the log file named by the LogFile setting.
        Public Sub AddToLogFile(ByVal strMessage As String, ByVal ex As Exception, ByVal strDetail1 As String, ByVal strDetail2 As String)
            Dim strPath As String = HostingEnvironment.MapPath(ConfigurationManager.AppSettings("LogFile"))
            File.AppendAllText(strPath, Date.Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & strMessage & Environment.NewLine &
                               ex.GetType().FullName & Environment.NewLine & ex.StackTrace & Environment.NewLine &
                               strDetail1 & " " & strDetail2 & Environment.NewLine)
        End Sub

    End Class

End Namespace
