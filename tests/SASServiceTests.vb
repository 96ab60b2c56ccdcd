''' <summary>The SAS service started by mono-service as the README starts it, with both stand-ins running.</summary>
<Collection("Servers")>
Public Class SASServiceTests
    ''' <summary>
    ''' Holds the documents, the service's output and logs, and the event log files for this test.
    ''' </summary>
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), TestData.NewName("svc"))

    Private Function Run(ByVal program As String, ByVal arguments As String, ByVal workingDirectory As String) As Process
        Dim info As New ProcessStartInfo(program, arguments)
        info.UseShellExecute = False
        info.WorkingDirectory = workingDirectory
        ' Mono keeps event log entries as files under this folder, which EventLogText reads.
        info.EnvironmentVariables("MONO_EVENTLOG_TYPE") = "local:" & Path.Combine(Folder, "eventlog")
        Return Process.Start(info)
    End Function

    Private Function EventLogText() As String
        ' Returns an empty string until the log folder exists, so the polling loop can start
        ' before the service has written anything.
        Dim eventLog As String = Path.Combine(Folder, "eventlog", "QUARORO-SAS2")
        If Not Directory.Exists(eventLog) Then Return ""
        Return String.Join(vbLf, Directory.GetFiles(eventLog, "*.log").Select(Function(file) System.IO.File.ReadAllText(file)))
    End Function

    <Fact>
    Public Sub TheServicePacksPendingRecordsAndWritesItsStatusToTheEventLog()
        Dim catalog As String = TestData.NewName("Svc")
        TestData.CreateSubmissionsDatabase(catalog, Folder, "S1", 1, "")
        TestData.AddConfiguration(1, "Service planning", catalog, Folder, False)
        Dim bin As String = Path.Combine(Servers.Root, "SAS/bin/Debug/net48")

        Dim installer As Process = Run("mono", "/usr/lib/mono/4.5/installutil.exe SAS.exe", bin)
        installer.WaitForExit()
        ' A non-zero exit code from installutil fails the test before the service is started.
        Assert.Equal(0, installer.ExitCode)
        ' Mono's installutil does not run EventLogInstaller; this is the source it would register.
        Directory.CreateDirectory(Path.Combine(Folder, "eventlog", "QUARORO-SAS2", "QUARORO-SAS2"))
        Dim lockFile As String = Path.Combine(Folder, "sas.lock")
        ' mono-service writes the service's process ID to the lock file; WaitForExit returns once
        ' the launcher exits while the service keeps running.
        Run("mono-service", "-l:" & lockFile & " """ & Path.Combine(bin, "SAS.exe") & """", Folder).WaitForExit()
        Dim deadline As Date = Now.AddSeconds(60)
        Do Until EventLogText().Contains("Finished. Processed 1 records") OrElse Now > deadline
            Threading.Thread.Sleep(500)
        Loop
        ' On Linux /proc/<pid> exists only while that process runs, so it tells whether the
        ' service was still alive after the wait.
        Dim service As String = "/proc/" & File.ReadAllText(lockFile).Trim()
        Dim running As Boolean = Directory.Exists(service)
        ' kill sends SIGTERM, and the loop then allows up to 20 seconds for the service to stop.
        Process.Start("kill", Path.GetFileName(service)).WaitForExit()
        deadline = Now.AddSeconds(20)
        Do While Directory.Exists(service) AndAlso Now < deadline
            Threading.Thread.Sleep(200)
        Loop

        Assert.True(running)
        Assert.False(Directory.Exists(service))
        Assert.Contains("Started Processing", EventLogText())
        Assert.Contains("Processing record 1 of 1 (Submission ID:S1)", EventLogText())
        Assert.Contains("Finished. Processed 1 records", EventLogText())
        Assert.True(File.Exists(Path.Combine(Folder, "lads", "{12-SYS-1}_newapp.dza")))
        ' Row 1 is S1's form row, moved to NewStatusValue 2.
        Assert.Equal(2, Servers.Sql(catalog, "select Status from Submissions where ID = 1").Rows(0)(0))
        Assert.True(File.Exists(Path.Combine(Folder, "logs", "EldeVel.log")))
    End Sub
End Class
