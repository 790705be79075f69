Imports System.IO
Imports Npgsql

' The tests share one database: they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Reloads db/schema.sql, then runs the test's own SQL.</summary>
Friend Module TestDb
    Friend ReadOnly RepoRoot As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))

    Friend Sub Reset(ParamArray statements() As String)
        Run(File.ReadAllText(Path.Combine(RepoRoot, "db", "schema.sql")))
        For Each sql As String In statements
            Run(sql)
        Next
    End Sub

    Friend Function Run(sql As String) As Object
        Using conn As New NpgsqlConnection(Configuration.ConfigurationManager.ConnectionStrings("CAS").ConnectionString),
              cmd As New NpgsqlCommand(sql, conn)
            conn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function
End Module
