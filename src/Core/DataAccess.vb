Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>
    ''' Runs the data layer's SQL on the hospital database named by the connection string
    ''' "ConnectionString" in web.config. Values are passed as the parameters @p0, @p1, ...
    ''' </summary>
    Friend Module DataAccess
        Private Function OpenCommand(ByVal sql As String, ByVal values() As Object) As NpgsqlCommand
            Dim connection As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("ConnectionString").ConnectionString)
            connection.Open()
            Dim command As New NpgsqlCommand(sql, connection)
            For index As Integer = 0 To values.Length - 1
                command.Parameters.AddWithValue("p" & index, If(values(index), DBNull.Value))
            Next
            Return command
        End Function

        Public Function Fill(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
            Dim table As New DataTable
            Using command As NpgsqlCommand = OpenCommand(sql, values)
                Using connection As NpgsqlConnection = command.Connection
                    Using adapter As New NpgsqlDataAdapter(command)
                        adapter.Fill(table)
                    End Using
                End Using
            End Using
            Return table
        End Function

        Public Function Scalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
            Using command As NpgsqlCommand = OpenCommand(sql, values)
                Using connection As NpgsqlConnection = command.Connection
                    Return command.ExecuteScalar()
                End Using
            End Using
        End Function

        Public Function Execute(ByVal sql As String, ByVal ParamArray values() As Object) As Integer
            Using command As NpgsqlCommand = OpenCommand(sql, values)
                Using connection As NpgsqlConnection = command.Connection
                    Return command.ExecuteNonQuery()
                End Using
            End Using
        End Function
    End Module
End Namespace
