''' <summary>
''' The SAS service: when started it runs EldeVel and writes each status change to the
''' QUARORO-SAS2 event log source, which MyEventLogInstaller installs.
''' </summary>
Public Class SASService
    Inherits ServiceBase

    Private WithEvents Engine As EldeVel.EldeVel

    Public Sub New()
        Me.ServiceName = "SAS"
    End Sub

    Public Shared Sub Main()
        ServiceBase.Run(New SASService)
    End Sub

    Protected Overrides Sub OnStart(ByVal args() As String)
        Engine = New EldeVel.EldeVel
        Engine.Startmonitor2()
    End Sub

    Private Sub Engine_statuschanged() Handles Engine.statuschanged
        System.Diagnostics.EventLog.WriteEntry("QUARORO-SAS2", Engine.CurrentStatus)
    End Sub
End Class
