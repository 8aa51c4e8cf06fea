Namespace Cylaza.Sysatro.CAS

    Public Class RegistrationBLL

        ''' <summary>The patient's unpaid pharmacy balance at the hospital: "0" when nothing is due, "False" when it cannot be read.</summary>
        Public Function CheckPharmacyDuePatient(ByVal patientNo As String, ByVal hoCode As String) As String
            Dim errString As String = ""
            Dim ds As DataSet = New ClassDbFunctions().DatasetFill("due", "SELECT COALESCE(SUM(phn_billamt - phn_paidamt), 0) FROM pharmacy_bill WHERE pt_no = @ptno AND ho_code = @hocode", errString,
                                                                New NpgsqlParameter("ptno", patientNo), New NpgsqlParameter("hocode", hoCode))
            If errString <> "" Then Return "False"
            Dim due As Decimal = CDec(ds.Tables(0).Rows(0)(0))
            If due <= 0 Then Return "0"
            Return due.ToString(CultureInfo.InvariantCulture)
        End Function

    End Class

End Namespace
