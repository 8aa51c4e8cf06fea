Namespace Cylaza.Sysatro.CAS

    ''' <summary>Runs queries on the application's database (connection string "Billing" in web.config).</summary>
    Public Class ClassDbFunctions

        ''' <summary>
        ''' Fills a new DataSet from one query and returns it even on failure. The caller must set
        ''' errString to "" first, since only an exception writes it. On error the DataSet may hold
        ''' no table, so check errString before reading Tables(0).
        ''' </summary>
        Public Function DatasetFill(ByVal tableName As String, ByVal sql As String, ByRef errString As String, ByVal ParamArray parameters() As NpgsqlParameter) As DataSet
            Dim ds As New DataSet
            Try
                Using connection As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("Billing").ConnectionString)
                    Using command As New NpgsqlCommand(sql, connection)
                        ' A call with no parameters passes an empty ParamArray, so nothing is
                        ' added.
                        command.Parameters.AddRange(parameters)
                        Using adapter As New NpgsqlDataAdapter(command)
                            ' Fill opens and closes the connection itself and names the result
                            ' table tableName.
                            adapter.Fill(ds, tableName)
                        End Using
                    End Using
                End Using
            Catch ex As Exception
                errString = ex.Message
            End Try
            Return ds
        End Function

    End Class

End Namespace
