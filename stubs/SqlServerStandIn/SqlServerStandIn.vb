' A stand-in for SQL Server 2005, for this project's own runs and tests only. It speaks the part of
' TDS 7.2 that Mono's SqlClient uses for 001 (PRELOGIN, LOGIN7, SQL batches and RPC
' sp_executesql) and hands every statement, as it is, to a SQLite database attached as schema dbo.
' Usage: SqlServerStandIn DATABASE-FILE [PORT] [SCRIPT.sql ...]; the scripts run on a new database.
Module SqlServerStandIn

    Private ReadOnly Database As New SqliteConnection("Data Source=:memory:")

    ' Japanese_CI_AS: LCID 0x0411 with the case, kana and width flags, sort id 0.
    Private ReadOnly Collation() As Byte = {&H11, &H4, &HD0, 0, 0}

    Sub Main(ByVal args() As String)
        Dim isNew As Boolean = Not File.Exists(args(0))
        Database.Open()
        Using attach As New SqliteCommand("ATTACH DATABASE @file AS dbo", Database)
            attach.Parameters.AddWithValue("@file", args(0))
            attach.ExecuteNonQuery()
        End Using
        If isNew Then
            For Each script As String In args.Skip(2)
                Using command As New SqliteCommand(File.ReadAllText(script), Database)
                    command.ExecuteNonQuery()
                End Using
            Next
        End If
        Dim listener As New TcpListener(IPAddress.Loopback, If(args.Length > 1, CInt(args(1)), 1433))
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on " & listener.LocalEndpoint.ToString())
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim worker As New Thread(Sub() Serve(client))
            worker.IsBackground = True
            worker.Start()
        Loop
    End Sub

    Private Sub Serve(ByVal client As TcpClient)
        Using client
            Dim stream As NetworkStream = client.GetStream()
            Try
                Do
                    Dim type As Byte
                    Dim message() As Byte = ReadMessage(stream, type)
                    Select Case type
                        Case &H12 ' PRELOGIN
                            Send(stream, PreloginResponse())
                        Case &H10 ' LOGIN7
                            Send(stream, LoginResponse())
                        Case &H1 ' SQL batch, after its ALL_HEADERS
                            Dim skip As Integer = BitConverter.ToInt32(message, 0)
                            Send(stream, Run(Encoding.Unicode.GetString(message, skip, message.Length - skip), New List(Of SqliteParameter), &HFD))
                        Case &H3 ' RPC
                            Send(stream, RunRpc(message))
                    End Select
                Loop
            Catch ex As IOException
                ' The client closed the connection.
            End Try
        End Using
    End Sub

    ' Joins the packets of one message (up to the one marked end of message) and gives its type.
    Private Function ReadMessage(ByVal stream As Stream, ByRef type As Byte) As Byte()
        Dim message As New MemoryStream()
        Dim header(7) As Byte
        Do
            stream.ReadExactly(header, 0, 8)
            type = header(0)
            Dim payload(header(2) * 256 + header(3) - 9) As Byte
            stream.ReadExactly(payload, 0, payload.Length)
            message.Write(payload, 0, payload.Length)
        Loop Until (header(1) And 1) = 1
        Return message.ToArray()
    End Function

    ' Sends a tabular result in packets of 4096 bytes at most.
    Private Sub Send(ByVal stream As Stream, ByVal response() As Byte)
        Dim offset As Integer = 0
        Dim packetId As Integer = 1
        Do
            Dim size As Integer = Math.Min(4088, response.Length - offset)
            Dim status As Byte = CByte(If(offset + size = response.Length, 1, 0))
            stream.Write(New Byte() {4, status, CByte((size + 8) >> 8), CByte((size + 8) And &HFF), 0, 0, CByte(packetId Mod 256), 0}, 0, 8)
            stream.Write(response, offset, size)
            offset += size
            packetId += 1
        Loop Until offset = response.Length
    End Sub

    Private Function PreloginResponse() As Byte()
        Return New Byte() {
            0, 0, 21, 0, 6, ' VERSION
            1, 0, 27, 0, 1, ' ENCRYPTION
            2, 0, 28, 0, 1, ' INSTOPT
            4, 0, 29, 0, 1, ' MARS
            &HFF,
            9, 0, 5, &H77, 0, 0, ' 9.0.1399
            2, ' encryption not supported
            0, ' instance name accepted
            0} ' no MARS
    End Function

    ' Accepts any login: database and collation ENVCHANGE, LOGINACK for TDS 7.2, DONE.
    Private Function LoginResponse() As Byte()
        Dim response As New BinaryWriter(New MemoryStream())
        Dim database() As Byte = BVarChar("myProductData")
        Dim master() As Byte = BVarChar("master")
        response.Write(CByte(&HE3))
        response.Write(CUShort(1 + database.Length + master.Length))
        response.Write(CByte(1))
        response.Write(database)
        response.Write(master)
        response.Write(CByte(&HE3))
        response.Write(CUShort(1 + 1 + Collation.Length + 1))
        response.Write(CByte(7))
        response.Write(CByte(Collation.Length))
        response.Write(Collation)
        response.Write(CByte(0))
        Dim program() As Byte = BVarChar("SQL Server stand-in")
        response.Write(CByte(&HAD))
        response.Write(CUShort(1 + 4 + program.Length + 4))
        response.Write(CByte(1))
        response.Write(New Byte() {&H72, 9, 0, 2})
        response.Write(program)
        response.Write(New Byte() {9, 0, 5, &H77})
        WriteDone(response, &HFD, 0, 0, 0)
        Return ToBytes(response)
    End Function

    ' sp_executesql: after ALL_HEADERS the procedure's name or id, its option flags, then the
    ' statement, the parameters' declarations and the parameters themselves.
    Private Function RunRpc(ByVal message() As Byte) As Byte()
        Dim request As New BinaryReader(New MemoryStream(message))
        request.BaseStream.Position = BitConverter.ToInt32(message, 0)
        Dim nameLength As UShort = request.ReadUInt16()
        request.ReadBytes(If(nameLength = &HFFFF, 2, nameLength * 2))
        request.ReadUInt16()
        Dim parameters As New List(Of SqliteParameter)
        Do While request.BaseStream.Position < message.Length
            Dim name As String = Encoding.Unicode.GetString(request.ReadBytes(request.ReadByte() * 2))
            request.ReadByte()
            parameters.Add(New SqliteParameter(name, ReadValue(request)))
        Loop
        Return Run(CStr(parameters(0).Value), parameters.Skip(2), &HFF)
    End Function

    ' Reads a parameter's TYPE_INFO and value: INTN, or NVARCHAR and NCHAR with their collation.
    Private Function ReadValue(ByVal request As BinaryReader) As Object
        If request.ReadByte() = &H26 Then
            request.ReadByte()
            If request.ReadByte() = 0 Then Return DBNull.Value
            Return request.ReadInt32()
        End If
        request.ReadBytes(2 + 5)
        Dim size As UShort = request.ReadUInt16()
        If size = &HFFFF Then Return DBNull.Value
        Return Encoding.Unicode.GetString(request.ReadBytes(size))
    End Function

    ' Runs the statements in turn. Rows go back as COLMETADATA and ROW tokens (integer columns as
    ' INTN 4, the others as NVARCHAR); each INSERT, UPDATE or DELETE as a DONE (DONEINPROC within
    ' an RPC) with the count of rows it changed; a failure as an ERROR token with SQLite's message.
    Private Function Run(ByVal sql As String, ByVal parameters As IEnumerable(Of SqliteParameter), ByVal doneToken As Byte) As Byte()
        Dim response As New BinaryWriter(New MemoryStream())
        Dim finalStatus As UShort = 0
        SyncLock Database
            Using command As New SqliteCommand(sql, Database)
                command.Parameters.AddRange(parameters)
                Try
                    Using reader As SqliteDataReader = command.ExecuteReader()
                        Dim counted As Integer = -1
                        Do
                            counted = WriteChanges(response, doneToken, reader.RecordsAffected, counted)
                            If reader.FieldCount > 0 Then WriteRows(response, doneToken, reader)
                        Loop While reader.NextResult()
                        WriteChanges(response, doneToken, reader.RecordsAffected, counted)
                    End Using
                Catch ex As SqliteException
                    Dim text() As Byte = Encoding.Unicode.GetBytes(ex.Message)
                    response.Write(CByte(&HAA))
                    response.Write(CUShort(4 + 1 + 1 + 2 + text.Length + 1 + 1 + 4))
                    response.Write(ex.SqliteErrorCode)
                    response.Write(CByte(1))
                    response.Write(CByte(16))
                    response.Write(CUShort(text.Length \ 2))
                    response.Write(text)
                    response.Write(CByte(0))
                    response.Write(CByte(0))
                    response.Write(1)
                    finalStatus = 2
                End Try
            End Using
        End SyncLock
        WriteDone(response, CByte(If(doneToken = &HFF, &HFE, &HFD)), finalStatus, 0, 0)
        Return ToBytes(response)
    End Function

    ' SQLite sums the rows changed so far, -1 before any change; a DONE tells the new ones.
    Private Function WriteChanges(ByVal response As BinaryWriter, ByVal doneToken As Byte, ByVal recordsAffected As Integer, ByVal counted As Integer) As Integer
        If recordsAffected <> counted Then
            WriteDone(response, doneToken, &H11, 0, recordsAffected - Math.Max(counted, 0))
        End If
        Return recordsAffected
    End Function

    Private Sub WriteRows(ByVal response As BinaryWriter, ByVal doneToken As Byte, ByVal reader As SqliteDataReader)
        Dim isInteger(reader.FieldCount - 1) As Boolean
        response.Write(CByte(&H81))
        response.Write(CUShort(reader.FieldCount))
        For i As Integer = 0 To reader.FieldCount - 1
            isInteger(i) = reader.GetDataTypeName(i).ToUpperInvariant().Contains("INT")
            response.Write(0UI)
            response.Write(CUShort(1))
            If isInteger(i) Then
                response.Write(New Byte() {&H26, 4})
            Else
                response.Write(CByte(&HE7))
                response.Write(CUShort(8000))
                response.Write(Collation)
            End If
            response.Write(BVarChar(reader.GetName(i)))
        Next
        Dim rows As Long = 0
        While reader.Read()
            response.Write(CByte(&HD1))
            For i As Integer = 0 To reader.FieldCount - 1
                If reader.IsDBNull(i) Then
                    If isInteger(i) Then response.Write(CByte(0)) Else response.Write(UShort.MaxValue)
                ElseIf isInteger(i) Then
                    response.Write(CByte(4))
                    response.Write(reader.GetInt32(i))
                Else
                    Dim text() As Byte = Encoding.Unicode.GetBytes(reader.GetString(i))
                    response.Write(CUShort(text.Length))
                    response.Write(text)
                End If
            Next
            rows += 1
        End While
        WriteDone(response, doneToken, &H11, &HC1, rows)
    End Sub

    ' DONE, DONEINPROC or DONEPROC: status (1 more results, 2 error, &H10 count given), the
    ' statement's token (&HC1 SELECT) and the row count.
    Private Sub WriteDone(ByVal response As BinaryWriter, ByVal token As Byte, ByVal status As UShort, ByVal statement As UShort, ByVal count As Long)
        response.Write(token)
        response.Write(status)
        response.Write(statement)
        response.Write(count)
    End Sub

    Private Function BVarChar(ByVal text As String) As Byte()
        Return New Byte() {CByte(text.Length)}.Concat(Encoding.Unicode.GetBytes(text)).ToArray()
    End Function

    Private Function ToBytes(ByVal response As BinaryWriter) As Byte()
        Return CType(response.BaseStream, MemoryStream).ToArray()
    End Function

End Module
