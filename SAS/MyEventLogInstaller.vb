Imports System.ServiceProcess
Imports System.Configuration.Install
Imports System.ComponentModel


Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Diagnostics

Imports System.ServiceProcess.ServiceControllerStatus
Imports System.ServiceProcess.ServiceStartMode
Imports System.ServiceProcess.ServiceAccount
Imports System.ServiceProcess.TimeoutException

Imports System.Net.Sockets




''' <summary>
''' RunInstaller(True) lets InstallUtil and setup custom actions find this class and run it during
''' service installation.
''' </summary>
<RunInstaller(True)> Public Class MyEventLogInstaller
     Inherits Installer

     ' Provides the implementation for the Event log Installer
     ' which is used to install an Event Log source as part of the
     ' service installation.

     Private myEventLogInstaller As EventLogInstaller

     ''' <summary>
     ''' Source and log share one name; a source name can belong to only one log on a machine, so
     ''' the service must write to this same source.
     ''' </summary>
     Public Sub New()

        MyBase.New()

        ' Create an instance of an EventLogInstaller.
        myEventLogInstaller = New EventLogInstaller

        ' Set the Source of the Event Log, to be created.
        myEventLogInstaller.Source = "QUARORO-SAS2"

        ' Set the text that identifies the event log to be created.
        myEventLogInstaller.Log = "QUARORO-SAS2"

        ' Add myEventLogInstaller to the Installer collection.
        Installers.Add(myEventLogInstaller)

    End Sub

    Public Shared Sub Main()
        ' Does nothing - left here for debugging it in our
        ' chosen language (vb.Net or c#).
    End Sub

End Class
