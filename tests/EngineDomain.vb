''' <summary>
''' Runs EldeVel in an AppDomain of its own whose config file holds the appSettings given, as a
''' host program's app.config does. Disposing unloads the domain, which ends the engine and its timer.
''' </summary>
Public Class EngineDomain
    Implements IDisposable

    Private ReadOnly Domain As AppDomain
    Private ReadOnly Host As EngineHost

    Public Sub New(ByVal folder As String, ByVal ParamArray settings() As String)
        Dim values As New Dictionary(Of String, String) From {
            {"SASConfigurationDataBaseConnectionString", Servers.ConnectionString("SASConfig")}, {"Mode", "normal"}, {"Verbose", "True"},
            {"MinutesToWait", "1"}, {"LogDirectory", Path.Combine(folder, "logs")}, {"VMR_Web_Service_URL", Servers.VMRUrl}}
        For i As Integer = 0 To settings.Length - 1 Step 2
            values(settings(i)) = settings(i + 1)
        Next
        Dim configFile As String = Path.Combine(folder, "EldeVel.config")
        Directory.CreateDirectory(folder)
        Dim config As New XElement("configuration", New XElement("appSettings", values.Select(Function(pair) New XElement("add", New XAttribute("key", pair.Key), New XAttribute("value", pair.Value)))))
        config.Save(configFile)
        Domain = AppDomain.CreateDomain(configFile, Nothing, New AppDomainSetup With {.ApplicationBase = AppDomain.CurrentDomain.BaseDirectory, .ConfigurationFile = configFile})
        Host = CType(Domain.CreateInstanceAndUnwrap(GetType(EngineHost).Assembly.FullName, GetType(EngineHost).FullName), EngineHost)
    End Sub

    ''' <summary>Startmonitor2, or StartMonitor when fromAppSettings is True.</summary>
    Public Sub Start(Optional ByVal fromAppSettings As Boolean = False)
        Host.Start(fromAppSettings)
    End Sub

    ''' <summary>CurrentStatus at each statuschanged event so far.</summary>
    Public Function Statuses() As String()
        Return Host.Statuses()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        AppDomain.Unload(Domain)
    End Sub
End Class

''' <summary>The engine and its status list, inside the EngineDomain.</summary>
Public Class EngineHost
    Inherits MarshalByRefObject

    Private Engine As EldeVel.EldeVel
    Private ReadOnly StatusList As New List(Of String)

    Public Sub Start(ByVal fromAppSettings As Boolean)
        Engine = New EldeVel.EldeVel
        AddHandler Engine.statuschanged,
            Sub()
                SyncLock StatusList
                    StatusList.Add(Engine.CurrentStatus)
                End SyncLock
            End Sub
        If fromAppSettings Then Engine.StartMonitor() Else Engine.Startmonitor2()
    End Sub

    Public Function Statuses() As String()
        SyncLock StatusList
            Return StatusList.ToArray()
        End SyncLock
    End Function

    Public Overrides Function InitializeLifetimeService() As Object
        Return Nothing
    End Function
End Class
