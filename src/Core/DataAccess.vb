Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>
    ''' Runs the data layer's SQL on the hospital database named by the connection string
    ''' "ConnectionString" in web.config. Values are passed as the parameters @p0, @p1, ...
    ''' </summary>
    Friend Module DataAccess
        ''' <summary>
        ''' Each call opens its own connection, binds the values, passes the command to work and
        ''' disposes both once work returns, so work must finish reading before it returns.
        ''' </summary>
        Private Function Run(Of T)(ByVal sql As String, ByVal values() As Object, ByVal work As Func(Of NpgsqlCommand, T)) As T
            Using connection As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("ConnectionString").ConnectionString)
                connection.Open()
                Using command As New NpgsqlCommand(sql, connection)
                    For index As Integer = 0 To values.Length - 1
                        ' Values bind by position, so values(2) fills @p2; a Nothing value is sent
                        ' as DBNull, which the database reads as NULL.
                        command.Parameters.AddWithValue("p" & index, If(values(index), DBNull.Value))
                    Next
                    Return work(command)
                End Using
            End Using
        End Function

        Public Function Fill(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
            Return Run(sql, values, Function(command)
                                        Dim table As New DataTable
                                        Using adapter As New NpgsqlDataAdapter(command)
                                            ' The adapter loads every row into the table before
                                            ' the connection closes, so the returned DataTable
                                            ' stays usable afterwards.
                                            adapter.Fill(table)
                                        End Using
                                        Return table
                                    End Function)
        End Function

        Public Function Scalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
            ' ExecuteScalar gives the first column of the first row, or Nothing when the query
            ' returns no rows.
            Return Run(sql, values, Function(command) command.ExecuteScalar())
        End Function

        Public Function Execute(ByVal sql As String, ByVal ParamArray values() As Object) As Integer
            ' The result is the count of affected rows, which SaveDelivery compares with zero.
            Return Run(sql, values, Function(command) command.ExecuteNonQuery())
        End Function
    End Module
End Namespace
