Imports System.Collections.Generic
Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions

' A browser's part against the site that run.sh started: it keeps cookies and posts the page's
' hidden ASP.NET fields back with its own.
Public Class Site
    Public Const PageUrl As String = "http://127.0.0.1:8080/Insurance/InsPreApprovalRequestList.aspx"
    Private ReadOnly client As New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False, .CookieContainer = New CookieContainer()})
    Public Html As String = ""

    Public Function Send(ByVal url As String, Optional ByVal fields As Dictionary(Of String, String) = Nothing) As HttpResponseMessage
        Dim response As HttpResponseMessage
        If fields Is Nothing Then
            response = client.GetAsync(url).Result
        Else
            Dim form As New Dictionary(Of String, String)
            For Each m As Match In Regex.Matches(Html, "<input type=""hidden"" name=""(__\w+)"" id=""\w+"" value=""([^""]*)""")
                form(m.Groups(1).Value) = m.Groups(2).Value
            Next
            For Each field In fields
                form(field.Key) = field.Value
            Next
            response = client.PostAsync(url, New FormUrlEncodedContent(form)).Result
        End If
        Html = response.Content.ReadAsStringAsync().Result
        Return response
    End Function

    Public Shared Function Target(ByVal response As HttpResponseMessage) As String
        Return New Uri(response.RequestMessage.RequestUri, response.Headers.Location).ToString()
    End Function

    ' Opens the page, is sent to the sign-in page, signs in and opens the page again.
    Public Function SignIn(ByVal userName As String) As HttpResponseMessage
        Dim loginUrl As String = Target(Send(PageUrl))
        Send(loginUrl)
        Dim response As HttpResponseMessage = Send(loginUrl, New Dictionary(Of String, String) From {{"txtUserName", userName}, {"btnSignIn", "Sign in"}})
        If response.StatusCode = HttpStatusCode.Found Then response = Send(Target(response))
        Return response
    End Function
End Class
