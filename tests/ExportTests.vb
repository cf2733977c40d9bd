Imports System.Collections.Generic
Imports Npgsql
Imports Xunit

Public Class ExportTests
    ''' <summary>
    ''' The table is posted as hdn_value, and the exported body must contain this exact markup.
    ''' </summary>
    Private Const Table As String = "<table><tr><td>REQ-0042</td></tr></table>"

    ''' <summary>
    ''' Tests share one database, so each test clears hospital_details first. With withRow it
    ''' inserts one row without hoc_address2, which is why the expected address is "1 Main St,
    ''' Springfield".
    ''' </summary>
    Private Shared Sub SetHospital(ByVal withRow As Boolean)
        Using con As New NpgsqlConnection("Host=127.0.0.1;Database=hospital;Username=hospital;Password=hospital")
            con.Open()
            Using cmd As New NpgsqlCommand("DELETE FROM hospital_details", con)
                cmd.ExecuteNonQuery()
            End Using
            If withRow Then
                Using cmd As New NpgsqlCommand("INSERT INTO hospital_details (hoc_name, hoc_address1, hoc_city, hoc_phone) VALUES (@n, @a, @c, @p)", con)
                    cmd.Parameters.AddWithValue("n", "City Hospital")
                    cmd.Parameters.AddWithValue("a", "1 Main St")
                    cmd.Parameters.AddWithValue("c", "Springfield")
                    cmd.Parameters.AddWithValue("p", "555-0100")
                    cmd.ExecuteNonQuery()
                End Using
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Signs in as clerk7 and then posts the export fields over the page's hidden ASP.NET fields.
    ''' The response body comes back through body because Site.Html now holds the download and not
    ''' the page.
    ''' </summary>
    Private Shared Function Export(ByRef body As String) As Net.Http.HttpResponseMessage
        Dim site As New Site
        site.SignIn("clerk7")
        Dim response = site.Send(Site.PageUrl, New Dictionary(Of String, String) From {{"hidden_button", ""}, {"hdn_value", Table}, {"hdn_banner", "Pending requests"}})
        body = site.Html
        Return response
    End Function

    <Fact>
    Public Sub ExportDownloadsTheListUnderTheHospitalsHeader()
        SetHospital(True)
        Dim body As String = Nothing
        Dim response = Export(body)
        Assert.Equal("application/vnd.ms-excel", response.Content.Headers.ContentType.MediaType)
        Assert.Equal("attachment", response.Content.Headers.ContentDisposition.DispositionType)
        Assert.Equal("PendingPrerequestList.xls", response.Content.Headers.ContentDisposition.FileName)
        ' Each header part comes from the inserted hospital row or the posted banner. The
        ' signed-in name is printed as "Printed User : clerk7".
        For Each part In {"City Hospital", "1 Main St, Springfield", "555-0100", "Pending requests", Table, "Printed User : clerk7"}
            Assert.Contains(part, body)
        Next
    End Sub

    <Fact>
    Public Sub ExportWithoutAHospitalRowLeavesTheHeaderOut()
        SetHospital(False)
        Dim body As String = Nothing
        Dim response = Export(body)
        Assert.Equal("application/vnd.ms-excel", response.Content.Headers.ContentType.MediaType)
        ' With no hospital row, the download still has the Excel type and the table but no
        ' <center> header block.
        Assert.DoesNotContain("<center>", body)
        Assert.Contains(Table, body)
    End Sub
End Class
