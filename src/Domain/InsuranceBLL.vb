Imports System.Configuration
Imports System.Data
Imports Npgsql

Namespace Cylaza.Mediware.CAS.Domain

    Public Class InsuranceBLL

        ' The hospital's name, address (its parts joined) and phone, for the heads of reports.
        Public Function GetHospitalDetails() As DataTable
            Dim dt As New DataTable
            Using con As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("HospitalDB").ConnectionString)
                ' concat_ws skips NULL parts, so a row with no hoc_address2 gives "1 Main St,
                ' Springfield" and not "1 Main St, , Springfield". ORDER BY hoc_id puts the lowest
                ' id first.
                Using da As New NpgsqlDataAdapter("SELECT hoc_name, concat_ws(', ', hoc_address1, hoc_address2, hoc_city) AS ""Address"", hoc_phone FROM hospital_details ORDER BY hoc_id", con)
                    da.Fill(dt)
                End Using
            End Using
            ' The table is empty when hospital_details has no rows.
            Return dt
        End Function

    End Class

End Namespace
