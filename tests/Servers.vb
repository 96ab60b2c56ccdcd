''' <summary>
''' Starts the SQL Server stand-in (SASConfig loaded from database/SASConfig.sql) and the VMR
''' stand-in on their usual ports, 1433 and 9127, as the README does, and stops them after the tests.
''' </summary>
Public Class Servers
    Implements IDisposable

    Public Shared ReadOnly Root As String = FindRoot()
    Public ReadOnly WorkFolder As String = Path.Combine(Path.GetTempPath(), TestData.NewName("sas"))
    Private ReadOnly Started As New List(Of Process)

    Public Sub New()
        Directory.CreateDirectory(WorkFolder)
        Start("stubs/SqlServer/bin/Debug/net48/SqlServer.exe", "--data """ & Path.Combine(WorkFolder, "db") & """ --load SASConfig """ & Path.Combine(Root, "database/SASConfig.sql") & """")
        Start("stubs/VMRService/bin/Debug/net48/VMRService.exe", "")
    End Sub

    Private Shared Function FindRoot() As String
        Dim folder As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(folder, "SAS.sln"))
            folder = Path.GetDirectoryName(folder.TrimEnd("/"c))
        Loop
        Return folder
    End Function

    ''' <summary>Runs a mono program of the repository and waits for its "listening on" line.</summary>
    Private Sub Start(ByVal program As String, ByVal arguments As String)
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(Root, program) & """ " & arguments)
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        Dim server As Process = Process.Start(info)
        Started.Add(server)
        Dim line As String = server.StandardOutput.ReadLine()
        If line Is Nothing OrElse Not line.StartsWith("listening on") Then Throw New Exception(program & " did not start: " & line)
    End Sub

    Public Const VMRUrl As String = "http://localhost:9127/vmr-v2/Service1.asmx"

    Public Shared Function ConnectionString(ByVal catalog As String) As String
        Return "Data Source=127.0.0.1;Initial Catalog=" & catalog & ";User ID=sas;Password=sas"
    End Function

    ''' <summary>Runs SQL against one catalog of the SQL Server stand-in and returns the rows it selects.</summary>
    Public Shared Function Sql(ByVal catalog As String, ByVal commandText As String) As DataTable
        Dim result As New DataTable
        Using connection As New SqlConnection(ConnectionString(catalog))
            Dim adapter As New SqlDataAdapter(commandText, connection)
            adapter.Fill(result)
        End Using
        Return result
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each server As Process In Started
            If Not server.HasExited Then server.Kill()
            server.WaitForExit()
        Next
    End Sub
End Class

<CollectionDefinition("Servers")>
Public Class ServersCollection
    Implements ICollectionFixture(Of Servers)
End Class
