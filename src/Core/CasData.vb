Imports System.Configuration
Imports Npgsql

Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>
    ''' Runs SQL against the database named by the connection string "CAS". The values are passed
    ''' as parameters @p0, @p1, ... in their order; Nothing is sent as NULL.
    ''' </summary>
    Friend Module CasData
        Private Function NewCommand(sql As String, conn As NpgsqlConnection, values() As Object) As NpgsqlCommand
            Dim cmd As New NpgsqlCommand(sql, conn)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("p" & i, If(values(i), DBNull.Value))
            Next
            Return cmd
        End Function

        Private Function OpenConnection() As NpgsqlConnection
            Dim conn As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("CAS").ConnectionString)
            conn.Open()
            Return conn
        End Function

        Friend Function Query(sql As String, ParamArray values() As Object) As DataTable
            Dim dt As New DataTable
            Using conn As NpgsqlConnection = OpenConnection(), adapter As New NpgsqlDataAdapter(NewCommand(sql, conn, values))
                adapter.Fill(dt)
            End Using
            Return dt
        End Function

        ''' <summary>The first column of the first row, or Nothing when there is no row.</summary>
        Friend Function Scalar(sql As String, ParamArray values() As Object) As Object
            Dim dt As DataTable = Query(sql, values)
            If dt.Rows.Count = 0 OrElse IsDBNull(dt.Rows(0)(0)) Then Return Nothing
            Return dt.Rows(0)(0)
        End Function

        ''' <summary>Runs the statement in trans, or on a connection of its own when trans is Nothing.</summary>
        Friend Function Execute(trans As NpgsqlTransaction, sql As String, ParamArray values() As Object) As Integer
            If trans IsNot Nothing Then
                Using cmd As NpgsqlCommand = NewCommand(sql, trans.Connection, values)
                    cmd.Transaction = trans
                    Return cmd.ExecuteNonQuery()
                End Using
            End If
            Using conn As NpgsqlConnection = OpenConnection(), cmd As NpgsqlCommand = NewCommand(sql, conn, values)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function
    End Module
End Namespace
