Namespace Cylaza.Sysatro.CAS

    Public Class patientBLL

        ''' <summary>A typed patient number in its stored form: letters upper-cased, digits zero-padded to 10 characters in all.</summary>
        Public Function PatientNumberConvert(ByVal patientNo As String) As String
            Dim number As Match = Regex.Match(patientNo.Trim(), "^([A-Za-z]*)([0-9]+)$")
            If Not number.Success Then Return patientNo.Trim().ToUpper()
            Dim prefix As String = number.Groups(1).Value.ToUpper()
            Return prefix & number.Groups(2).Value.PadLeft(10 - prefix.Length, "0"c)
        End Function

    End Class

End Namespace
