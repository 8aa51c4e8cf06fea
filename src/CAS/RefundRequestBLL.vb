Namespace Cylaza.Sysatro.CAS

    Public Class RefundRequestBLL

        ''' <summary>
        ''' The hospital's bills dated fromDate to toDate (whole days), narrowed to patientNo and billNo where given;
        ''' condition is SQL on the table patient, appended as given.
        ''' </summary>
        Public Function GetBillingDetailsForRefundApprovalByPatient(ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal condition As String, ByVal hoCode As String, ByVal patientNo As String, ByVal billNo As String) As DataTable
            ' Quoted aliases keep their case in PostgreSQL, so callers read "PT_NO" or "CACRDesc",
            ' while unaliased columns such as ptc_ptname come back lower case. The inner join to
            ' patient drops bills that have no patient. The left joins keep bills that have no
            ' doctor or outlet. An empty @ptno or @billno turns that filter off.
            Dim sql As String = "SELECT patient.pt_no AS ""PT_NO"", patient.ptc_ptname, patient.ptn_yearage, patient.ptc_sex, bill.bmc_billtype AS ""BillType"", bill.bm_no," &
                " bill.bmd_date, doctor.doc_name AS ""DOC_NAME"", outlet.ouc_desc AS ""OUC_DESC"", CASE bill.bmc_cacr WHEN 'C' THEN 'Cash' ELSE 'Credit' END AS ""CACRDesc""," &
                " bill.bmn_netamt, bill.bmc_slno, bill.do_code, bill.bmc_cacr AS ""BMC_CACR"", bill.ou_code AS ""OU_CODE"", bill.ip_no AS ""IP_NO"", bill.bmn_patientcollected AS ""PatientCollected""" &
                " FROM billmast bill JOIN patient ON patient.pt_no = bill.pt_no LEFT JOIN doctor ON doctor.do_code = bill.do_code LEFT JOIN outlet ON outlet.ou_code = bill.ou_code" &
                " WHERE bill.ho_code = @hocode AND bill.bmd_date >= @fromdate AND bill.bmd_date < @todate" &
                " AND (@ptno = '' OR bill.pt_no = @ptno) AND (@billno = '' OR bill.bm_no = @billno)"
            ' The condition is ANDed in as raw SQL, so it may use the aliases bill, patient,
            ' doctor and outlet.
            If condition <> "" Then sql &= " AND " & condition
            sql &= " ORDER BY bill.bmd_date, bill.bm_no"
            Dim errString As String = ""
            ' Both dates are cut to midnight and the end moves one day on, which gives a half-open
            ' range. From and to both at 09:00 on one day become that midnight and the next, so a
            ' bill at 23:59:59 is kept and one at the next midnight is not.
            Dim ds As DataSet = New ClassDbFunctions().DatasetFill("billing", sql, errString,
                New NpgsqlParameter("hocode", hoCode), New NpgsqlParameter("fromdate", fromDate.Date), New NpgsqlParameter("todate", toDate.Date.AddDays(1)),
                New NpgsqlParameter("ptno", patientNo), New NpgsqlParameter("billno", billNo))
            If errString <> "" Then Throw New Exception(errString)
            ' The caller gets the DataTable only, named "billing".
            Return ds.Tables(0)
        End Function

    End Class

End Namespace
