' Stand-in for Microsoft SQL Server: speaks TDS on 127.0.0.1 and hands the SQL to SQLite.
' Command line: SqlServer.exe --data DIR [--port N] [--load CATALOG FILE.sql]...
' Each catalog is one SQLite file DIR/CATALOG.db, created when first used.

Module Program

    Private Const DefaultPort As Integer = 1433

    Function Main(arguments As String()) As Integer
        Dim dataDirectory As String = Nothing
        Dim port As Integer = DefaultPort
        Dim loads As New List(Of String())
        Dim index As Integer = 0
        While index < arguments.Length
            Dim argument As String = arguments(index)
            If argument = "--data" AndAlso index + 1 < arguments.Length Then
                dataDirectory = arguments(index + 1)
                index += 2
            ElseIf argument = "--port" AndAlso index + 1 < arguments.Length Then
                port = Integer.Parse(arguments(index + 1), CultureInfo.InvariantCulture)
                index += 2
            ElseIf argument = "--load" AndAlso index + 2 < arguments.Length Then
                loads.Add({arguments(index + 1), arguments(index + 2)})
                index += 3
            Else
                dataDirectory = Nothing
                Exit While
            End If
        End While
        If dataDirectory Is Nothing Then
            Console.Error.WriteLine("usage: SqlServer.exe --data DIR [--port N] [--load CATALOG FILE.sql]...")
            Return 2
        End If

        Directory.CreateDirectory(dataDirectory)
        For Each load As String() In loads
            LoadScript(dataDirectory, load(0), load(1))
        Next

        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Server.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, True)
        listener.Start()
        Console.WriteLine("listening on 127.0.0.1:" & port.ToString(CultureInfo.InvariantCulture))
        Console.Out.Flush()
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim session As New TdsSession(client, dataDirectory)
            Dim sessionThread As New Thread(AddressOf session.Run)
            sessionThread.IsBackground = True
            sessionThread.Start()
        Loop
    End Function

    ''' <summary>The SQLite file that holds one catalog.</summary>
    Public Function CatalogFilePath(dataDirectory As String, catalogName As String) As String
        Return Path.Combine(dataDirectory, catalogName & ".db")
    End Function

    ''' <summary>
    ''' Runs a script into a catalog, batch by batch, splitting it on lines that hold only GO.
    ''' A failing batch is reported on stderr and the rest still run.
    ''' </summary>
    Private Sub LoadScript(dataDirectory As String, catalogName As String, scriptPath As String)
        Using catalog As New SqliteCatalog(CatalogFilePath(dataDirectory, catalogName))
            Dim batchText As New StringBuilder()
            Dim batchNumber As Integer = 0
            For Each line As String In File.ReadAllLines(scriptPath)
                If String.Equals(line.Trim(), "GO", StringComparison.OrdinalIgnoreCase) Then
                    batchNumber += 1
                    RunLoadBatch(catalog, batchText.ToString(), scriptPath, batchNumber)
                    batchText.Clear()
                Else
                    batchText.Append(line).Append(vbLf)
                End If
            Next
            batchNumber += 1
            RunLoadBatch(catalog, batchText.ToString(), scriptPath, batchNumber)
        End Using
    End Sub

    Private Sub RunLoadBatch(catalog As SqliteCatalog, batchText As String, scriptPath As String, batchNumber As Integer)
        Dim result As BatchResult = catalog.RunBatch(batchText, Nothing)
        If result.ErrorMessage IsNot Nothing Then
            Console.Error.WriteLine(scriptPath & ": batch " & batchNumber.ToString(CultureInfo.InvariantCulture) & " failed: " & result.ErrorMessage)
        End If
    End Sub

End Module
