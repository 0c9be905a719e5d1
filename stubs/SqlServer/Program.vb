' A stand-in for SQL Server, for running and testing RiskLab where no SQL Server can be had.
' It listens on 127.0.0.1, speaks as much TDS 7.4 as Mono's System.Data.SqlClient needs, and hands
' every statement to SQLite (Microsoft.Data.Sqlite) on a database file. It checks no login.
' Usage: SqlServer PORT DATABASE-FILE [SCHEMA.sql]; the schema is run when the file is new.
Module Program
    Private Db As SqliteConnection
    Private ReadOnly DbLock As New Object()

    Sub Main(args As String())
        Dim isNew = Not File.Exists(args(1))
        Db = New SqliteConnection("Data Source=" & args(1))
        Db.Open()
        If isNew AndAlso args.Length > 2 Then
            Using cmd = Db.CreateCommand()
                ' SQLite generates a key for INTEGER PRIMARY KEY where SQL Server needs IDENTITY.
                cmd.CommandText = File.ReadAllText(args(2)).Replace("INT IDENTITY(1,1) PRIMARY KEY", "INTEGER PRIMARY KEY")
                cmd.ExecuteNonQuery()
            End Using
        End If
        Dim listener As New TcpListener(IPAddress.Loopback, Integer.Parse(args(0)))
        listener.Start()
        Console.WriteLine("listening on 127.0.0.1," & args(0))
        Do
            Dim client = listener.AcceptTcpClient()
            Dim t As New Thread(Sub() Call New Session(client).Run()) With {.IsBackground = True}
            t.Start()
        Loop
    End Sub

    ''' <summary>One client connection: reads its messages and answers each.</summary>
    Private Class Session
        Private ReadOnly Client As TcpClient
        Private ReadOnly Net As NetworkStream
        Private PacketSize As Integer = 4096
        Private Data As BinaryReader

        Sub New(c As TcpClient)
            Client = c
            Net = c.GetStream()
        End Sub

        Sub Run()
            Try
                Do
                    Dim type As Integer
                    Dim body = ReadMessage(type)
                    If body Is Nothing Then Exit Do
                    Data = New BinaryReader(New MemoryStream(body), Encoding.Unicode)
                    Select Case type
                        Case &H12 : Send(PreLoginReply())
                        Case &H10 : Send(LoginReply(body))
                        Case &H1
                            SkipHeaders()
                            Send(Execute(Encoding.Unicode.GetString(body, CInt(Data.BaseStream.Position), body.Length - CInt(Data.BaseStream.Position)), New List(Of KeyValuePair(Of String, Object)), False))
                        Case &H3 : Send(Rpc())
                        Case &H6 : Send(Done(&HFD, &H20, 0, 0))
                        Case Else : Send(Done(&HFD, 0, 0, 0))
                    End Select
                Loop
            Catch ex As IOException
            Catch ex As ObjectDisposedException
            Catch ex As Exception
                Console.Error.WriteLine(ex)
            End Try
            Client.Close()
        End Sub

        ' A message may span packets: read until a packet carries the end-of-message bit.
        Private Function ReadMessage(ByRef type As Integer) As Byte()
            Dim msg As New MemoryStream()
            Dim header(7) As Byte
            Do
                If Not ReadExactly(header) Then Return Nothing
                type = header(0)
                Dim part(header(2) * 256 + header(3) - 9) As Byte
                If Not ReadExactly(part) Then Return Nothing
                msg.Write(part, 0, part.Length)
                If (header(1) And 1) = 1 Then Return msg.ToArray()
            Loop
        End Function

        Private Function ReadExactly(buffer As Byte()) As Boolean
            Dim got = 0
            While got < buffer.Length
                Dim n = Net.Read(buffer, got, buffer.Length - got)
                If n = 0 Then Return False
                got += n
            End While
            Return True
        End Function

        ' Replies go out as tabular-result packets, split at the negotiated packet size.
        Private Sub Send(payload As Byte())
            Dim id = 1, pos = 0
            Do
                Dim n = Math.Min(PacketSize - 8, payload.Length - pos)
                Dim last = pos + n >= payload.Length
                Dim header As Byte() = {4, CByte(If(last, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And 255), 0, 0, CByte(id And 255), 0}
                Net.Write(header, 0, 8)
                Net.Write(payload, pos, n)
                pos += n
                id += 1
                If last Then Exit Do
            Loop
        End Sub

        Private Shared Function PreLoginReply() As Byte()
            ' VERSION, ENCRYPTION (not supported: the login comes in clear), INSTOPT and MARS.
            Return {0, 0, 21, 0, 6, 1, 0, 27, 0, 1, 2, 0, 28, 0, 1, 4, 0, 29, 0, 1, &HFF,
                    11, 0, 8, &H34, 0, 0, 2, 0, 0}
        End Function

        Private Function LoginReply(body As Byte()) As Byte()
            PacketSize = BitConverter.ToInt32(body, 8)
            ' The login's user name and password are never read, so every login is accepted, where
            ' SQL Server refuses a wrong one. The database named in the login is reported back as
            ' the current one without any check that it exists.
            Dim dbName = Encoding.Unicode.GetString(body, BitConverter.ToUInt16(body, 68), 2 * BitConverter.ToUInt16(body, 70))
            Dim ms As New MemoryStream()
            Dim w As New BinaryWriter(ms)
            EnvChange(w, 1, BVarChar(dbName), BVarChar("master"))
            EnvChange(w, 7, {5, 9, 4, &HD0, 0, &H34}, {0})
            EnvChange(w, 4, BVarChar(PacketSize.ToString()), BVarChar("4096"))
            Dim prog = BVarChar("RiskLab SQL stand-in")
            w.Write(CByte(&HAD))
            w.Write(CUShort(1 + 4 + prog.Length + 4))
            w.Write(New Byte() {1, &H74, 0, 0, 4})
            w.Write(prog)
            w.Write(New Byte() {11, 0, 8, &H34})
            w.Write(Done(&HFD, 0, 0, 0))
            Return ms.ToArray()
        End Function

        Private Shared Sub EnvChange(w As BinaryWriter, type As Byte, newValue As Byte(), oldValue As Byte())
            w.Write(CByte(&HE3))
            w.Write(CUShort(1 + newValue.Length + oldValue.Length))
            w.Write(type)
            w.Write(newValue)
            w.Write(oldValue)
        End Sub

        Private Shared Function BVarChar(s As String) As Byte()
            Dim b = Encoding.Unicode.GetBytes(s)
            Dim r(b.Length) As Byte
            r(0) = CByte(s.Length)
            b.CopyTo(r, 1)
            Return r
        End Function

        Private Shared Function Done(token As Integer, status As Integer, command As Integer, count As Long) As Byte()
            Dim ms As New MemoryStream()
            Dim w As New BinaryWriter(ms)
            w.Write(CByte(token))
            w.Write(CUShort(status))
            w.Write(CUShort(command))
            w.Write(count)
            Return ms.ToArray()
        End Function

        Private Sub SkipHeaders()
            Data.BaseStream.Position = Data.ReadUInt32()
        End Sub

        ' An RPC: sp_executesql's statement, its declarations, then the values by name.
        Private Function Rpc() As Byte()
            SkipHeaders()
            Dim nameLength = Data.ReadUInt16()
            ' The procedure's name or number is skipped unread, so every RPC runs as sp_executesql
            ' with its first value as the statement, where SQL Server runs the procedure the
            ' client named.
            If nameLength = &HFFFF Then Data.ReadUInt16() Else Data.ReadBytes(2 * nameLength)
            Data.ReadUInt16()
            Dim values As New List(Of KeyValuePair(Of String, Object))
            While Data.BaseStream.Position < Data.BaseStream.Length
                Dim name = New String(Data.ReadChars(Data.ReadByte()))
                Data.ReadByte()
                values.Add(New KeyValuePair(Of String, Object)(name, ReadValue()))
            End While
            Dim ms As New MemoryStream()
            ms.Write(Execute(CStr(values(0).Value), values.GetRange(Math.Min(2, values.Count), Math.Max(0, values.Count - 2)), True))
            ms.Write({&H79, 0, 0, 0, 0})
            ms.Write(Done(&HFE, 0, 0, 0))
            Return ms.ToArray()
        End Function

        ' Reads a parameter's TYPE_INFO and value.
        Private Function ReadValue() As Object
            Dim type = Data.ReadByte()
            Select Case type
                Case &H26, &H6D, &H68
                    Data.ReadByte()
                    Dim n = Data.ReadByte()
                    If n = 0 Then Return DBNull.Value
                    If type = &H6D Then Return If(n = 4, CDbl(Data.ReadSingle()), Data.ReadDouble())
                    Select Case n
                        Case 1 : Return CLng(Data.ReadByte())
                        Case 2 : Return CLng(Data.ReadInt16())
                        Case 4 : Return CLng(Data.ReadInt32())
                        Case Else : Return Data.ReadInt64()
                    End Select
                Case &HE7, &HEF
                    Dim max = Data.ReadUInt16()
                    Data.ReadBytes(5)
                    If max = &HFFFF Then Return ReadPlp()
                    Dim n = Data.ReadUInt16()
                    If n = &HFFFF Then Return DBNull.Value
                    Return Encoding.Unicode.GetString(Data.ReadBytes(n))
                Case &H63
                    Data.ReadInt32()
                    Data.ReadBytes(5)
                    Dim n = Data.ReadInt32()
                    If n < 0 Then Return DBNull.Value
                    Return Encoding.Unicode.GetString(Data.ReadBytes(n))
                Case Else
                    Throw New NotSupportedException("parameter type " & type)
            End Select
        End Function

        Private Function ReadPlp() As Object
            If Data.ReadUInt64() = ULong.MaxValue Then Return DBNull.Value
            Dim ms As New MemoryStream()
            Do
                Dim n = Data.ReadInt32()
                If n = 0 Then Exit Do
                ms.Write(Data.ReadBytes(n))
            Loop
            Return Encoding.Unicode.GetString(ms.ToArray())
        End Function

        ' Runs the statement on SQLite: each result set as COLMETADATA, ROWs and DONE, then a last
        ' DONE with the rows affected; an SQLite error comes back as an ERROR token.
        Private Shared Function Execute(sql As String, values As List(Of KeyValuePair(Of String, Object)), inProc As Boolean) As Byte()
            Dim token = If(inProc, &HFF, &HFD)
            Dim more = If(inProc, 1, 0)
            Dim ms As New MemoryStream()
            Dim w As New BinaryWriter(ms)
            SyncLock DbLock
                Try
                    Using cmd = Db.CreateCommand()
                        ' The statement reaches SQLite as written. T-SQL that SQLite's dialect
                        ' does not accept comes back as an ERROR token instead of running as it
                        ' would on SQL Server.
                        cmd.CommandText = sql
                        For Each v In values
                            cmd.Parameters.AddWithValue(v.Key, v.Value)
                        Next
                        Using r = cmd.ExecuteReader()
                            Do
                                If r.FieldCount > 0 Then
                                    Dim count = WriteResult(w, r)
                                    w.Write(Done(token, &H11, &HC1, count))
                                End If
                            Loop While r.NextResult()
                            w.Write(Done(token, more Or If(r.RecordsAffected >= 0, &H10, 0), 0, Math.Max(0, r.RecordsAffected)))
                        End Using
                    End Using
                Catch ex As SqliteException
                    ms.SetLength(0)
                    Dim msg = ex.Message
                    w.Write(CByte(&HAA))
                    w.Write(CUShort(4 + 1 + 1 + 2 + 2 * msg.Length + 1 + 1 + 4))
                    ' Every SQLite failure goes out as error 50000, state 1, severity 16, with
                    ' SQLite's message. SQL Server gives each error its own number and severity.
                    w.Write(50000)
                    w.Write(New Byte() {1, 16})
                    w.Write(CUShort(msg.Length))
                    w.Write(Encoding.Unicode.GetBytes(msg))
                    w.Write(New Byte() {0, 0})
                    w.Write(1)
                    w.Write(Done(token, more Or 2, 0, 0))
                End Try
            End SyncLock
            Return ms.ToArray()
        End Function

        ' Each column's type is chosen from its values: whole numbers as bigint, reals as float,
        ' anything else as nvarchar (nvarchar(max) where a text is longer than 4000 characters).
        Private Shared Function WriteResult(w As BinaryWriter, r As SqliteDataReader) As Integer
            Dim rows As New List(Of Object())
            While r.Read()
                Dim row(r.FieldCount - 1) As Object
                r.GetValues(row)
                rows.Add(row)
            End While
            Dim kinds(r.FieldCount - 1) As Integer ' 0 bigint, 1 float, 2 nvarchar, 3 nvarchar(max), 4 none yet
            w.Write(CByte(&H81))
            w.Write(CUShort(r.FieldCount))
            For i = 0 To r.FieldCount - 1
                kinds(i) = 4
                For Each row In rows
                    ' Types come from this result's values, not from the table's columns. A column
                    ' holding only NULLs is sent as nvarchar, and the same column can change type
                    ' from one query to the next, where SQL Server reports the declared type.
                    Dim k = If(TypeOf row(i) Is DBNull, 4, If(TypeOf row(i) Is Long, 0, If(TypeOf row(i) Is Double, 1, If(Text(row(i)).Length > 4000, 3, 2))))
                    If k <> 4 AndAlso (kinds(i) = 4 OrElse k > kinds(i)) Then kinds(i) = k
                Next
                If kinds(i) = 4 Then kinds(i) = 2
                w.Write(0)
                w.Write(CUShort(1))
                Select Case kinds(i)
                    Case 0 : w.Write(New Byte() {&H26, 8})
                    Case 1 : w.Write(New Byte() {&H6D, 8})
                    Case 2 : w.Write(New Byte() {&HE7, &H40, &H1F, 9, 4, &HD0, 0, &H34})
                    Case 3 : w.Write(New Byte() {&HE7, &HFF, &HFF, 9, 4, &HD0, 0, &H34})
                End Select
                w.Write(BVarChar(r.GetName(i)))
            Next
            For Each row In rows
                w.Write(CByte(&HD1))
                For i = 0 To row.Length - 1
                    Dim isNull = TypeOf row(i) Is DBNull
                    Select Case kinds(i)
                        Case 0, 1
                            If isNull Then
                                w.Write(CByte(0))
                            Else
                                w.Write(CByte(8))
                                If kinds(i) = 0 Then w.Write(CLng(row(i))) Else w.Write(CDbl(row(i)))
                            End If
                        Case 2
                            If isNull Then
                                w.Write(UShort.MaxValue)
                            Else
                                Dim b = Encoding.Unicode.GetBytes(Text(row(i)))
                                w.Write(CUShort(b.Length))
                                w.Write(b)
                            End If
                        Case 3
                            If isNull Then
                                w.Write(ULong.MaxValue)
                            Else
                                Dim b = Encoding.Unicode.GetBytes(Text(row(i)))
                                w.Write(CULng(b.Length))
                                w.Write(b.Length)
                                w.Write(b)
                                w.Write(0)
                            End If
                    End Select
                Next
            Next
            Return rows.Count
        End Function

        Private Shared Function Text(v As Object) As String
            Return Convert.ToString(v, CultureInfo.InvariantCulture)
        End Function
    End Class
End Module
