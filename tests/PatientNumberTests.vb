Imports System.Collections.Generic
Imports System.Net.Http
Imports System.Text
Imports System.Text.RegularExpressions
Imports Xunit

Public Class PatientNumberTests
    <Fact>
    Public Sub PageMethodCompletesShortNumbers()
        Dim client As New HttpClient
        For Each c In {({"12", "PT00000012"}), ({"AB12", "AB00000012"}), ({" ab12 ", "AB00000012"}), ({"", ""}),
                       ({"12ab", "12AB"}), ({"ABC", "ABC"}), ({"PT00000099", "PT00000099"})}
            Dim content As New StringContent("{""ptno"":""" & c(0) & """}", Encoding.UTF8, "application/json")
            ' The page method is called without signing in. ASP.NET wraps its result as {"d":
            ' value}.
            Dim response = client.PostAsync(Site.PageUrl & "/PatientNumberConvert", content).Result
            Assert.Equal("{""d"":""" & c(1) & """}", response.Content.ReadAsStringAsync().Result)
        Next
    End Sub

    <Fact>
    Public Sub ButtonPostbackFillsTheBoxWithTheFullNumber()
        Dim site As New Site
        site.SignIn("nurse1")
        For Each c In {({"12", "PT00000012"}), ({"", ""})}
            ' A postback targeting hdn_btnclick writes the converted number back into
            ' txtSearchPatientID; an empty box stays empty.
            site.Send(Site.PageUrl, New Dictionary(Of String, String) From {{"__EVENTTARGET", "hdn_btnclick"}, {"txtSearchPatientID", c(0)}})
            Assert.Equal(c(1), Regex.Match(site.Html, "name=""txtSearchPatientID""[^>]* value=""([^""]*)""").Groups(1).Value)
        Next
    End Sub
End Class
