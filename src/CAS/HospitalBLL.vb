Namespace Cylaza.Sysatro.CAS

    Public Class HospitalBLL

        ''' <summary>The hospital settings rows; an empty criteria means all.</summary>
        Public Function Retrieve(ByVal criteria As Domain.Core.Criteria) As List(Of Domain.Core.HospitalDto)
            Dim errString As String = ""
            ' Every hospital row is read; criteria takes no part in the SQL.
            Dim ds As DataSet = New ClassDbFunctions().DatasetFill("hospital", "SELECT hon_decimal FROM hospital", errString)
            ' A failed query is raised again as a plain Exception that carries only its message.
            If errString <> "" Then Throw New Exception(errString)
            Dim hospitals As New List(Of Domain.Core.HospitalDto)
            For Each row As DataRow In ds.Tables(0).Rows
                ' A null hon_decimal would make CInt throw.
                hospitals.Add(New Domain.Core.HospitalDto With {.HospitalDecimal = CInt(row("hon_decimal"))})
            Next
            Return hospitals
        End Function

    End Class

End Namespace
