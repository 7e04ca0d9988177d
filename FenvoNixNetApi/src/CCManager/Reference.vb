' A SOAP client for a single GetCars operation, with its response type and completion-event
' plumbing. GetCars sends the string array f and the integers hh, from and to, in that order, and
' casts the first result to CCResponse. GetCarsAsync sends the same request through InvokeAsync
' and raises GetCarsCompleted from a lazily created callback. The endpoint comes from application
' settings. Url and UseDefaultCredentials share useDefaultCredentialsSetExplicitly, so default
' credentials enabled automatically for a localhost endpoint on port 1024 or above are dropped
' when the URL moves to a non-local host.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CCManager
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="CCManagerSoap", [Namespace]:="http://tempuri.org/")>  _
    Partial Public Class CCManager
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Nothing until the first GetCarsAsync call creates it; that delegate is then reused.
        ''' </summary>
        Private GetCarsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while credentials were enabled automatically for a local endpoint; any
        ''' assignment through UseDefaultCredentials makes it True.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.LANBEZA_CCManager_CCManager
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' The shadowed setter sets the flag to True, so resetting it on the next line must
                ' come after this assignment.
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
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Uses MyBase so the flag stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event GetCarsCompleted As GetCarsCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCars", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCars(ByVal f() As String, ByVal hh As Integer, ByVal from As Integer, ByVal [to] As Integer) As CCResponse
            ' Arguments must follow the parameter order of the method; faults are thrown as
            ' exceptions, and element 0 of results is the CCResponse.
            Dim results() As Object = Me.Invoke("GetCars", New Object() {f, hh, from, [to]})
            Return CType(results(0),CCResponse)
        End Function
        
        Public Overloads Sub GetCarsAsync(ByVal f() As String, ByVal hh As Integer, ByVal from As Integer, ByVal [to] As Integer)
            Me.GetCarsAsync(f, hh, from, [to], Nothing)
        End Sub
        
        Public Overloads Sub GetCarsAsync(ByVal f() As String, ByVal hh As Integer, ByVal from As Integer, ByVal [to] As Integer, ByVal userState As Object)
            If (Me.GetCarsOperationCompleted Is Nothing) Then
                Me.GetCarsOperationCompleted = AddressOf Me.OnGetCarsOperationCompleted
            End If
            ' Returns immediately; userState comes back in the event args and is the key
            ' CancelAsync matches against.
            Me.InvokeAsync("GetCars", New Object() {f, hh, from, [to]}, Me.GetCarsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCarsOperationCompleted(ByVal arg As Object)
            ' GetCarsCompletedEvent is the event's backing delegate field; with no handler
            ' attached, the result is discarded.
            If (Not (Me.GetCarsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCarsCompleted(Me, New GetCarsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels only the pending call that was started with this same userState.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Throws UriFormatException for a relative or malformed URL.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' For example, localhost on port 8080 counts as local, but localhost on port 80 does
            ' not.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class CCResponse
        
        ''' <summary>
        ''' Nothing if the response has no Cars element; the numeric fields below default to zero
        ''' when absent.
        ''' </summary>
        Private carsField() As String
        
        Private fromNumberField As Long
        
        Private countField As Long
        
        Public Property Cars() As String()
            Get
                Return Me.carsField
            End Get
            Set
                Me.carsField = value
            End Set
        End Property
        
        Public Property FromNumber() As Long
            Get
                Return Me.fromNumberField
            End Get
            Set
                Me.fromNumberField = value
            End Set
        End Property
        
        Public Property Count() As Long
            Get
                Return Me.countField
            End Get
            Set
                Me.countField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetCarsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As CCResponse
            Get
                ' This throws if the call failed or was cancelled, so handlers should test Error
                ' first.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),CCResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' sender is the CCManager instance whose async call completed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
    Public Delegate Sub GetCarsCompletedEventHandler(ByVal sender As Object, ByVal e As GetCarsCompletedEventArgs)
End Namespace
