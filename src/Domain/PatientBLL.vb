Imports System.Configuration
Imports System.Text.RegularExpressions

Namespace Cylaza.Mediware.CAS.Domain

    Public Class PatientBLL

        ' A full patient number is a prefix of letters and then digits, 10 characters in all. A short one
        ' (digits, or letters then digits) is padded with zeros after its letters, or after the hospital's
        ' prefix where it has none; anything else is returned as given.
        Public Function PatientNumberConvert(ByVal ptno As String) As String
            Dim m As Match = Regex.Match(ptno, "^([A-Z]*)([0-9]+)$")
            If Not m.Success OrElse ptno.Length >= 10 Then Return ptno
            Dim strPrefix As String = m.Groups(1).Value
            If strPrefix = "" Then strPrefix = ConfigurationManager.AppSettings("PatientPrefix")
            Return strPrefix & m.Groups(2).Value.PadLeft(10 - strPrefix.Length, "0"c)
        End Function

    End Class

End Namespace
