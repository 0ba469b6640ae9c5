' Part of the SQL Server stand-in (see Program.vb): one client connection speaking TDS 7.2-7.4 (MS-TDS)
' the way SQL Server answers System.Data.SqlClient, without encryption: PRELOGIN (ENCRYPT_NOT_SUP),
' LOGIN7 (SQL Server authentication; errors 18456 and 4060), SQL batches, sp_executesql RPCs and attention.
' Results go back as COLMETADATA/ROW/DONE tokens, SQLite errors as ERROR tokens.
Public Class TdsSession
    Private Const PreLogin As Byte = &H12, Login7 As Byte = &H10, SqlBatch As Byte = 1, Rpc As Byte = 3, Attention As Byte = 6
    Private Const DoneToken As Byte = &HFD, DoneProcToken As Byte = &HFE, DoneInProcToken As Byte = &HFF
    Private Const DoneMore As Integer = 1, DoneError As Integer = 2, DoneCount As Integer = &H10, DoneAttn As Integer = &H20
    Private Const CmdSelect As Integer = &HC1, CmdDml As Integer = &HC3
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}   ' SQL_Latin1_General_CP1_CI_AS, code page 1252
    Private Shared ReadOnly Ansi As Encoding = Encoding.GetEncoding(1252)
    Private Shared ReadOnly Unicode As Encoding = Encoding.Unicode
    Private ReadOnly _client As TcpClient, _stream As NetworkStream, _store As SqliteStore
    Private ReadOnly _user, _password, _database As String
    Private _packetSize As Integer = 4096

    Public Sub New(client As TcpClient, store As SqliteStore, user As String, password As String, database As String)
        _client = client : _stream = client.GetStream() : _store = store
        _user = user : _password = password : _database = database
    End Sub

    Public Sub Run()
        Try
            Using _client
                Dim type, status As Byte, message As Byte() = Nothing
                While ReadMessage(type, status, message)
                    Dim w As New BinaryWriter(New MemoryStream(), Unicode)
                    ' Only the acknowledgement is sent: SQL Server also resets the session's state
                    ' when a packet carries this flag, which this stub does not do.
                    If (status And 8) <> 0 Then w.Write(New Byte() {&HE3, 3, 0, 18, 0, 0})   ' ENVCHANGE: reset connection acknowledged
                    Select Case type
                        Case PreLogin : WritePreLoginResponse(w)
                        Case Login7 : If Not Login(w, message) Then Send(w) : Exit While
                        Case SqlBatch : Execute(w, Unicode.GetString(message, HeadersLength(message), message.Length - HeadersLength(message)), New Dictionary(Of String, Object), DoneToken)
                        Case Rpc : RunRpc(w, message)
                        ' Each message is answered before the next one is read, so an attention
                        ' arrives only after the batch it targets has finished and nothing is
                        ' cancelled; SQL Server stops the running request instead.
                        Case Attention : Done(w, DoneToken, DoneAttn, 0, 0)
                        Case Else   ' e.g. transaction manager requests (BeginTransaction): not served
                            ' SQL Server answers transaction manager requests, but this stub
                            ' closes the connection, so a client call such as
                            ' SqlConnection.BeginTransaction fails here.
                            Console.Error.WriteLine("unsupported TDS packet type 0x" & Hex(type) & ", connection dropped")
                            Exit While
                    End Select
                    Send(w)
                End While
            End Using
        Catch ex As Exception   ' the client went away or sent what the stand-in cannot read: drop this connection only
            If Not TypeOf ex Is IOException Then Console.Error.WriteLine("connection dropped: " & ex.Message)
        End Try
    End Sub

    ' A message is one or more packets: 8-byte header (type, status with 1 = last packet, big-endian length).
    Private Function ReadMessage(ByRef type As Byte, ByRef status As Byte, ByRef message As Byte()) As Boolean
        Dim all As New MemoryStream(), header(7) As Byte
        Do
            If Not ReadExact(header) Then Return False
            If all.Length = 0 Then type = header(0) : status = header(1)
            Dim body(header(2) * 256 + header(3) - 9) As Byte
            If Not ReadExact(body) Then Return False
            all.Write(body, 0, body.Length)
        Loop Until (header(1) And 1) = 1
        message = all.ToArray()
        Return True
    End Function

    Private Function ReadExact(buffer As Byte()) As Boolean
        Dim got = 0
        While got < buffer.Length
            Dim n = _stream.Read(buffer, got, buffer.Length - got)
            If n = 0 Then Return False
            got += n
        End While
        Return True
    End Function

    ' Replies go out as tabular-result packets (type 4) of at most the negotiated packet size.
    Private Sub Send(w As BinaryWriter)
        Dim payload = CType(w.BaseStream, MemoryStream).ToArray()
        Dim offset = 0, id = 1
        Do
            Dim n = Math.Min(_packetSize - 8, payload.Length - offset)
            Dim last = offset + n >= payload.Length
            _stream.Write(New Byte() {4, CByte(If(last, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And &HFF), 0, 0, CByte(id And &HFF), 0}, 0, 8)
            _stream.Write(payload, offset, n)
            offset += n : id += 1
        Loop Until offset >= payload.Length
    End Sub

    ' PRELOGIN answer: VERSION 14.0, ENCRYPTION = ENCRYPT_NOT_SUP (2), INSTOPT = 0, MARS = off.
    Private Shared Sub WritePreLoginResponse(w As BinaryWriter)
        Dim options As Byte() = {0, 1, 2, 4}
        Dim data As Byte()() = {New Byte() {14, 0, &HF, &HA0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0}}
        Dim offset = options.Length * 5 + 1
        For i = 0 To options.Length - 1
            w.Write(New Byte() {options(i), CByte(offset >> 8), CByte(offset And &HFF), 0, CByte(data(i).Length)})
            offset += data(i).Length
        Next
        w.Write(CByte(&HFF))
        For Each d In data : w.Write(d) : Next
    End Sub

    ' LOGIN7: fixed part, then (offset, length in characters) pairs: 40 user, 44 password, 68 database.
    Private Function Login(w As BinaryWriter, m As Byte()) As Boolean
        Dim field = Function(at As Integer) Unicode.GetString(m, BitConverter.ToUInt16(m, at), BitConverter.ToUInt16(m, at + 2) * 2)
        Dim user = field(40), database = field(68)
        Dim pwd(BitConverter.ToUInt16(m, 46) * 2 - 1) As Byte
        For i = 0 To pwd.Length - 1   ' each byte was nibble-swapped, then XORed with A5
            Dim b = m(BitConverter.ToUInt16(m, 44) + i) Xor &HA5
            pwd(i) = CByte(((b << 4) Or (b >> 4)) And &HFF)
        Next
        If database = "" Then database = _database
        If Not String.Equals(user, _user, StringComparison.OrdinalIgnoreCase) OrElse Unicode.GetString(pwd) <> _password Then
            ErrorToken(w, 18456, 14, "Login failed for user '" & user & "'.")
        ElseIf Not String.Equals(database, _database, StringComparison.OrdinalIgnoreCase) Then
            ErrorToken(w, 4060, 11, "Cannot open database """ & database & """ requested by the login. The login failed.")
            ErrorToken(w, 18456, 14, "Login failed for user '" & user & "'.")
        Else
            Dim requested = BitConverter.ToInt32(m, 8)
            If requested >= 512 AndAlso requested <= 32767 Then _packetSize = requested
            EnvChange(w, 1, _database, "master")
            Dim start = StartToken(w, &HE3)   ' ENVCHANGE collation: B_VARBYTE new, B_VARBYTE old
            w.Write(CByte(7)) : w.Write(CByte(Collation.Length)) : w.Write(Collation) : w.Write(CByte(0))
            EndToken(w, start)
            EnvChange(w, 2, "us_english", "")
            start = StartToken(w, &HAD)   ' LOGINACK: interface SQL, the client's TDS version (big-endian), server name and version
            Dim version = BitConverter.ToUInt32(m, 4)
            w.Write(CByte(1)) : w.Write(New Byte() {CByte(version >> 24), CByte((version >> 16) And &HFF), CByte((version >> 8) And &HFF), CByte(version And &HFF)})
            ' The server version is always 14.0 here, whatever the client sent, whereas SQL Server
            ' reports its own build.
            BVarChar(w, "Microsoft SQL Server") : w.Write(New Byte() {14, 0, &HF, &HA0})
            EndToken(w, start)
            EnvChange(w, 4, CStr(_packetSize), "4096")
            Done(w, DoneToken, 0, 0, 0)
            Return True
        End If
        Done(w, DoneToken, DoneError, 0, 0)
        Return False
    End Function

    ' SQL batches and RPCs start with ALL_HEADERS (TDS 7.2+), whose first 4 bytes give its length.
    Private Shared Function HeadersLength(m As Byte()) As Integer
        Return BitConverter.ToInt32(m, 0)
    End Function

    ' RPC: procedure name or well-known id (10 = sp_executesql), option flags, then parameters.
    Private Sub RunRpc(w As BinaryWriter, m As Byte())
        Dim r As New BinaryReader(New MemoryStream(m), Unicode)
        r.BaseStream.Position = HeadersLength(m)
        Dim nameLength = r.ReadUInt16()
        Dim proc = If(nameLength = &HFFFF, "#" & r.ReadUInt16(), Unicode.GetString(r.ReadBytes(nameLength * 2)))
        r.ReadUInt16()
        Dim values As New List(Of KeyValuePair(Of String, Object))
        Try
            While r.BaseStream.Position < m.Length
                Dim name = Unicode.GetString(r.ReadBytes(r.ReadByte() * 2))
                r.ReadByte()   ' status flags (output parameters are not returned)
                values.Add(New KeyValuePair(Of String, Object)(name, ReadValue(r)))
            End While
        Catch ex As NotSupportedException
            ErrorToken(w, 8016, 16, ex.Message)
            Done(w, DoneProcToken, DoneError, 0, 0)
            Return
        End Try
        If (proc = "#10" OrElse proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase)) AndAlso values.Count > 0 Then
            ' The second value, sp_executesql's parameter declaration, is skipped: SQL Server
            ' types and checks the parameters by that declaration, while this stub binds the sent
            ' values by name as they come.
            Execute(w, CStr(values(0).Value), values.Skip(2).ToDictionary(Function(p) p.Key, Function(p) p.Value), DoneInProcToken)
            ' The return status is always 0 here, not a value set by the statement.
            w.Write(CByte(&H79)) : w.Write(0)   ' RETURNSTATUS 0
            Done(w, DoneProcToken, 0, 0, 0)
        Else
            ' Any procedure other than sp_executesql is reported as missing, including procedures
            ' that SQL Server provides, such as sp_prepexec, and user procedures.
            ErrorToken(w, 2812, 16, "Could not find stored procedure '" & proc & "'.")
            Done(w, DoneProcToken, DoneError, 0, 0)
        End If
    End Sub

    ' A parameter value: TYPE_INFO, then the value in that type's form.
    Private Shared Function ReadValue(r As BinaryReader) As Object
        Dim type = r.ReadByte()
        Select Case type
            Case &H26, &H68, &H6D, &H6F, &H24   ' INTN BITN FLTN DATETIMN GUID: max length, length, bytes
                r.ReadByte()
                Dim n = r.ReadByte()
                If n = 0 Then Return DBNull.Value
                Dim b = r.ReadBytes(n)
                Select Case type
                    Case &H26 : Return If(n = 1, CLng(b(0)), If(n = 2, BitConverter.ToInt16(b, 0), If(n = 4, BitConverter.ToInt32(b, 0), BitConverter.ToInt64(b, 0))))
                    Case &H68 : Return b(0) <> 0
                    Case &H6D : Return If(n = 4, BitConverter.ToSingle(b, 0), BitConverter.ToDouble(b, 0))
                    Case &H6F : Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddMilliseconds(Math.Floor(BitConverter.ToUInt32(b, 4) / 0.3 + 0.5))
                    Case Else : Return New Guid(b)
                End Select
            Case &H6A, &H6C   ' DECIMALN NUMERICN: max length, precision, scale; length, sign, magnitude
                r.ReadBytes(2)
                Dim scale = r.ReadByte(), n = r.ReadByte()
                If n = 0 Then Return DBNull.Value
                Dim positive = r.ReadByte() = 1, mag(15) As Byte
                Array.Copy(r.ReadBytes(n - 1), mag, n - 1)
                Return New Decimal(BitConverter.ToInt32(mag, 0), BitConverter.ToInt32(mag, 4), BitConverter.ToInt32(mag, 8), Not positive, scale)
            Case &H28, &H2A   ' DATEN, DATETIME2N (scale): time in 10^-scale s, then days since 0001-01-01, little-endian
                Dim scale = If(type = &H2A, r.ReadByte(), 0), n = r.ReadByte()
                If n = 0 Then Return DBNull.Value
                Dim b(11) As Byte
                Array.Copy(r.ReadBytes(n), b, n)
                Dim time = If(n > 3, BitConverter.ToInt64(b, 0) And ((1L << (8 * (n - 3))) - 1), 0L)
                Dim days = BitConverter.ToInt32(b, n - 3) And &HFFFFFF
                Return New DateTime(1, 1, 1).AddDays(days).AddTicks(time * CLng(10 ^ (7 - scale)))
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD   ' NVARCHAR NCHAR VARCHAR CHAR VARBINARY BINARY
                Dim maxLength = r.ReadUInt16()
                If type <> &HA5 AndAlso type <> &HAD Then r.ReadBytes(5)   ' collation
                Dim b As Byte()
                If maxLength = &HFFFF Then   ' (MAX): PLP, total length then chunks up to a zero chunk
                    If r.ReadUInt64() = UInt64.MaxValue Then Return DBNull.Value
                    Dim all As New MemoryStream()
                    Dim chunk = r.ReadUInt32()
                    While chunk > 0
                        all.Write(r.ReadBytes(CInt(chunk)), 0, CInt(chunk))
                        chunk = r.ReadUInt32()
                    End While
                    b = all.ToArray()
                Else
                    Dim n = r.ReadUInt16()
                    If n = &HFFFF Then Return DBNull.Value
                    b = r.ReadBytes(n)
                End If
                If type = &HA5 OrElse type = &HAD Then Return b
                Return If(type = &HE7 OrElse type = &HEF, Unicode, Ansi).GetString(b)
            Case &H63, &H23, &H22   ' NTEXT TEXT IMAGE (long statements come as NTEXT): 4-byte lengths
                r.ReadInt32()
                If type <> &H22 Then r.ReadBytes(5)   ' collation
                Dim n = r.ReadInt32()
                If n = -1 Then Return DBNull.Value
                Dim b = r.ReadBytes(n)
                Return If(type = &H22, CObj(b), If(type = &H63, Unicode, Ansi).GetString(b))
            Case Else
                Throw New NotSupportedException("parameter type 0x" & Hex(type) & " is not supported by the stand-in")
        End Select
    End Function

    ' Runs statements on the store; each result set ends with a DONE (DONEINPROC inside an RPC).
    Private Sub Execute(w As BinaryWriter, sql As String, parameters As Dictionary(Of String, Object), token As Byte)
        Dim more = If(token = DoneInProcToken, DoneMore, 0)
        Try
            Dim affected As Integer
            For Each rs In _store.Execute(sql, parameters, affected)
                WriteResultSet(w, rs)
                Done(w, token, DoneMore Or DoneCount, CmdSelect, rs.Rows.Count)
            Next
            Done(w, token, more Or If(affected >= 0, DoneCount, 0), CmdDml, Math.Max(affected, 0))
        Catch ex As Exception
            Dim message = ex.Message.Replace("SQLite error", "").Trim()
            ErrorToken(w, SqlErrorNumber(message), 16, message)
            Done(w, token, more Or DoneError, 0, 0)
        End Try
    End Sub

    ' SQL Server's numbers for the SQLite errors a client might test for.
    Private Shared Function SqlErrorNumber(message As String) As Integer
        For Each known In {"no such table:208", "no such column:207", "UNIQUE constraint:2627", "NOT NULL constraint:515", "syntax error:102"}
            Dim parts = known.Split(":"c)
            If message.Contains(parts(0)) Then Return Integer.Parse(parts(1))
        Next
        ' Failures not in the list are reported as 50000, the number SQL Server gives user-raised
        ' messages, rather than the number SQL Server would report for that failure.
        Return 50000
    End Function

    ' The TDS type of a column, as a TypeCode: from SQLite's declared type, else from the values.
    ' Integers without BIGINT declared that fit go back as int, as SQL Server types literals and counts.
    Private Shared Function KindOf(rs As ResultSet, i As Integer) As TypeCode
        Dim t = rs.Types(i)
        If t Is GetType(Object) Then t = If(rs.Rows.Select(Function(row) row(i)).FirstOrDefault(Function(v) Not IsDBNull(v))?.GetType(), GetType(String))
        If t Is GetType(Byte()) Then Return TypeCode.Object
        Dim code = Type.GetTypeCode(t)
        Select Case code
            Case TypeCode.Int64
                Dim fits = rs.Rows.All(Function(row) IsDBNull(row(i)) OrElse Math.Abs(CDec(row(i))) <= Integer.MaxValue)
                Return If(fits AndAlso Not rs.DeclaredTypes(i).ToUpperInvariant().Contains("BIGINT"), TypeCode.Int32, code)
            Case TypeCode.Boolean, TypeCode.Byte, TypeCode.Int16, TypeCode.Int32, TypeCode.Double, TypeCode.Decimal, TypeCode.DateTime
                Return code
            Case TypeCode.Single : Return TypeCode.Double
            Case TypeCode.SByte, TypeCode.UInt16, TypeCode.UInt32, TypeCode.UInt64 : Return TypeCode.Int64
            Case Else : Return TypeCode.String
        End Select
    End Function

    ' decimal scale: the declared DECIMAL(p,s), else the largest among the values.
    Private Shared Function ScaleOf(rs As ResultSet, i As Integer) As Byte
        Dim declared = Regex.Match(rs.DeclaredTypes(i), "\(\s*\d+\s*,\s*(\d+)\s*\)")
        If declared.Success Then Return CByte(Math.Min(28, Integer.Parse(declared.Groups(1).Value)))
        Return CByte(rs.Rows.Select(Function(row) If(IsDBNull(row(i)), 0, (Decimal.GetBits(CDec(row(i)))(3) >> 16) And &HFF)).DefaultIfEmpty(0).Max())
    End Function

    ' COLMETADATA, then a ROW token per row. Strings and bytes go as nvarchar(max)/varbinary(max) (PLP).
    Private Shared Sub WriteResultSet(w As BinaryWriter, rs As ResultSet)
        Dim n = rs.Names.Length
        Dim kinds = Enumerable.Range(0, n).Select(Function(i) KindOf(rs, i)).ToArray()
        Dim scales = Enumerable.Range(0, n).Select(Function(i) If(kinds(i) = TypeCode.Decimal, ScaleOf(rs, i), CByte(0))).ToArray()
        w.Write(CByte(&H81)) : w.Write(CUShort(n))
        For i = 0 To n - 1
            ' Every column is flagged nullable whatever the schema declares, whereas SQL Server
            ' reports each column's real nullability, which clients read as AllowDBNull.
            w.Write(0) : w.Write(CUShort(1))   ' user type, flags (nullable)
            Select Case kinds(i)
                Case TypeCode.Boolean : w.Write(New Byte() {&H68, 1})
                Case TypeCode.Byte : w.Write(New Byte() {&H26, 1})
                Case TypeCode.Int16 : w.Write(New Byte() {&H26, 2})
                Case TypeCode.Int32 : w.Write(New Byte() {&H26, 4})
                Case TypeCode.Int64 : w.Write(New Byte() {&H26, 8})
                Case TypeCode.Double : w.Write(New Byte() {&H6D, 8})
                Case TypeCode.Decimal : w.Write(New Byte() {&H6A, 17, 38, scales(i)})
                Case TypeCode.DateTime : w.Write(New Byte() {&H6F, 8})
                Case TypeCode.Object : w.Write(New Byte() {&HA5, &HFF, &HFF})
                Case Else : w.Write(New Byte() {&HE7, &HFF, &HFF}) : w.Write(Collation)
            End Select
            BVarChar(w, rs.Names(i))
        Next
        For Each row In rs.Rows
            w.Write(CByte(&HD1))
            For i = 0 To n - 1
                WriteValue(w, kinds(i), scales(i), row(i))
            Next
        Next
    End Sub

    Private Shared Sub WriteValue(w As BinaryWriter, kind As TypeCode, scale As Byte, v As Object)
        If IsDBNull(v) OrElse v Is Nothing Then
            If kind = TypeCode.String OrElse kind = TypeCode.Object Then w.Write(UInt64.MaxValue) Else w.Write(CByte(0))
            Return
        End If
        Select Case kind
            Case TypeCode.Boolean : w.Write(CByte(1)) : w.Write(CByte(If(CBool(v), 1, 0)))
            Case TypeCode.Byte : w.Write(CByte(1)) : w.Write(CByte(v))
            Case TypeCode.Int16 : w.Write(CByte(2)) : w.Write(CShort(v))
            Case TypeCode.Int32 : w.Write(CByte(4)) : w.Write(CInt(v))
            Case TypeCode.Int64 : w.Write(CByte(8)) : w.Write(CLng(v))
            Case TypeCode.Double : w.Write(CByte(8)) : w.Write(CDbl(v))
            Case TypeCode.Decimal   ' sign (1 = positive), then the value at the column's scale as a 16-byte integer
                Dim d = Decimal.Round(CDec(v), scale) + New Decimal(0, 0, 0, False, scale)
                Dim bits = Decimal.GetBits(d)
                w.Write(CByte(17)) : w.Write(CByte(If(d < 0, 0, 1))) : w.Write(bits(0)) : w.Write(bits(1)) : w.Write(bits(2)) : w.Write(0)
            Case TypeCode.DateTime   ' days since 1900-01-01, then 1/300 s since midnight
                Dim t = CDate(v)
                w.Write(CByte(8)) : w.Write((t.Date - New DateTime(1900, 1, 1)).Days) : w.Write(CInt(Math.Round(t.TimeOfDay.TotalMilliseconds * 0.3)))
            Case Else
                Dim b = If(kind = TypeCode.Object, CType(v, Byte()), Unicode.GetBytes(Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)))
                w.Write(CULng(b.Length))
                If b.Length > 0 Then w.Write(CUInt(b.Length)) : w.Write(b)
                w.Write(CUInt(0))
        End Select
    End Sub

    ' Tokens with a 2-byte length: write the token, a placeholder, the body, then patch the length.
    Private Shared Function StartToken(w As BinaryWriter, token As Byte) As Long
        w.Write(token) : w.Write(CUShort(0))
        Return w.BaseStream.Position
    End Function

    Private Shared Sub EndToken(w As BinaryWriter, start As Long)
        Dim [end] = w.BaseStream.Position
        w.BaseStream.Position = start - 2 : w.Write(CUShort([end] - start)) : w.BaseStream.Position = [end]
    End Sub

    Private Shared Sub EnvChange(w As BinaryWriter, type As Byte, newValue As String, oldValue As String)
        Dim start = StartToken(w, &HE3)
        w.Write(type) : BVarChar(w, newValue) : BVarChar(w, oldValue)
        EndToken(w, start)
    End Sub

    Private Shared Sub ErrorToken(w As BinaryWriter, number As Integer, severity As Byte, message As String)
        Dim start = StartToken(w, &HAA)
        w.Write(number) : w.Write(CByte(1)) : w.Write(severity)
        w.Write(CUShort(message.Length)) : w.Write(Unicode.GetBytes(message))
        ' The server name and line number 1 are fixed here, whereas SQL Server reports its
        ' instance name and the line that failed.
        BVarChar(w, "SqlServerStandIn") : BVarChar(w, "") : w.Write(1)   ' server, procedure, line
        EndToken(w, start)
    End Sub

    Private Shared Sub Done(w As BinaryWriter, token As Byte, status As Integer, command As Integer, count As Long)
        w.Write(token) : w.Write(CUShort(status)) : w.Write(CUShort(command)) : w.Write(count)
    End Sub

    Private Shared Sub BVarChar(w As BinaryWriter, s As String)
        w.Write(CByte(s.Length)) : w.Write(Unicode.GetBytes(s))
    End Sub
End Class
