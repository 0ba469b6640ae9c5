' Stands in for SQL Server, which the program reaches through System.Data.SqlClient (the connection
' tests, clsDBManager, the typed TableAdapters). It listens on 127.0.0.1 only, speaks TDS 7.x without
' encryption (TdsSession.vb), checks SQL Server logins against the user, password and database it is
' started with, and runs the statements it receives on SQLite (SqliteStore.vb).
'
'   mono SqlServerStandIn.exe --user U --password P --database D --schema schema.sql [--port 14330] [--data file.db]
'
' --data defaults to an in-memory database. It prints one "listening" line when ready and runs until killed.
Module Program
    Private Const Usage As String = "usage: mono SqlServerStandIn.exe --user U --password P --database D --schema schema.sql [--port 14330] [--data file.db]"

    Sub Main(args As String())
        Dim opt As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {{"port", "14330"}, {"data", ":memory:"}}
        For i = 0 To args.Length - 1 Step 2
            If Not args(i).StartsWith("--") OrElse i + 1 >= args.Length Then Fail(Usage) : Return
            opt(args(i).Substring(2)) = args(i + 1)
        Next
        For Each name In {"user", "password", "database", "schema"}
            If Not opt.ContainsKey(name) Then Fail(Usage) : Return
        Next

        Dim store As SqliteStore
        Try
            store = New SqliteStore(opt("data"), File.ReadAllText(opt("schema")))
        Catch ex As Exception
            Fail("schema " & opt("schema") & ": " & ex.Message) : Return
        End Try

        Dim listener As New TcpListener(IPAddress.Loopback, Integer.Parse(opt("port")))
        listener.Start()
        Console.WriteLine("SqlServerStandIn listening on 127.0.0.1:{0} (database {1})", CType(listener.LocalEndpoint, IPEndPoint).Port, opt("database"))
        Console.Out.Flush()
        Do
            Dim session As New TdsSession(listener.AcceptTcpClient(), store, opt("user"), opt("password"), opt("database"))
            Dim worker As New Thread(AddressOf session.Run) With {.IsBackground = True}
            worker.Start()
        Loop
    End Sub

    Private Sub Fail(message As String)
        Console.Error.WriteLine(message)
        Environment.ExitCode = 2
    End Sub
End Module
