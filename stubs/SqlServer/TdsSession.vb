' Stand-in for Microsoft SQL Server (TDS on 127.0.0.1, SQL handed to SQLite): one client
' connection, from PRELOGIN to the last request.

''' <summary>
''' Serves one client connection on its own thread: answers PRELOGIN (no encryption) and LOGIN7
''' (any user; the login's database picks the catalog), then runs SQL batches and
''' sp_executesql calls in that catalog and sends back their results.
''' </summary>
Public Class TdsSession

    Private Const SqlBatchMessage As Integer = &H1
    Private Const RpcMessage As Integer = &H3
    Private Const TabularResultMessage As Integer = &H4
    Private Const AttentionMessage As Integer = &H6
    Private Const Login7Message As Integer = &H10
    Private Const PreloginMessage As Integer = &H12

    Private Const EndOfMessage As Integer = &H1
    Private Const HeaderLength As Integer = 8

    Private Const DoneMore As Integer = &H1
    Private Const DoneError As Integer = &H2
    Private Const DoneCount As Integer = &H10
    Private Const DoneAttention As Integer = &H20

    Private Const DatabaseChange As Integer = 1
    Private Const PacketSizeChange As Integer = 4
    Private Const ExecuteSqlProcedureId As Integer = 10
    Private Const ExecuteProcedureCommand As Integer = &HE0

    Private Shared lastProcessId As Integer = 50

    Private ReadOnly client As TcpClient
    Private ReadOnly stream As NetworkStream
    Private ReadOnly dataDirectory As String
    Private ReadOnly processId As Integer
    Private catalog As SqliteCatalog
    Private packetSize As Integer = 4096

    Public Sub New(client As TcpClient, dataDirectory As String)
        Me.client = client
        Me.dataDirectory = dataDirectory
        client.NoDelay = True
        stream = client.GetStream()
        processId = Interlocked.Increment(lastProcessId)
    End Sub

    ''' <summary>Answers requests until the client closes the connection.</summary>
    Public Sub Run()
        Try
            Do
                Dim messageType As Integer
                Dim payload As Byte() = ReadMessage(messageType)
                If payload Is Nothing Then Exit Do
                Select Case messageType
                    Case PreloginMessage
                        SendMessage(AnswerPrelogin())
                    Case Login7Message
                        Dim agreedPacketSize As Integer = packetSize
                        SendMessage(AnswerLogin(payload, agreedPacketSize))
                        packetSize = agreedPacketSize
                    Case SqlBatchMessage
                        SendMessage(AnswerBatch(payload))
                    Case RpcMessage
                        SendMessage(AnswerRpc(payload))
                    Case AttentionMessage
                        Dim writer As New TokenWriter()
                        writer.WriteDone(TokenWriter.DoneToken, DoneAttention, 0, 0)
                        SendMessage(writer.ToArray())
                    Case Else
                        Dim writer As New TokenWriter()
                        writer.WriteError("TDS message type 0x" & Hex(messageType) & " is not supported")
                        writer.WriteDone(TokenWriter.DoneToken, DoneError, 0, 0)
                        SendMessage(writer.ToArray())
                End Select
            Loop
        Catch ex As IOException
            ' The client went away.
        Catch ex As Exception
            Console.Error.WriteLine("connection " & processId.ToString(CultureInfo.InvariantCulture) & " ended: " & ex.ToString())
        Finally
            If catalog IsNot Nothing Then catalog.Dispose()
            client.Close()
        End Try
    End Sub

    ''' <summary>Reads packets up to the one marked end of message; Nothing when the connection is closed.</summary>
    Private Function ReadMessage(ByRef messageType As Integer) As Byte()
        Dim payload As New MemoryStream()
        Dim header(HeaderLength - 1) As Byte
        Do
            If Not ReadExactly(header) Then Return Nothing
            messageType = header(0)
            Dim packetLength As Integer = CInt(header(2)) * 256 + CInt(header(3))
            Dim body(packetLength - HeaderLength - 1) As Byte
            If Not ReadExactly(body) Then Return Nothing
            payload.Write(body, 0, body.Length)
            If (header(1) And EndOfMessage) <> 0 Then Exit Do
        Loop
        Return payload.ToArray()
    End Function

    Private Function ReadExactly(bytes As Byte()) As Boolean
        Dim filled As Integer = 0
        While filled < bytes.Length
            Dim count As Integer = stream.Read(bytes, filled, bytes.Length - filled)
            If count = 0 Then Return False
            filled += count
        End While
        Return True
    End Function

    ''' <summary>Sends a tabular result, split into packets of the negotiated size.</summary>
    Private Sub SendMessage(payload As Byte())
        Dim chunkSize As Integer = packetSize - HeaderLength
        Dim offset As Integer = 0
        Dim packetNumber As Integer = 1
        Do
            Dim length As Integer = Math.Min(chunkSize, payload.Length - offset)
            Dim isLast As Boolean = offset + length >= payload.Length
            Dim packet(HeaderLength + length - 1) As Byte
            packet(0) = TabularResultMessage
            packet(1) = CByte(If(isLast, EndOfMessage, 0))
            packet(2) = CByte((HeaderLength + length) >> 8)
            packet(3) = CByte((HeaderLength + length) And &HFF)
            packet(4) = CByte(processId >> 8)
            packet(5) = CByte(processId And &HFF)
            packet(6) = CByte(packetNumber And &HFF)
            Array.Copy(payload, offset, packet, HeaderLength, length)
            stream.Write(packet, 0, packet.Length)
            offset += length
            packetNumber += 1
            If isLast Then Exit Do
        Loop
    End Sub

    ''' <summary>
    ''' PRELOGIN answer: version, encryption not supported, default instance, no MARS.
    ''' Each option is token, offset and length (big-endian), then 0xFF, then the values.
    ''' </summary>
    Private Function AnswerPrelogin() As Byte()
        Dim values As Byte()() = {
            New Byte() {11, 0, &H8, &H34, 0, 0},
            New Byte() {2},
            New Byte() {0},
            New Byte() {0}}
        Dim optionTokens As Integer() = {0, 1, 2, 4}
        Dim writer As New TokenWriter()
        Dim offset As Integer = values.Length * 5 + 1
        For index As Integer = 0 To values.Length - 1
            writer.WriteByte(optionTokens(index))
            writer.WriteByte(offset >> 8)
            writer.WriteByte(offset)
            writer.WriteByte(values(index).Length >> 8)
            writer.WriteByte(values(index).Length)
            offset += values(index).Length
        Next
        writer.WriteByte(&HFF)
        For Each value As Byte() In values
            writer.WriteBytes(value)
        Next
        Return writer.ToArray()
    End Function

    ''' <summary>
    ''' LOGIN7 answer: accepts any user, opens the catalog named by the login's database
    ''' (master when none), and agrees to the client's TDS version and packet size.
    ''' </summary>
    Private Function AnswerLogin(payload As Byte(), ByRef agreedPacketSize As Integer) As Byte()
        ' The login's user name and password are never read, so no credentials are checked, unlike
        ' SQL Server, which authenticates the login before accepting it.
        Dim tdsVersion(3) As Byte
        Array.Copy(payload, 4, tdsVersion, 0, 4)
        Dim requestedPacketSize As Integer = BitConverter.ToInt32(payload, 8)
        Dim databaseOffset As Integer = BitConverter.ToUInt16(payload, 68)
        Dim databaseLength As Integer = BitConverter.ToUInt16(payload, 70)
        Dim database As String = Encoding.Unicode.GetString(payload, databaseOffset, databaseLength * 2)
        If database.Length = 0 Then database = "master"

        Dim writer As New TokenWriter()
        Try
            ' Any database name is taken, since the catalog's SQLite file is created when it does
            ' not exist yet, whereas SQL Server fails the login for a database that does not
            ' exist.
            catalog = New SqliteCatalog(Program.CatalogFilePath(dataDirectory, database))
        Catch ex As Exception
            writer.WriteError("Cannot open database """ & database & """: " & ex.Message)
            writer.WriteDone(TokenWriter.DoneToken, DoneError, 0, 0)
            Return writer.ToArray()
        End Try
        If requestedPacketSize >= 512 AndAlso requestedPacketSize <= 32767 Then agreedPacketSize = requestedPacketSize
        writer.WriteEnvironmentChange(DatabaseChange, database, "master")
        writer.WriteCollationChange()
        writer.WriteLoginAcknowledgement(tdsVersion)
        writer.WriteEnvironmentChange(PacketSizeChange, agreedPacketSize.ToString(CultureInfo.InvariantCulture), packetSize.ToString(CultureInfo.InvariantCulture))
        writer.WriteDone(TokenWriter.DoneToken, 0, 0, 0)
        Return writer.ToArray()
    End Function

    ''' <summary>SQL batch: ALL_HEADERS, then the batch text in UCS-2.</summary>
    Private Function AnswerBatch(payload As Byte()) As Byte()
        Dim reader As New PayloadReader(payload)
        reader.SkipAllHeaders()
        Dim batchText As String = reader.ReadUnicode(reader.Remaining \ 2)
        Dim writer As New TokenWriter()
        WriteBatchResult(writer, catalog.RunBatch(batchText, Nothing), False)
        Return writer.ToArray()
    End Function

    ''' <summary>
    ''' RPC: only sp_executesql (by id or name). Its first parameter is the statement text, the
    ''' second the parameter declarations, the rest the named parameter values.
    ''' </summary>
    Private Function AnswerRpc(payload As Byte()) As Byte()
        Dim writer As New TokenWriter()
        Dim statementText As String = Nothing
        Dim parameters As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Try
            Dim reader As New PayloadReader(payload)
            reader.SkipAllHeaders()
            Dim nameLength As Integer = reader.ReadUInt16()
            Dim isExecuteSql As Boolean
            If nameLength = &HFFFF Then
                isExecuteSql = reader.ReadUInt16() = ExecuteSqlProcedureId
            Else
                isExecuteSql = String.Equals(reader.ReadUnicode(nameLength), "sp_executesql", StringComparison.OrdinalIgnoreCase)
            End If
            If Not isExecuteSql Then Throw New NotSupportedException("only sp_executesql is supported")
            ' The RPC option flags are read and ignored, while SQL Server acts on them.
            reader.ReadUInt16()
            Dim parameterNumber As Integer = 0
            While reader.Remaining > 0
                Dim name As String = reader.ReadUnicode(reader.ReadByte())
                ' Each parameter's status flags are skipped, so an output parameter never gets a
                ' value sent back, unlike SQL Server, which returns it in a RETURNVALUE token.
                reader.ReadByte()
                Dim value As Object = reader.ReadParameterValue()
                If parameterNumber = 0 Then
                    statementText = CStr(value)
                ElseIf parameterNumber >= 2 Then
                    parameters(name) = value
                End If
                parameterNumber += 1
            End While
        Catch ex As Exception
            Dim failure As New BatchResult()
            failure.ErrorMessage = ex.Message
            WriteBatchResult(writer, failure, True)
            Return writer.ToArray()
        End Try
        WriteBatchResult(writer, catalog.RunBatch(statementText, parameters), True)
        Return writer.ToArray()
    End Function

    ''' <summary>
    ''' Writes each statement's result set and DONE, then the error if the batch stopped on one.
    ''' A batch ends with a final DONE; a procedure call ends with DONEINPROC tokens,
    ''' RETURNSTATUS and a final DONEPROC.
    ''' </summary>
    Private Sub WriteBatchResult(writer As TokenWriter, result As BatchResult, isProcedure As Boolean)
        Dim hasError As Boolean = result.ErrorMessage IsNot Nothing
        For index As Integer = 0 To result.Statements.Count - 1
            Dim statement As StatementResult = result.Statements(index)
            If statement.ColumnNames IsNot Nothing Then
                writer.WriteColumnMetadata(statement.ColumnNames, statement.ColumnKinds)
                For Each row As Object() In statement.Rows
                    writer.WriteRow(row, statement.ColumnKinds)
                Next
            End If
            Dim status As Integer = If(statement.RecordsAffected >= 0, DoneCount, 0)
            Dim isLast As Boolean = index = result.Statements.Count - 1 AndAlso Not hasError
            If isProcedure OrElse Not isLast Then status = status Or DoneMore
            Dim token As Integer = If(isProcedure, TokenWriter.DoneInProcToken, TokenWriter.DoneToken)
            writer.WriteDone(token, status, statement.CommandCode, Math.Max(statement.RecordsAffected, 0))
        Next
        If hasError Then
            writer.WriteError(result.ErrorMessage)
        End If
        If isProcedure Then
            writer.WriteReturnStatus(If(hasError, 1, 0))
            writer.WriteDone(TokenWriter.DoneProcToken, If(hasError, DoneError, 0), ExecuteProcedureCommand, 0)
        ElseIf hasError Then
            writer.WriteDone(TokenWriter.DoneToken, DoneError, 0, 0)
        ElseIf result.Statements.Count = 0 Then
            writer.WriteDone(TokenWriter.DoneToken, 0, 0, 0)
        End If
    End Sub

End Class
