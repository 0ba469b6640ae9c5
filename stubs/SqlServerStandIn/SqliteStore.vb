' Part of the SQL Server stand-in (see Program.vb): the database behind it, SQLite through Mono.Data.Sqlite.
' It loads the T-SQL schema script once, translating the few T-SQL forms SQLite lacks, and runs the
' statements the clients send, returning their result sets and the number of rows changed.
Public Class ResultSet
    Public Names, DeclaredTypes As String()
    Public Types As Type()
    Public ReadOnly Rows As New List(Of Object())
End Class

Public Class SqliteStore
    Private Const Ignore As RegexOptions = RegexOptions.IgnoreCase
    Private ReadOnly _db As SqliteConnection

    Public Sub New(dataPath As String, schemaScript As String)
        _db = New SqliteConnection("Data Source=" & dataPath)
        _db.Open()
        For Each batch In Regex.Split(schemaScript, "^\s*GO\s*$", RegexOptions.Multiline Or Ignore)
            Dim ddl = TranslateDdl(batch)
            If ddl = "" OrElse Regex.IsMatch(ddl, "^(USE|SET|PRINT)\b", Ignore) Then Continue For
            Try
                Using cmd As New SqliteCommand(ddl, _db)
                    cmd.ExecuteNonQuery()
                End Using
            Catch ex As SqliteException
                Throw New InvalidDataException(ex.Message & " in: " & ddl)
            End Try
        Next
    End Sub

    ' T-SQL DDL to SQLite: no comments; "IF <not there> CREATE" and plain CREATE become CREATE ... IF NOT EXISTS;
    ' CLUSTERED, ON [PRIMARY] and (MAX) go; an IDENTITY column becomes the table's INTEGER PRIMARY KEY AUTOINCREMENT.
    Private Shared Function TranslateDdl(batch As String) As String
        Dim s = Regex.Replace(batch, "/\*.*?\*/|--[^\r\n]*", "", RegexOptions.Singleline).Trim()
        s = Regex.Replace(s, "^(?:IF\b.*?)?\bCREATE\s+(UNIQUE\s+)?(?:(?:NON)?CLUSTERED\s+)?(TABLE|INDEX)\s+(?!IF\b)", "CREATE $1$2 IF NOT EXISTS ", RegexOptions.Singleline Or Ignore)
        s = Regex.Replace(s, "\b(?:NON)?CLUSTERED\b|\bON\s+\[?PRIMARY\]?(?!\s*KEY)|\(\s*MAX\s*\)", "", Ignore)
        Dim identity As New Regex("\b\w+\s+IDENTITY\b\s*(?:\(\s*\d+\s*,\s*\d+\s*\))?(?:\s+NOT\s+NULL)?(?:\s+PRIMARY\s+KEY)?", Ignore)
        If identity.IsMatch(s) Then
            s = identity.Replace(s, "INTEGER PRIMARY KEY AUTOINCREMENT")
            s = Regex.Replace(s, ",\s*(?:CONSTRAINT\s+\S+\s+)?PRIMARY\s+KEY\s*\([^)]*\)", "", Ignore)
        End If
        Return Translate(s)
    End Function

    ' Both schema and statements: no dbo. prefix (SQLite would read it as a database name); GETDATE() is local time.
    Private Shared Function Translate(sql As String) As String
        sql = Regex.Replace(sql, "(?:\[dbo\]|\bdbo)\.", "", Ignore)
        Return Regex.Replace(sql, "\bGETDATE\s*\(\s*\)", "(datetime('now','localtime'))", Ignore)
    End Function

    ' Runs a batch; session options such as SET NOCOUNT ON are dropped. affected is -1 for a batch of queries only.
    Public Function Execute(sql As String, parameters As IDictionary(Of String, Object), ByRef affected As Integer) As List(Of ResultSet)
        sql = Translate(Regex.Replace(sql, "\bSET\s+\w+(?:\s*,\s*\w+)*\s+(?:ON|OFF)\b\s*;?", "", Ignore))
        Dim sets As New List(Of ResultSet)
        affected = -1
        If sql.Trim() = "" Then Return sets
        SyncLock _db
            Using cmd As New SqliteCommand(sql, _db)
                For Each p In parameters
                    cmd.Parameters.AddWithValue(p.Key, p.Value)
                Next
                Using reader = cmd.ExecuteReader()
                    Do
                        If reader.FieldCount = 0 Then Continue Do
                        Dim rs As New ResultSet With {.Names = New String(reader.FieldCount - 1) {}, .DeclaredTypes = New String(reader.FieldCount - 1) {}, .Types = New Type(reader.FieldCount - 1) {}}
                        For i = 0 To reader.FieldCount - 1
                            rs.Names(i) = reader.GetName(i)
                            rs.DeclaredTypes(i) = reader.GetDataTypeName(i)
                            rs.Types(i) = reader.GetFieldType(i)
                        Next
                        While reader.Read()
                            Dim row(reader.FieldCount - 1) As Object
                            reader.GetValues(row)
                            rs.Rows.Add(row)
                        End While
                        sets.Add(rs)
                    Loop While reader.NextResult()
                    affected = If(sets.Count > 0 AndAlso reader.RecordsAffected = 0, -1, reader.RecordsAffected)
                End Using
            End Using
        End SyncLock
        Return sets
    End Function
End Class
