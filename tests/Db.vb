Imports Npgsql

' The tests run one at a time, all on the single thread of xunit's own synchronization context (xunit.runner.json: the
' aggressive algorithm on one thread), which so owns every form, every answering timer and their message queue.
<Assembly: CollectionBehavior(MaxParallelThreads:=1)>

' A fresh database from src/schema.sql for each test, with the program's settings pointed at it.
Public Module Db
    Public ReadOnly Server As String = If(Environment.GetEnvironmentVariable("MM_TEST_SERVER"), "Host=127.0.0.1;Port=5432;Username=postgres;Password=postgres")
    Private ReadOnly Name As String = If(Environment.GetEnvironmentVariable("MM_TEST_DB"), "mm_test")
    Private templateMade As Boolean

    Public Sub Fresh()
        NpgsqlConnection.ClearAllPools()
        If Not templateMade Then
            Exec(Server, "DROP DATABASE IF EXISTS " & Name & "_template WITH (FORCE)", "CREATE DATABASE " & Name & "_template")
            Exec(Server & ";Database=" & Name & "_template", IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "schema.sql")))
            NpgsqlConnection.ClearAllPools()
            templateMade = True
        End If
        Exec(Server, "DROP DATABASE IF EXISTS " & Name & " WITH (FORCE)", "CREATE DATABASE " & Name & " TEMPLATE " & Name & "_template")
        GlobalConfig.KoneksiString = Server & ";Database=" & Name
        GlobalConfig.nama_user = "postgres"
    End Sub

    ' Logs the program in as another role: the table rights of postgres, but only the form rights that s_ja gives it.
    Public Sub LoginAs(role As String)
        Run("DO $$BEGIN IF NOT EXISTS (SELECT FROM pg_roles WHERE rolname = '" & role & "') THEN CREATE ROLE " & role & " LOGIN; END IF; END$$")
        Run("GRANT ALL ON ALL TABLES IN SCHEMA public TO " & role & "; GRANT ALL ON ALL SEQUENCES IN SCHEMA public TO " & role & "; GRANT eq_refresh TO " & role)
        GlobalConfig.KoneksiString = Server.Replace("Username=postgres", "Username=" & role) & ";Database=" & Name
        GlobalConfig.nama_user = role
    End Sub

    Private Sub Exec(cs As String, ParamArray sqls As String())
        Using c As New NpgsqlConnection(cs)
            c.Open()
            For Each statement As String In sqls
                Using cmd As New NpgsqlCommand(statement, c)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    ' Runs SQL on the test database, with @p0, @p1 ... as parameters.
    Public Sub Run(sql As String, ParamArray values As Object())
        Query(sql, values).Dispose()
    End Sub

    Public Function Value(sql As String, ParamArray values As Object()) As Object
        Using t = Query(sql, values)
            Return If(t.Rows.Count = 0, Nothing, t.Rows(0)(0))
        End Using
    End Function

    Public Function Query(sql As String, ParamArray values As Object()) As DataTable
        Using c As New NpgsqlConnection(GlobalConfig.KoneksiString), cmd As New NpgsqlCommand(sql, c)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("p" & i, If(values(i), DBNull.Value))
            Next
            c.Open()
            Dim t As New DataTable
            Using r = cmd.ExecuteReader()
                t.Load(r)
            End Using
            Return t
        End Using
    End Function
End Module
