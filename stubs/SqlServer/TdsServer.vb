' Stand-in for SQL Server, not the real server. It answers what System.Data.SqlClient sends
' (TDS 7.4 without encryption: PRELOGIN, LOGIN7, SQL batches and RPC sp_executesql) on
' 127.0.0.1 and hands each statement on to a SQLite database file, translating only the T-SQL
' that SQLite lacks. Any login is accepted; there is one database.

Public Class TdsServer

    Private Const PacketSize As Integer = 4096
    ' SQL_Latin1_General_CP1_CI_AS: LCID 0x0409 with the ignore-case, -kana and -width flags.
    Private Shared ReadOnly Collation() As Byte = {&H9, &H4, &HD0, &H0, &H34}
    Private Shared ReadOnly BaseDate As New Date(1900, 1, 1)

    Private ReadOnly _listener As TcpListener
    Private ReadOnly _database As SqliteConnection
    ' One SQLite connection serves every session, one batch at a time.
    Private ReadOnly _gate As New Object

    Public Sub New(ByVal port As Integer, ByVal databaseFile As String, ByVal schemaScript As String)
        Dim isNew As Boolean = Not File.Exists(databaseFile)
        _database = New SqliteConnection("Data Source=" & databaseFile)
        _database.Open()
        RunNonQuery("PRAGMA foreign_keys = ON")
        If isNew Then
            For Each batch As String In Regex.Split(File.ReadAllText(schemaScript), "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                For Each statement As String In SplitStatements(batch)
                    RunNonQuery(Translate(statement))
                Next
            Next
        End If
        _listener = New TcpListener(IPAddress.Loopback, port)
    End Sub

    Public Sub Start()
        _listener.Start()
        Dim acceptor As New Threading.Thread(AddressOf AcceptLoop)
        acceptor.IsBackground = True
        acceptor.Start()
    End Sub

    Private Sub RunNonQuery(ByVal sql As String)
        Using command As New SqliteCommand(sql, _database)
            command.ExecuteNonQuery()
        End Using
    End Sub

    Private Sub AcceptLoop()
        Try
            Do
                Dim client As TcpClient = _listener.AcceptTcpClient()
                Dim session As New Threading.Thread(Sub() Serve(client))
                session.IsBackground = True
                session.Start()
            Loop
        Catch ex As SocketException
            ' The listener was closed.
        End Try
    End Sub

    Private Sub Serve(ByVal client As TcpClient)
        Using client
            Dim stream As NetworkStream = client.GetStream()
            Try
                Do
                    Dim type As Byte
                    Dim message() As Byte = ReadMessage(stream, type)
                    If message Is Nothing Then Exit Do
                    Dim reply As New TokenWriter
                    Select Case type
                        Case &H12 ' PRELOGIN
                            WritePreLogin(reply)
                        Case &H10 ' LOGIN7
                            WriteLoginAck(reply)
                        Case &H1 ' SQL batch
                            Dim start As Integer = BitConverter.ToInt32(message, 0)
                            Execute(Encoding.Unicode.GetString(message, start, message.Length - start), New Dictionary(Of String, Object), False, reply)
                        Case &H3 ' RPC
                            Try
                                ExecuteRpc(message, reply)
                            Catch ex As NotSupportedException
                                reply.WriteError(ex.Message)
                                reply.WriteDone(&HFE, &H2, 0, 0)
                            End Try
                        Case &H6 ' attention
                            reply.WriteDone(&HFD, &H20, 0, 0)
                        ' Transaction manager requests only get a DONE, so no transaction is
                        ' begun, committed or rolled back, unlike SQL Server, which answers a
                        ' begin with the new transaction's descriptor.
                        Case Else ' transaction manager and the rest: nothing to do
                            reply.WriteDone(&HFD, 0, 0, 0)
                    End Select
                    SendMessage(stream, reply.ToArray())
                Loop
            Catch ex As IOException
                ' The client went away.
            End Try
        End Using
    End Sub

    ' A message is one or more packets; the last has status bit 1 (end of message).
    Private Shared Function ReadMessage(ByVal stream As Stream, ByRef type As Byte) As Byte()
        Dim message As New MemoryStream
        Dim header(7) As Byte
        Do
            If Not ReadExactly(stream, header, 8) Then Return Nothing
            type = header(0)
            Dim payload((header(2) * 256 + header(3)) - 9) As Byte
            If Not ReadExactly(stream, payload, payload.Length) Then Return Nothing
            message.Write(payload, 0, payload.Length)
            If (header(1) And 1) = 1 Then Return message.ToArray()
        Loop
    End Function

    Private Shared Function ReadExactly(ByVal stream As Stream, ByVal buffer() As Byte, ByVal count As Integer) As Boolean
        Dim done As Integer = 0
        While done < count
            Dim n As Integer = stream.Read(buffer, done, count - done)
            If n = 0 Then Return False
            done += n
        End While
        Return True
    End Function

    Private Shared Sub SendMessage(ByVal stream As Stream, ByVal data() As Byte)
        Dim offset As Integer = 0
        Dim packetId As Byte = 1
        Do
            Dim size As Integer = Math.Min(PacketSize - 8, data.Length - offset)
            Dim last As Boolean = offset + size = data.Length
            Dim packet(size + 7) As Byte
            packet(0) = 4 ' tabular result
            packet(1) = CByte(If(last, 1, 0))
            packet(2) = CByte((size + 8) >> 8)
            packet(3) = CByte((size + 8) And &HFF)
            packet(6) = packetId
            Buffer.BlockCopy(data, offset, packet, 8, size)
            stream.Write(packet, 0, packet.Length)
            offset += size
            packetId = CByte((packetId + 1) And &HFF)
            If last Then Exit Do
        Loop
    End Sub

    ' PRELOGIN answer: version 11.0, encryption not supported, default instance, no MARS.
    Private Shared Sub WritePreLogin(ByVal reply As TokenWriter)
        Dim options(,) As Byte = {{0, 6}, {1, 1}, {2, 1}, {4, 1}}
        Dim offset As Integer = 4 * 5 + 1
        For i As Integer = 0 To 3
            reply.Bytes(options(i, 0), CByte(offset >> 8), CByte(offset And &HFF), 0, options(i, 1))
            offset += options(i, 1)
        Next
        reply.Bytes(&HFF, 11, 0, 0, 0, 0, 0, 2, 0, 0)
    End Sub

    Private Shared Sub WriteLoginAck(ByVal reply As TokenWriter)
        ' The database is always reported as CarTracker, whatever the login asked for, whereas SQL
        ' Server switches to the login's requested or default database and reports that one.
        reply.WriteEnvChange(1, "CarTracker", "master")
        Dim collationChange As New TokenWriter
        collationChange.Bytes(7, 5)
        collationChange.Bytes(Collation)
        collationChange.Bytes(0)
        reply.Bytes(&HE3)
        reply.Word(collationChange.Length)
        reply.Bytes(collationChange.ToArray())
        Dim name() As Byte = Encoding.Unicode.GetBytes("SQL Server stand-in")
        reply.Bytes(&HAD)
        reply.Word(1 + 4 + 1 + name.Length + 4)
        reply.Bytes(1, &H74, 0, 0, 4, CByte(name.Length \ 2))
        reply.Bytes(name)
        reply.Bytes(11, 0, 0, 0)
        ' The packet size is fixed at 4096 and the size the client asked for in LOGIN7 is never
        ' read, whereas SQL Server agrees to the requested size within its limits.
        reply.WriteEnvChange(4, PacketSize.ToString(), PacketSize.ToString())
        reply.WriteDone(&HFD, 0, 0, 0)
    End Sub

    ' RPC: the only procedure that SqlClient calls here is sp_executesql (@stmt, @params, values).
    Private Sub ExecuteRpc(ByVal message() As Byte, ByVal reply As TokenWriter)
        Dim reader As New BinaryReader(New MemoryStream(message), Encoding.Unicode)
        reader.BaseStream.Position = reader.ReadInt32()
        Dim nameLength As Integer = reader.ReadUInt16()
        If nameLength = &HFFFF Then
            reader.ReadUInt16() ' procedure id: 10 is sp_executesql
        Else
            reader.ReadBytes(nameLength * 2)
        End If
        reader.ReadUInt16() ' option flags
        Dim values As New List(Of KeyValuePair(Of String, Object))
        While reader.BaseStream.Position < reader.BaseStream.Length
            Dim name As String = Encoding.Unicode.GetString(reader.ReadBytes(reader.ReadByte() * 2))
            reader.ReadByte() ' status flags
            values.Add(New KeyValuePair(Of String, Object)(name, ReadParameterValue(reader)))
        End While
        ' The declarations sent in @params are not read, so a value is never checked against a
        ' declared type as sp_executesql does, and values match @names in the statement text only.
        Dim parameters As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        For i As Integer = 2 To values.Count - 1
            parameters(values(i).Key) = values(i).Value
        Next
        Execute(CStr(values(0).Value), parameters, True, reply)
    End Sub

    ' The parameter types that the adapters send: int, smallint, bit, money, datetime and
    ' nvarchar, each of them possibly NULL.
    Private Shared Function ReadParameterValue(ByVal reader As BinaryReader) As Object
        Dim type As Byte = reader.ReadByte()
        If type = &HE7 Then ' nvarchar: maximum length, collation, then length (&HFFFF: NULL) and text
            reader.ReadBytes(7)
            Dim size As Integer = reader.ReadUInt16()
            Return If(size = &HFFFF, DBNull.Value, CObj(Encoding.Unicode.GetString(reader.ReadBytes(size))))
        End If
        ' Any other parameter type gives an error reply here, while SQL Server accepts every TDS
        ' type.
        If Array.IndexOf(New Byte() {&H26, &H68, &H6E, &H6F}, type) < 0 Then Throw New NotSupportedException("parameter type 0x" & type.ToString("X2"))
        reader.ReadByte() ' maximum length
        Dim data() As Byte = reader.ReadBytes(reader.ReadByte())
        If data.Length = 0 Then Return DBNull.Value
        Select Case type
            Case &H26 ' int or smallint
                Return If(data.Length = 2, BitConverter.ToInt16(data, 0), BitConverter.ToInt32(data, 0))
            Case &H68 ' bit
                Return data(0) <> 0
            Case &H6E ' money: the high, then the low half of the amount in ten-thousandths
                Return ((CLng(BitConverter.ToInt32(data, 0)) << 32) Or BitConverter.ToUInt32(data, 4)) / 10000D
            Case Else ' datetime: days since 1900-01-01, then three-hundredths of a second since midnight
                Return BaseDate.AddDays(BitConverter.ToInt32(data, 0)).AddMilliseconds(BitConverter.ToUInt32(data, 4) * 10.0 / 3.0)
        End Select
    End Function

    ' Runs each statement of the batch; results, row counts and errors go into the reply.
    Private Sub Execute(ByVal sql As String, ByVal parameters As Dictionary(Of String, Object), ByVal inProcedure As Boolean, ByVal reply As TokenWriter)
        Dim doneToken As Byte = If(inProcedure, CByte(&HFF), CByte(&HFD))
        Dim failed As Boolean = False
        SyncLock _gate
            For Each statement As String In SplitStatements(sql)
                Try
                    Using command As New SqliteCommand(Translate(statement), _database)
                        For Each name As Match In Regex.Matches(statement, "@\w+")
                            If parameters.ContainsKey(name.Value) AndAlso Not command.Parameters.Contains(name.Value) Then
                                command.Parameters.Add(New SqliteParameter(name.Value, ToSqlite(parameters(name.Value))))
                            End If
                        Next
                        Dim verb As String = Regex.Match(statement, "^\s*(\w+)").Groups(1).Value.ToUpperInvariant()
                        Select Case verb
                            Case "SELECT"
                                Using rows As SqliteDataReader = command.ExecuteReader()
                                    reply.WriteDone(doneToken, &H11, &HC1, WriteResultSet(rows, reply))
                                End Using
                            Case "INSERT", "UPDATE", "DELETE"
                                Dim count As Integer = command.ExecuteNonQuery()
                                Dim commandCode As Integer = If(verb = "INSERT", &HC3, If(verb = "UPDATE", &HC5, &HC4))
                                reply.WriteDone(doneToken, &H11, commandCode, count)
                            Case Else
                                command.ExecuteNonQuery()
                                reply.WriteDone(doneToken, &H1, 0, 0)
                        End Select
                    End Using
                Catch ex As Exception
                    ' Errors carry SQLite's own message under number 50000, not SQL Server's
                    ' numbers and texts such as 547 for a foreign key conflict, and the first
                    ' failing statement ends the batch, where SQL Server by default goes on after
                    ' a statement-level error.
                    reply.WriteError(ex.Message)
                    failed = True
                    Exit For
                End Try
            Next
        End SyncLock
        Dim status As Integer = If(failed, &H2, 0)
        If inProcedure Then
            reply.Bytes(&H79)
            reply.DWord(If(failed, 1, 0))
            reply.WriteDone(&HFE, status, 0, 0)
        Else
            reply.WriteDone(&HFD, status, 0, 0)
        End If
    End Sub

    Private Shared Function ToSqlite(ByVal value As Object) As Object
        If TypeOf value Is Date Then Return CDate(value).ToString("yyyy-MM-dd HH:mm:ss.fff", Globalization.CultureInfo.InvariantCulture)
        If TypeOf value Is Decimal Then Return CDbl(value)
        If TypeOf value Is Boolean Then Return If(CBool(value), 1L, 0L)
        Return value
    End Function

    ' Splits on semicolons outside string literals and drops parts that hold only comments.
    Private Shared Function SplitStatements(ByVal sql As String) As List(Of String)
        Dim statements As New List(Of String)
        For Each part As Match In Regex.Matches(sql, "(?:'[^']*'|[^;'])+")
            If Regex.Replace(part.Value, "--[^\n]*", "").Trim().Length > 0 Then
                statements.Add(Regex.Replace(part.Value, "^(\s*--[^\n]*\n)+", ""))
            End If
        Next
        Return statements
    End Function

    ' Only what SQLite lacks: schema prefixes, N'' literals, + between strings, SCOPE_IDENTITY()
    ' and IDENTITY keys. SQL Server type names stay, so the column types can be told back.
    Private Shared Function Translate(ByVal sql As String) As String
        sql = Regex.Replace(sql, "(\[dbo\]|\bdbo)\.", "", RegexOptions.IgnoreCase)
        sql = Regex.Replace(sql, "\bN'", "'")
        sql = Regex.Replace(sql, "(?<='[^']*'\s*)\+|\+(?=\s*'[^']*')", "||")
        sql = Regex.Replace(sql, "\bSCOPE_IDENTITY\s*\(\s*\)", "last_insert_rowid()", RegexOptions.IgnoreCase)
        Return Regex.Replace(sql, "\bint\s+IDENTITY\s*\(\s*\d+\s*,\s*\d+\s*\)(\s+NOT\s+NULL)?\s+PRIMARY\s+KEY", "INTEGER PRIMARY KEY AUTOINCREMENT", RegexOptions.IgnoreCase)
    End Function

    ' COLMETADATA and one ROW token a row; the TDS type of a column comes from its declared type.
    Private Shared Function WriteResultSet(ByVal rows As SqliteDataReader, ByVal reply As TokenWriter) As Integer
        Dim types(rows.FieldCount - 1) As String
        Dim sizes(rows.FieldCount - 1) As Integer
        Dim buffered As New List(Of Object())
        While rows.Read()
            Dim values(rows.FieldCount - 1) As Object
            rows.GetValues(values)
            buffered.Add(values)
        End While
        reply.Bytes(&H81)
        reply.Word(rows.FieldCount)
        For i As Integer = 0 To rows.FieldCount - 1
            Dim declared As Match = Regex.Match(rows.GetDataTypeName(i), "^\s*(\w+)\s*(?:\(\s*(\d+))?", RegexOptions.IgnoreCase)
            types(i) = declared.Groups(1).Value.ToLowerInvariant()
            sizes(i) = If(declared.Groups(2).Success, Math.Min(4000, Integer.Parse(declared.Groups(2).Value)), 4000)
            If types(i) = "integer" Then types(i) = "int"
            ' Every declared type outside this list, such as decimal or varchar, goes back as
            ' nvarchar text, where SQL Server reports the column's own type.
            If Array.IndexOf(New String() {"int", "smallint", "bit", "money", "datetime"}, types(i)) < 0 Then types(i) = "nvarchar"
            ' Every column goes out as nullable with no identity or key flags, whatever the schema
            ' says, whereas SQL Server sets these flags from the column definition.
            reply.DWord(0)
            reply.Word(1) ' nullable
            Select Case types(i)
                Case "int" : reply.Bytes(&H26, 4)
                Case "smallint" : reply.Bytes(&H26, 2)
                Case "bit" : reply.Bytes(&H68, 1)
                Case "money" : reply.Bytes(&H6E, 8)
                Case "datetime" : reply.Bytes(&H6F, 8)
                Case Else
                    reply.Bytes(&HE7)
                    reply.Word(sizes(i) * 2)
                    reply.Bytes(Collation)
            End Select
            reply.BVarChar(rows.GetName(i))
        Next
        For Each values() As Object In buffered
            reply.Bytes(&HD1)
            For i As Integer = 0 To values.Length - 1
                WriteValue(reply, types(i), values(i))
            Next
        Next
        Return buffered.Count
    End Function

    Private Shared Sub WriteValue(ByVal reply As TokenWriter, ByVal type As String, ByVal value As Object)
        If IsDBNull(value) OrElse value Is Nothing Then
            If type = "nvarchar" Then reply.Word(&HFFFF) Else reply.Bytes(0)
            Return
        End If
        Select Case type
            Case "int"
                reply.Bytes(4)
                reply.DWord(Convert.ToInt32(value))
            Case "smallint"
                reply.Bytes(2)
                reply.Word(Convert.ToInt16(value) And &HFFFF)
            Case "bit"
                reply.Bytes(1, CByte(If(Convert.ToBoolean(value), 1, 0)))
            Case "money"
                Dim units As Long = CLng(Decimal.Round(Convert.ToDecimal(value) * 10000D))
                reply.Bytes(8)
                reply.DWord(CInt(units >> 32))
                reply.DWord(CInt(units And &HFFFFFFFFL))
            Case "datetime"
                Dim moment As Date = If(TypeOf value Is Date, CDate(value), Date.Parse(CStr(value), Globalization.CultureInfo.InvariantCulture))
                reply.Bytes(8)
                reply.DWord((moment.Date - BaseDate).Days)
                reply.DWord(CInt(Math.Round(moment.TimeOfDay.TotalMilliseconds * 0.3)))
            Case Else
                Dim text() As Byte = Encoding.Unicode.GetBytes(Convert.ToString(value, Globalization.CultureInfo.InvariantCulture))
                reply.Word(text.Length)
                reply.Bytes(text)
        End Select
    End Sub

    ' Little-endian token stream of one reply.
    Private Class TokenWriter
        Private ReadOnly _data As New MemoryStream

        Public ReadOnly Property Length As Integer
            Get
                Return CInt(_data.Length)
            End Get
        End Property

        Public Function ToArray() As Byte()
            Return _data.ToArray()
        End Function

        Public Sub Bytes(ByVal ParamArray values() As Byte)
            _data.Write(values, 0, values.Length)
        End Sub

        Public Sub Word(ByVal value As Integer)
            Bytes(CByte(value And &HFF), CByte((value >> 8) And &HFF))
        End Sub

        Public Sub DWord(ByVal value As Integer)
            Bytes(BitConverter.GetBytes(value))
        End Sub

        Public Sub BVarChar(ByVal text As String)
            Bytes(CByte(text.Length))
            Bytes(Encoding.Unicode.GetBytes(text))
        End Sub

        Public Sub WriteEnvChange(ByVal type As Byte, ByVal newValue As String, ByVal oldValue As String)
            Bytes(&HE3)
            Word(3 + 2 * (newValue.Length + oldValue.Length))
            Bytes(type)
            BVarChar(newValue)
            BVarChar(oldValue)
        End Sub

        ' DONE, DONEPROC or DONEINPROC: status, current command, row count.
        Public Sub WriteDone(ByVal token As Byte, ByVal status As Integer, ByVal command As Integer, ByVal count As Long)
            Bytes(token)
            Word(status)
            Word(command)
            Bytes(BitConverter.GetBytes(count))
        End Sub

        ' ERROR: number 50000, state 1, class 16, so that SqlClient throws SqlException.
        Public Sub WriteError(ByVal message As String)
            If message.Length > 2000 Then message = message.Substring(0, 2000)
            Dim server As String = "localhost"
            Bytes(&HAA)
            Word(4 + 1 + 1 + 2 + message.Length * 2 + 1 + server.Length * 2 + 1 + 4)
            DWord(50000)
            Bytes(1, 16)
            Word(message.Length)
            Bytes(Encoding.Unicode.GetBytes(message))
            BVarChar(server)
            Bytes(0)
            DWord(1)
        End Sub
    End Class
End Class
