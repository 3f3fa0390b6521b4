Imports System.Configuration
Imports Npgsql

Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>
    ''' The BLL classes and the tests' inserts all run their SQL through Fill; an INSERT with
    ''' RETURNING comes back as rows.
    ''' </summary>
    Friend Module Database
        ' Runs a query whose values are the parameters @p0, @p1, ... and returns its rows.
        Friend Function Fill(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
            Dim table As New DataTable
            Using connection As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("ConnectionString").ConnectionString)
                Using adapter As New NpgsqlDataAdapter(sql, connection)
                    For i As Integer = 0 To values.Length - 1
                        ' Names follow position, so the first value binds @p0 and the second binds
                        ' @p1.
                        adapter.SelectCommand.Parameters.AddWithValue("p" & i, values(i))
                    Next
                    ' Fill opens and closes the connection itself, and the Using blocks dispose it
                    ' even when the query throws.
                    adapter.Fill(table)
                End Using
            End Using
            Return table
        End Function
    End Module
End Namespace
