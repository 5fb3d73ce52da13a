Namespace Cylaza.Sysatro.CAS.Core
    ' Runs SQL on the database named by the "Pharmacy" connection string and fills a DataTable.
    ' The values are bound in order as the parameters @p0, @p1, ...
    Public Class DbHelper
        Public Shared Function GetTable(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
            Dim tbl As New DataTable
            Using con As New Npgsql.NpgsqlConnection(System.Configuration.ConfigurationManager.ConnectionStrings("Pharmacy").ConnectionString)
                Using cmd As New Npgsql.NpgsqlCommand(sql, con)
                    For i As Integer = 0 To values.Length - 1
                        cmd.Parameters.AddWithValue("p" & i, If(values(i), DBNull.Value))
                    Next
                    Using adapter As New Npgsql.NpgsqlDataAdapter(cmd)
                        adapter.Fill(tbl)
                    End Using
                End Using
            End Using
            Return tbl
        End Function
    End Class
End Namespace
