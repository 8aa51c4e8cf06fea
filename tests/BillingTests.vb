''' <summary>The page's classes against the database, on data that the tests make under hospital code TB.</summary>
Public Class BillingTests

    ''' <summary>
    ''' The bills are placed around this day's two midnights.
    ''' </summary>
    Private Shared ReadOnly Day As New DateTime(2026, 3, 10)

    ''' <summary>
    ''' Returns the bill numbers in query order, joined by commas, or "" when no row matches.
    ''' </summary>
    Private Shared Function BillNumbers(ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal condition As String, ByVal patientNo As String, ByVal billNo As String) As String
        Dim bills As DataTable = New RefundRequestBLL().GetBillingDetailsForRefundApprovalByPatient(fromDate, toDate, condition, "TB", patientNo, billNo)
        Return String.Join(",", bills.Rows.Cast(Of DataRow).Select(Function(row) row("bm_no").ToString()))
    End Function

    <Fact>
    Public Sub BillingQueryKeepsWholeDaysAndNarrowsByPatientBillAndCondition()
        ' Builds fresh TB rows on each run because the TestData constructor first deletes the old
        ' ones.
        Dim data As New TestData("TB")
        data.AddPatient("TB00000001", "ANNA BELL")
        data.AddPatient("TB00000002", "CARL DUNN")
        ' These bills sit one second before Day, at Day, at noon, at its last second and at the
        ' next midnight, to test both edges of the range.
        data.AddBill("900001", "TB00000001", Day.AddSeconds(-1), 10D)
        data.AddBill("900002", "TB00000001", Day, 20D)
        data.AddBill("900003", "TB00000002", Day.AddHours(12), 30D)
        data.AddBill("900004", "TB00000001", Day.AddDays(1).AddSeconds(-1), 40D)
        data.AddBill("900005", "TB00000001", Day.AddDays(1), 50D)

        ' Times are dropped, so 09:00 to 09:00 covers all of Day. That leaves out 900001 from the
        ' day before and 900005 at the next midnight.
        Assert.Equal("900002,900003,900004", BillNumbers(Day.AddHours(9), Day.AddHours(9), "", "", ""))
        ' 900003 drops out because it belongs to the other patient.
        Assert.Equal("900002,900004", BillNumbers(Day, Day, "", "TB00000001", ""))
        Assert.Equal("900003", BillNumbers(Day, Day, "", "", "900003"))
        Assert.Equal("900003", BillNumbers(Day, Day, "patient.ptc_ptname LIKE '%DUNN%'", "", ""))
        ' The patient and bill filters are both applied, and 900002 belongs to patient 1, so no
        ' bill matches.
        Assert.Equal("", BillNumbers(Day, Day, "", "TB00000002", "900002"))

        Dim bill As DataRow = New RefundRequestBLL().GetBillingDetailsForRefundApprovalByPatient(Day, Day, "", "TB", "TB00000002", "").Rows(0)
        ' Checks the aliased columns and the joined names; TestData's 'C' comes back as "Cash".
        Assert.Equal(New Object() {"TB00000002", "CARL DUNN", "Test Doctor", "Test Department", "Cash", 30D},
                     New Object() {bill("PT_NO"), bill("ptc_ptname"), bill("DOC_NAME"), bill("OUC_DESC"), bill("CACRDesc"), bill("bmn_netamt")})
    End Sub

    <Fact>
    Public Sub PharmacyDueIsTheUnpaidBalanceOrZero()
        Dim data As New TestData("TD")
        data.AddPatient("TD00000001", "EVA FINN")
        data.AddPatient("TD00000002", "GUS HALL")
        data.AddPharmacyBill("TD00000001", 300D, 100D)
        ' Patient 1 owes (300 − 100) + (50.5 − 0) = 250.50, and the Decimal keeps two decimals in
        ' "250.50".
        data.AddPharmacyBill("TD00000001", 50.5D, 0D)
        data.AddPharmacyBill("TD00000002", 80D, 80D)

        Dim registration As New RegistrationBLL
        Assert.Equal("250.50", registration.CheckPharmacyDuePatient("TD00000001", "TD"))
        Assert.Equal("0", registration.CheckPharmacyDuePatient("TD00000002", "TD"))
        ' No rows under this hospital code give a COALESCE of 0, which is returned as "0".
        Assert.Equal("0", registration.CheckPharmacyDuePatient("TD00000001", "OTHER"))
    End Sub

    <Fact>
    Public Sub FailingQueryPutsItsMessageInErrString()
        Dim errString As String = ""
        ' The exception is swallowed and only its message comes back. "Urights" is just the
        ' DataSet table name.
        Call New ClassDbFunctions().DatasetFill("Urights", "SELECT nadd FROM no_such_table", errString)
        Assert.Contains("no_such_table", errString)
    End Sub

    <Fact>
    Public Sub PatientNumberIsUpperCasedAndZeroPaddedToTenCharacters()
        Dim patient As New patientBLL
        ' After trimming, the prefix "P" takes one of the ten characters and "123" is padded to
        ' nine digits. "ab-12" fails the pattern because of the hyphen, so it is only trimmed and
        ' upper-cased.
        Assert.Equal("P000000123", patient.PatientNumberConvert(" p123 "))
        Assert.Equal("0000000042", patient.PatientNumberConvert("42"))
        Assert.Equal("AB-12", patient.PatientNumberConvert(" ab-12"))
    End Sub

    <Fact>
    Public Sub DatesAreReadExactlyInTheirFormat()
        Dim parsed As DateTime
        Dim genFunction As New GenFunction
        Assert.True(genFunction.ConvertToDate("05/03/2026", parsed, "dd/MM/yyyy"))
        Assert.Equal(New DateTime(2026, 3, 5), parsed)
        Assert.False(genFunction.ConvertToDate("31/02/2026", parsed, "dd/MM/yyyy"))
    End Sub

End Class
