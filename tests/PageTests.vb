Imports System.Collections.Generic
Imports System.Net
Imports System.Text.RegularExpressions
Imports Xunit

Public Class PageTests
    <Fact>
    Public Sub SignInIsAskedFirstAndRefusesAnEmptyName()
        Dim site As New Site
        Dim response = site.Send(Site.PageUrl)
        Assert.Equal(HttpStatusCode.Found, response.StatusCode)
        Dim loginUrl As String = Site.Target(response)
        Assert.Contains("/Login.aspx?ReturnUrl=", loginUrl)
        ' The GET loads the sign-in form so that Site.Html holds its hidden fields for the
        ' postback that follows.
        site.Send(loginUrl)
        response = site.Send(loginUrl, New Dictionary(Of String, String) From {{"txtUserName", " "}, {"btnSignIn", "Sign in"}})
        ' A refused name re-renders the sign-in page (200) with the message instead of
        ' redirecting.
        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        Assert.Contains("Enter your user name.", site.Html)
        ' The page still redirects, so the refused attempt did not store a session.
        Assert.Equal(HttpStatusCode.Found, site.Send(Site.PageUrl).StatusCode)
    End Sub

    <Fact>
    Public Sub SignedInPageTicksEveryStatusAndChoosesProcedureRequest()
        Dim site As New Site
        Assert.Equal(HttpStatusCode.OK, site.SignIn("nurse1").StatusCode)
        For Each list In {"CheckBoxList1", "CheckBoxList2"}
            ' Counts the checked boxes named like CheckBoxList1$0 to CheckBoxList1$3; exactly four
            ' must be checked in each list.
            Assert.Equal(4, Regex.Matches(site.Html, "type=""checkbox"" name=""" & list & "\$\d"" checked=""checked""").Count)
        Next
        Assert.Matches("value=""P"" checked=""checked""", site.Html)
        Assert.DoesNotMatch("value=""PA"" checked", site.Html)
    End Sub

    <Fact>
    Public Sub ClearGoesBackToThePage()
        Dim site As New Site
        site.SignIn("nurse1")
        ' Setting __EVENTTARGET to btnClear makes the postback act as a click on the Clear button.
        Dim response = site.Send(Site.PageUrl, New Dictionary(Of String, String) From {{"__EVENTTARGET", "btnClear"}})
        Assert.Equal(HttpStatusCode.Found, response.StatusCode)
        Assert.Equal(Site.PageUrl, Site.Target(response))
    End Sub
End Class
