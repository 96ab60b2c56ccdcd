' Calls a remote SOAP web service with three operations: registering an application, fetching
' information by reference number as a DataSet, and updating a status. Each operation can run
' blocking through Invoke, or in the background through InvokeAsync, whose completion is routed
' through a cached callback into a typed event. The endpoint comes from application settings at
' construction. The shadowed Url and UseDefaultCredentials properties share a flag so that Windows
' credentials switched on automatically for a localhost endpoint are switched off again when the
' URL moves to another host.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://tempuri.org/")>  _
Public Class Service1
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Each completion callback is created on the first async call of its operation and then reused
    ''' for later calls.
    ''' </summary>
    Private RegisterNewApplicationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private getinfoOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateStatusOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' False only while default credentials were turned on by the constructor for a localhost
    ''' endpoint. It becomes True once a caller assigns UseDefaultCredentials, after which the Url
    ''' setter leaves credentials alone.
    ''' </summary>
    Private useDefaultCredentialsSetExplicitly As Boolean
    
    ''' <summary>
    ''' Reads the endpoint from settings through the shadowed Url setter. The flag is still False at
    ''' that point and the base URL is not yet local, so credentials are not touched there.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.Url = Global.EldeVel.VMR_Service.My.MySettings.Default.EldeVel_VMR_Service_Service1
        ' A settings URL on localhost with a port of 1024 or more counts as local, so the current
        ' Windows identity is sent. The flag is reset afterwards because the UseDefaultCredentials
        ' setter just set it to True.
        If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
            Me.UseDefaultCredentials = true
            Me.useDefaultCredentialsSetExplicitly = false
        Else
            Me.useDefaultCredentialsSetExplicitly = true
        End If
    End Sub
    
    Public Shadows Property Url() As String
        Get
            Return MyBase.Url
        End Get
        Set
            ' Turns credentials off only when all three hold: the old URL is local, credentials
            ' were never set by a caller, and the new URL is not local. For example, moving from
            ' localhost port 8080 to a remote host drops default credentials, while moving to
            ' localhost port 9000 keeps them.
            If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                        AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                        AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                ' Writes to the base property so that the automatic change does not mark
                ' credentials as explicitly set.
                MyBase.UseDefaultCredentials = false
            End If
            MyBase.Url = value
        End Set
    End Property
    
    ''' <summary>
    ''' Any assignment, even of the current value, marks credentials as explicit and stops the Url
    ''' setter from resetting them.
    ''' </summary>
    Public Shadows Property UseDefaultCredentials() As Boolean
        Get
            Return MyBase.UseDefaultCredentials
        End Get
        Set
            MyBase.UseDefaultCredentials = value
            Me.useDefaultCredentialsSetExplicitly = true
        End Set
    End Property
    
    Public Event RegisterNewApplicationCompleted As RegisterNewApplicationCompletedEventHandler
    
    Public Event getinfoCompleted As getinfoCompletedEventHandler
    
    Public Event UpdateStatusCompleted As UpdateStatusCompletedEventHandler
    
    ''' <summary>
    ''' Blocks until the response arrives. The five arguments are serialized in this order under the
    ''' operation name. A SOAP fault or transport failure surfaces as an exception from Invoke. The
    ''' first returned value is converted to Integer.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RegisterNewApplication", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function RegisterNewApplication(ByVal ClientID As Integer, ByVal AppNo As String, ByVal PageCount As Integer, ByVal DateReceived As Date, ByVal VMRBarcode As String) As Integer
        Dim results() As Object = Me.Invoke("RegisterNewApplication", New Object() {ClientID, AppNo, PageCount, DateReceived, VMRBarcode})
        Return CType(results(0),Integer)
    End Function
    
    ''' <summary>
    ''' Passes Nothing as the user state, which leaves no token for telling this call apart when
    ''' cancelling or handling completion.
    ''' </summary>
    Public Overloads Sub RegisterNewApplicationAsync(ByVal ClientID As Integer, ByVal AppNo As String, ByVal PageCount As Integer, ByVal DateReceived As Date, ByVal VMRBarcode As String)
        Me.RegisterNewApplicationAsync(ClientID, AppNo, PageCount, DateReceived, VMRBarcode, Nothing)
    End Sub
    
    ''' <summary>
    ''' Returns at once. The callback runs when the call ends, and userState comes back unchanged in
    ''' the event arguments, so callers can match completions to requests.
    ''' </summary>
    Public Overloads Sub RegisterNewApplicationAsync(ByVal ClientID As Integer, ByVal AppNo As String, ByVal PageCount As Integer, ByVal DateReceived As Date, ByVal VMRBarcode As String, ByVal userState As Object)
        If (Me.RegisterNewApplicationOperationCompleted Is Nothing) Then
            Me.RegisterNewApplicationOperationCompleted = AddressOf Me.OnRegisterNewApplicationOperationCompleted
        End If
        Me.InvokeAsync("RegisterNewApplication", New Object() {ClientID, AppNo, PageCount, DateReceived, VMRBarcode}, Me.RegisterNewApplicationOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' If no handler is attached, the result, error or cancellation is silently dropped. Otherwise
    ''' the framework's InvokeCompletedEventArgs is rewrapped in the operation's typed arguments.
    ''' </summary>
    Private Sub OnRegisterNewApplicationOperationCompleted(ByVal arg As Object)
        If (Not (Me.RegisterNewApplicationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent RegisterNewApplicationCompleted(Me, New RegisterNewApplicationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends the reference number and converts the first result to a DataSet. CType passes a
    ''' Nothing result through as Nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getinfo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getinfo(ByVal refNo As String) As System.Data.DataSet
        Dim results() As Object = Me.Invoke("getinfo", New Object() {refNo})
        Return CType(results(0),System.Data.DataSet)
    End Function
    
    Public Overloads Sub getinfoAsync(ByVal refNo As String)
        Me.getinfoAsync(refNo, Nothing)
    End Sub
    
    Public Overloads Sub getinfoAsync(ByVal refNo As String, ByVal userState As Object)
        If (Me.getinfoOperationCompleted Is Nothing) Then
            Me.getinfoOperationCompleted = AddressOf Me.OngetinfoOperationCompleted
        End If
        Me.InvokeAsync("getinfo", New Object() {refNo}, Me.getinfoOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises getinfoCompleted only when a handler is attached. The results array is handed over
    ''' uncast, so the DataSet conversion happens when the handler reads Result.
    ''' </summary>
    Private Sub OngetinfoOperationCompleted(ByVal arg As Object)
        If (Not (Me.getinfoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent getinfoCompleted(Me, New getinfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateStatus", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdateStatus(ByVal applicationID As Integer, ByVal userID As Integer, ByVal status As Integer) As Object
        Dim results() As Object = Me.Invoke("UpdateStatus", New Object() {applicationID, userID, status})
        Return results(0)
    End Function
    
    Public Overloads Sub UpdateStatusAsync(ByVal applicationID As Integer, ByVal userID As Integer, ByVal status As Integer)
        Me.UpdateStatusAsync(applicationID, userID, status, Nothing)
    End Sub
    
    ''' <summary>
    ''' Follows the same lazy-callback pattern as the other async methods, with the three integers
    ''' sent in order.
    ''' </summary>
    Public Overloads Sub UpdateStatusAsync(ByVal applicationID As Integer, ByVal userID As Integer, ByVal status As Integer, ByVal userState As Object)
        If (Me.UpdateStatusOperationCompleted Is Nothing) Then
            Me.UpdateStatusOperationCompleted = AddressOf Me.OnUpdateStatusOperationCompleted
        End If
        Me.InvokeAsync("UpdateStatus", New Object() {applicationID, userID, status}, Me.UpdateStatusOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises UpdateStatusCompleted only when a handler is attached, wrapping the untyped results
    ''' together with any error, cancellation flag and user state.
    ''' </summary>
    Private Sub OnUpdateStatusOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateStatusCompleted(Me, New UpdateStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Cancels the pending async call started with the same userState. Its completion event still
    ''' fires with Cancelled set.
    ''' </summary>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        MyBase.CancelAsync(userState)
    End Sub
    
    ''' <summary>
    ''' Decides whether an endpoint counts as local: the host must equal localhost ignoring case,
    ''' and the port must be 1024 or higher. A Nothing URL returns False before parsing. A relative
    ''' or malformed URL makes the Uri constructor throw. For example, localhost on port 80 returns
    ''' False.
    ''' </summary>
    Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
        If ((url Is Nothing)  _
                    OrElse (url Is String.Empty)) Then
            Return false
        End If
        Dim wsUri As System.Uri = New System.Uri(url)
        If ((wsUri.Port >= 1024)  _
                    AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
            Return true
        End If
        Return false
    End Function
End Class

''' <summary>
''' Signature of handlers for RegisterNewApplicationCompleted. The sender is the proxy instance that
''' made the call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
Public Delegate Sub RegisterNewApplicationCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterNewApplicationCompletedEventArgs)

''' <summary>
''' Carries the outcome of one async RegisterNewApplication call. Error, Cancelled and UserState
''' come from the base class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class RegisterNewApplicationCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Return values as deserialized from the response. Only index 0 is read.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so only code in this assembly, here the completion callback, creates these
    ''' arguments.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Calling RaiseExceptionIfNecessary first makes a failed call throw a
    ''' TargetInvocationException wrapping Error, and a cancelled call throw
    ''' InvalidOperationException, instead of returning a stale value.
    ''' </summary>
    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Integer)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
Public Delegate Sub getinfoCompletedEventHandler(ByVal sender As Object, ByVal e As getinfoCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class getinfoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Throws like the other Result properties when the call failed or was cancelled. Otherwise it
    ''' casts the first result to DataSet.
    ''' </summary>
    Public ReadOnly Property Result() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),System.Data.DataSet)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
Public Delegate Sub UpdateStatusCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateStatusCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UpdateStatusCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Returns the first result untyped, after the same failure and cancellation check.
    ''' </summary>
    Public ReadOnly Property Result() As Object
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Object)
        End Get
    End Property
End Class
