''' <summary>
''' Appends EldeVel's messages to text logs: every line to EldeVel.log, and generic lines (errors)
''' also to a file named after their category. The folder is EldeVel.LogDir once a configuration
''' has set it, and the LogDirectory setting until then.
''' </summary>
Public Class Tracer
    Private Shared ReadOnly LogLock As New Object

    Public Shared Sub Trace(ByVal message As String, ByVal timed As Boolean, ByVal category As String, ByVal generic As Boolean)
        Dim logFolder As String = EldeVel.LogDir
        If logFolder = "" Then logFolder = EldeVel.GetConfigurationSetting("LogDirectory", "c:\")
        Dim line As String = category & " : " & message
        If timed Then line = Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & line

        SyncLock LogLock
            Directory.CreateDirectory(logFolder)
            File.AppendAllText(Path.Combine(logFolder, "EldeVel.log"), line & vbCrLf)
            If generic Then File.AppendAllText(Path.Combine(logFolder, category & ".log"), line & vbCrLf)
        End SyncLock
    End Sub
End Class
