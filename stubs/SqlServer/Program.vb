' SQL Server replacement (stand-in for the SQL Server that DBClass and System.Data.SqlClient talk to).
' A TDS listener on 127.0.0.1 that takes any login and runs each T-SQL statement, translated by
' SqlTranslator, on PostgreSQL through Npgsql. Started by stubs/start-services. Loads schema.sql at start
' and again, on the next connection, whenever the file has changed.
'   SqlServer [--port N] [--pg "Npgsql connection string"] [--schema path/to/schema.sql]
' The port also comes from SQLSERVER_PORT (default 1433), the PostgreSQL connection from SQLSERVER_PG.

Module Program

    Public PgConnectString As String

    Function Main(args As String()) As Integer
        Dim port As Integer = 1433
        Dim schemaPath As String = Nothing
        If Environment.GetEnvironmentVariable("SQLSERVER_PORT") <> "" Then port = CInt(Environment.GetEnvironmentVariable("SQLSERVER_PORT"))
        PgConnectString = Environment.GetEnvironmentVariable("SQLSERVER_PG")
        For i As Integer = 0 To args.Length - 2
            Select Case args(i)
                Case "--port" : port = CInt(args(i + 1))
                Case "--pg" : PgConnectString = args(i + 1)
                Case "--schema" : schemaPath = args(i + 1)
            End Select
        Next
        If String.IsNullOrEmpty(PgConnectString) Then PgConnectString = "Host=127.0.0.1;Port=55432;Username=postgres;Database=postgres"
        ' GETDATE() answers in this machine's local time, as SQL Server's does.
        If PgConnectString.IndexOf("Timezone", StringComparison.OrdinalIgnoreCase) < 0 Then PgConnectString &= ";Timezone=" & TimeZoneInfo.Local.Id
        ' Each TDS session keeps one PostgreSQL connection for its life, so there is nothing to pool.
        If PgConnectString.IndexOf("Pooling", StringComparison.OrdinalIgnoreCase) < 0 Then PgConnectString &= ";Pooling=false"
        ' The text comparisons of public (below) come before pg_catalog's.
        If PgConnectString.IndexOf("Search Path", StringComparison.OrdinalIgnoreCase) < 0 Then PgConnectString &= ";Search Path=public,pg_catalog"

        PrepareDatabase(schemaPath)

        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SQL Server replacement listening on 127.0.0.1:" & port)
        Dim spid As Integer = 50
        Dim schemaTime As DateTime = If(schemaPath Is Nothing, Nothing, File.GetLastWriteTimeUtc(schemaPath))
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            ' Tables added to schema.sql since are created before the connection is served.
            If schemaPath IsNot Nothing AndAlso File.GetLastWriteTimeUtc(schemaPath) <> schemaTime Then
                schemaTime = File.GetLastWriteTimeUtc(schemaPath)
                Try
                    PrepareDatabase(schemaPath)
                Catch ex As Exception
                    Console.Error.WriteLine("schema.sql: " & ex.Message)
                End Try
            End If
            spid += 1
            Dim session As New TdsSession(client, spid)
            Dim t As New Threading.Thread(AddressOf session.Run)
            t.IsBackground = True
            t.Start()
        Loop
    End Function

    ' The functions and operators that the translated T-SQL relies on (datetime +/- a number of days among
    ' them), then the tables of schema.sql.
    ' A table that exists already keeps its rows.
    Private Sub PrepareDatabase(schemaPath As String)
        Using conn As New NpgsqlConnection(PgConnectString)
            conn.Open()
            Dim setup As String() = {
                "CREATE OR REPLACE FUNCTION public.tsql_textcat(text, text) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT $1 || $2'",
                "DO $$ BEGIN CREATE OPERATOR public.+ (LEFTARG = text, RIGHTARG = text, FUNCTION = public.tsql_textcat); EXCEPTION WHEN duplicate_function THEN NULL; END $$",
                "UPDATE pg_cast SET castcontext = 'i' WHERE castsource = 'int4'::regtype AND casttarget = 'bool'::regtype",
                "CREATE OR REPLACE FUNCTION public.tsql_implicit(v text, model anyelement) RETURNS anyelement LANGUAGE plpgsql AS $$ BEGIN " &
                    "IF pg_catalog.pg_typeof(model) IN ('timestamp'::regtype, 'date'::regtype) AND v ~ '^\s*(\d{1,2}:\d{2}(:\d{2}(\.\d+)?)?)?\s*$' THEN v := '1900-01-01 ' || v; END IF; " &
                    "EXECUTE pg_catalog.format('SELECT CAST(%L AS %s)', v, pg_catalog.pg_typeof(model)) INTO model; RETURN model; END $$",
                "CREATE OR REPLACE FUNCTION public.tsql_isdate(v text) RETURNS integer LANGUAGE plpgsql AS $$ BEGIN RETURN CASE WHEN CAST(v AS timestamp) IS NULL THEN 0 ELSE 1 END; EXCEPTION WHEN others THEN RETURN 0; END $$",
                "CREATE OR REPLACE FUNCTION public.tsql_isdate(v timestamp) RETURNS integer LANGUAGE sql AS 'SELECT CASE WHEN v IS NULL THEN 0 ELSE 1 END'",
                "CREATE OR REPLACE FUNCTION public.tsql_scope_identity() RETURNS numeric LANGUAGE plpgsql AS $$ BEGIN RETURN lastval(); EXCEPTION WHEN others THEN RETURN NULL; END $$",
                "CREATE OR REPLACE FUNCTION public.tsql_adddays(timestamp, integer) RETURNS timestamp LANGUAGE sql IMMUTABLE AS 'SELECT $1 + $2 * interval ''1 day'''",
                "CREATE OR REPLACE FUNCTION public.tsql_subdays(timestamp, integer) RETURNS timestamp LANGUAGE sql IMMUTABLE AS 'SELECT $1 - $2 * interval ''1 day'''",
                "DO $$ BEGIN CREATE OPERATOR public.+ (LEFTARG = timestamp, RIGHTARG = integer, FUNCTION = public.tsql_adddays); EXCEPTION WHEN duplicate_function THEN NULL; END $$",
                "DO $$ BEGIN CREATE OPERATOR public.- (LEFTARG = timestamp, RIGHTARG = integer, FUNCTION = public.tsql_subdays); EXCEPTION WHEN duplicate_function THEN NULL; END $$"}
            ' char and varchar compare as SQL Server does: trailing spaces do not count.
            For Each op As String() In {({"=", "texteq"}), ({"<>", "textne"}), ({"<", "text_lt"}), ({"<=", "text_le"}), ({">", "text_gt"}), ({">=", "text_ge"})}
                setup = setup.Concat({"CREATE OR REPLACE FUNCTION public.tsql_" & op(1) & "(text, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT pg_catalog." & op(1) & "(pg_catalog.rtrim($1), pg_catalog.rtrim($2))'",
                    "DO $$ BEGIN CREATE OPERATOR public." & op(0) & " (LEFTARG = text, RIGHTARG = text, FUNCTION = public.tsql_" & op(1) & "); EXCEPTION WHEN duplicate_function THEN NULL; END $$"}).ToArray()
            Next
            For Each s As String In setup
                Using cmd As New NpgsqlCommand(s, conn)
                    cmd.ExecuteNonQuery()
                End Using
            Next
            If schemaPath Is Nothing Then Return
            Dim translator As New SqlTranslator()
            For Each stmt As TsqlStatement In translator.Translate(File.ReadAllText(schemaPath))
                Using cmd As New NpgsqlCommand(stmt.Sql, conn)
                    Try
                        cmd.ExecuteNonQuery()
                    Catch ex As PostgresException When ex.SqlState = "42P07" OrElse ex.SqlState = "42P06"
                        ' The table or schema is there from an earlier start.
                    End Try
                End Using
            Next
            SqlTranslator.LearnNames(File.ReadAllText(schemaPath))
        End Using
    End Sub

End Module
