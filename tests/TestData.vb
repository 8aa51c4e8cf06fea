''' <summary>Makes the tests' own rows in the application's database: bills of one hospital code and its patients.</summary>
Public Class TestData

    Private ReadOnly hoCode As String

    Public Sub New(ByVal hoCode As String)
        Me.hoCode = hoCode
        ' Bills go before patients, which bills refer to by pt_no. Patients are matched by a
        ' prefix, so their numbers must start with the hospital code, as "TB00000001" does.
        Execute("DELETE FROM billmast WHERE ho_code = @ho; DELETE FROM pharmacy_bill WHERE ho_code = @ho; DELETE FROM patient WHERE pt_no LIKE @ho || '%'")
        ' ON CONFLICT DO NOTHING lets every instance reuse the shared TDOC doctor and TOU outlet.
        Execute("INSERT INTO doctor VALUES ('TDOC', 'Test Doctor') ON CONFLICT DO NOTHING; INSERT INTO outlet VALUES ('TOU', 'Test Department') ON CONFLICT DO NOTHING")
    End Sub

    Public Sub AddPatient(ByVal patientNo As String, ByVal name As String)
        ' This positional insert assumes the patient columns are number, name, age and sex; the
        ' age is always 30 and the sex 'F'.
        Execute("INSERT INTO patient VALUES (@pt, @name, 30, 'F')", New NpgsqlParameter("pt", patientNo), New NpgsqlParameter("name", name))
    End Sub

    Public Sub AddBill(ByVal billNo As String, ByVal patientNo As String, ByVal billDate As DateTime, ByVal amount As Decimal)
        ' Every bill is an OP cash bill, 'C', for TDOC at TOU, which is where "Test Doctor", "Test
        ' Department" and "Cash" come from.
        Execute("INSERT INTO billmast (bm_no, ho_code, pt_no, bmd_date, bmc_billtype, do_code, ou_code, bmc_cacr, bmn_netamt) VALUES (@bm, @ho, @pt, @date, 'OP', 'TDOC', 'TOU', 'C', @amount)",
                New NpgsqlParameter("bm", billNo), New NpgsqlParameter("pt", patientNo), New NpgsqlParameter("date", billDate), New NpgsqlParameter("amount", amount))
    End Sub

    Public Sub AddPharmacyBill(ByVal patientNo As String, ByVal billed As Decimal, ByVal paid As Decimal)
        ' Values go in column order: patient, hospital, billed, paid.
        Execute("INSERT INTO pharmacy_bill VALUES (@pt, @ho, @billed, @paid)", New NpgsqlParameter("pt", patientNo), New NpgsqlParameter("billed", billed), New NpgsqlParameter("paid", paid))
    End Sub

    Private Sub Execute(ByVal sql As String, ByVal ParamArray parameters() As NpgsqlParameter)
        Using connection As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("Billing").ConnectionString)
            ' ExecuteNonQuery needs an open connection, unlike adapter.Fill.
            connection.Open()
            Using command As New NpgsqlCommand(sql, connection)
                ' @ho is added to every command, whether or not its SQL uses it.
                command.Parameters.AddWithValue("ho", hoCode)
                command.Parameters.AddRange(parameters)
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

End Class
