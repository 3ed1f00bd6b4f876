Imports Npgsql

Namespace Cylaza.Sysatro.CAS.Domain

    ''' <summary>
    ''' Runs queries on the database named by the "CAS" connection string in Web.config.
    ''' </summary>
    Public Class DataHelper

        ''' <summary>
        ''' Runs the query into a DataTable. The values are passed as the parameters @p0, @p1, ...
        ''' </summary>
        Public Shared Function GetDataTable(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
            Dim table As New DataTable
            Using connection As New NpgsqlConnection(System.Configuration.ConfigurationManager.ConnectionStrings("CAS").ConnectionString),
                  command As New NpgsqlCommand(sql, connection)
                For i As Integer = 0 To values.Length - 1
                    command.Parameters.AddWithValue("p" & i, values(i))
                Next
                connection.Open()
                Using reader As NpgsqlDataReader = command.ExecuteReader()
                    table.Load(reader)
                End Using
            End Using
            Return table
        End Function

    End Class

End Namespace
