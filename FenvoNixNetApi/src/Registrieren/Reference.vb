' Calls a SOAP web service for two operations: registering a user and creating a demo account. The
' `Registrieren` class sends each operation either synchronously through `Invoke` or
' asynchronously through `InvokeAsync`, and each asynchronous call ends in a completion event.
' `UserItem` carries the registration data that is serialized into the request.
' `CreateDemoAccountCompletedEventArgs` hands the integer result to event handlers. `Url` and
' `UseDefaultCredentials` share one flag, so default credentials are switched off automatically
' only if the caller never set them.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Registrieren
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="RegistrierenSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class Registrieren
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Created once, on the first asynchronous `Registriere` call, and reused by every later
        ''' call.
        ''' </summary>
        Private RegistriereOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateDemoAccountOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once credentials count as chosen by the caller; while it is false, leaving a
        ''' localhost endpoint turns default credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' The service address is read from application settings. Assigning `Me.Url` goes through
        ''' the shadowed setter, but the base URL is still empty at that point, so no credential
        ''' change happens there.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.FenvoNix_Net_Api_Registrieren_Registrieren
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This goes through the shadowed setter, which marks the choice as explicit. The
                ' next line must come after it to mark the value as an automatic default again.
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
                ' Default credentials are dropped only when moving from a local endpoint to a
                ' non-local one, and only if they were turned on automatically. For example, going
                ' from localhost:8080 to a remote host turns them off, unless a caller had
                ' assigned `UseDefaultCredentials` before.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' `MyBase` is written directly so the explicit flag stays false.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment through this property, even to the current value, counts as explicit and
        ''' stops `Url` from changing the credentials later.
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
        
        Public Event RegistriereCompleted As RegistriereCompletedEventHandler
        
        Public Event CreateDemoAccountCompleted As CreateDemoAccountCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Registriere", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Registriere(ByVal user As UserItem, ByVal hash As String)
            ' The array order must match the parameter order of this method, because the request
            ' body is built from the method's signature.
            Me.Invoke("Registriere", New Object() {user, hash})
        End Sub
        
        Public Overloads Sub RegistriereAsync(ByVal user As UserItem, ByVal hash As String)
            Me.RegistriereAsync(user, hash, Nothing)
        End Sub
        
        Public Overloads Sub RegistriereAsync(ByVal user As UserItem, ByVal hash As String, ByVal userState As Object)
            ' The callback is bound lazily, so every `RegistriereAsync` call shares one delegate
            ' instance.
            If (Me.RegistriereOperationCompleted Is Nothing) Then
                Me.RegistriereOperationCompleted = AddressOf Me.OnRegistriereOperationCompleted
            End If
            ' `userState` identifies the call for `CancelAsync` and comes back in the completion
            ' event.
            Me.InvokeAsync("Registriere", New Object() {user, hash}, Me.RegistriereOperationCompleted, userState)
        End Sub
        
        Private Sub OnRegistriereOperationCompleted(ByVal arg As Object)
            ' `RegistriereCompletedEvent` is the hidden backing field of the event. The event is
            ' raised only when it has at least one handler.
            If (Not (Me.RegistriereCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' `Registriere` returns nothing, so only error, cancel status and user state are
                ' passed on.
                RaiseEvent RegistriereCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CreateDemoAccount", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateDemoAccount(ByVal DID As String, ByVal email As String, ByVal password As String, ByVal hash As String) As Integer
            ' `Invoke` returns the response values as an object array. The operation's return
            ' value is its first element.
            Dim results() As Object = Me.Invoke("CreateDemoAccount", New Object() {DID, email, password, hash})
            ' Because `Option Strict` is off, the conversion to Integer happens at run time and
            ' throws if the value cannot be converted.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub CreateDemoAccountAsync(ByVal DID As String, ByVal email As String, ByVal password As String, ByVal hash As String)
            Me.CreateDemoAccountAsync(DID, email, password, hash, Nothing)
        End Sub
        
        Public Overloads Sub CreateDemoAccountAsync(ByVal DID As String, ByVal email As String, ByVal password As String, ByVal hash As String, ByVal userState As Object)
            If (Me.CreateDemoAccountOperationCompleted Is Nothing) Then
                Me.CreateDemoAccountOperationCompleted = AddressOf Me.OnCreateDemoAccountOperationCompleted
            End If
            ' Same flow as `RegistriereAsync`: the delegate is bound once and then reused.
            Me.InvokeAsync("CreateDemoAccount", New Object() {DID, email, password, hash}, Me.CreateDemoAccountOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateDemoAccountOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateDemoAccountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw `Results` array is passed along, and `Result` reads element 0 from it
                ' when a handler asks for it.
                RaiseEvent CreateDemoAccountCompleted(Me, New CreateDemoAccountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending asynchronous call that was started with the same `userState` object.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' True only when the port is 1024 or higher and the host is localhost in any letter case.
        ''' For example, localhost:8080 gives true, and localhost on the default HTTP port 80 gives
        ''' false. Null input gives false, and a string that is not an absolute URI makes the `Uri`
        ''' constructor throw.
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
    ''' The registration data sent by `Registriere`. Each property is serialized as an XML element
    ''' in the service namespace, and properties left null are left out of the request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class UserItem
        
        ''' <summary>
        ''' Only `Gewerblich` is a value type. It is always sent, with False when unset.
        ''' </summary>
        Private gewerblichField As Boolean
        
        Private firmennameField As String
        
        Private nameField As String
        
        Private vornameField As String
        
        Private strasseField As String
        
        Private plzField As String
        
        Private ortField As String
        
        Private landField As String
        
        Private telefonField As String
        
        Private emailField As String
        
        Private deviceIDField As String
        
        Public Property Gewerblich() As Boolean
            Get
                Return Me.gewerblichField
            End Get
            Set
                Me.gewerblichField = value
            End Set
        End Property
        
        Public Property Firmenname() As String
            Get
                Return Me.firmennameField
            End Get
            Set
                Me.firmennameField = value
            End Set
        End Property
        
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        Public Property Vorname() As String
            Get
                Return Me.vornameField
            End Get
            Set
                Me.vornameField = value
            End Set
        End Property
        
        Public Property Strasse() As String
            Get
                Return Me.strasseField
            End Get
            Set
                Me.strasseField = value
            End Set
        End Property
        
        Public Property Plz() As String
            Get
                Return Me.plzField
            End Get
            Set
                Me.plzField = value
            End Set
        End Property
        
        Public Property Ort() As String
            Get
                Return Me.ortField
            End Get
            Set
                Me.ortField = value
            End Set
        End Property
        
        Public Property Land() As String
            Get
                Return Me.landField
            End Get
            Set
                Me.landField = value
            End Set
        End Property
        
        Public Property Telefon() As String
            Get
                Return Me.telefonField
            End Get
            Set
                Me.telefonField = value
            End Set
        End Property
        
        Public Property Email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
            End Set
        End Property
        
        Public Property DeviceID() As String
            Get
                Return Me.deviceIDField
            End Get
            Set
                Me.deviceIDField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the integer returned by `CreateDemoAccount` to asynchronous handlers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreateDemoAccountCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the raw response values of the call. Element 0 is the return value.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                ' Throws instead of returning a value when the call failed or was cancelled, so
                ' handlers should check `Error` and `Cancelled` first.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler type for the end of `RegistriereAsync`. It receives no result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub RegistriereCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the end of `CreateDemoAccountAsync`. The result is read through `e.Result`.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub CreateDemoAccountCompletedEventHandler(ByVal sender As Object, ByVal e As CreateDemoAccountCompletedEventArgs)
End Namespace
