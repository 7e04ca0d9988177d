' Sends string records to a SOAP service through three operations that return nothing: one with
' three fields and two that share the same six fields. Each operation has a blocking call and
' async overloads. Because none returns data, completion events carry only error, cancellation and
' user state in a plain AsyncCompletedEventArgs. The endpoint comes from application settings;
' default credentials are switched on for a localhost URL on port 1024 or above and off again when
' the URL leaves such a host, unless a caller set them.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols

Namespace ErrorReportManager
    
    ''' <summary>
    ''' Each of the three operations has a callback field, a completed event, a blocking method and
    ''' two async overloads, all routed by the operation name string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ErrorReportManagerSoap", [Namespace]:="net.FenvoNix.API.ErrorReport")>  _
    Public Class ErrorReportManager
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Per-operation callbacks, each created on its operation's first async call and then
        ''' reused; separate fields keep completions on the right event.
        ''' </summary>
        Private TransferCustomerReportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddSystemExceptionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddWebExceptionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while the constructor enabled credentials automatically for a local URL; the
        ''' Url setter changes credentials only in that state.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            Me.Url = Global.FenvoNix.Net.Api.My.MySettings.Default.FenvoNix_Net_Api_ErrorReportManager_ErrorReportManager
            ' For example, localhost on port 8080 turns default credentials on; port 80 or a
            ' remote host leaves them as they are and marks them explicit.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Set after the assignment above, whose setter would otherwise leave the flag True
                ' and block the automatic switch-off.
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
                ' Moving from a local URL to a remote one drops automatic credentials, and the
                ' base property is written so the flag stays False. Any other move leaves
                ' credentials untouched.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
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
                ' A caller's choice, True or False, is never overridden by a later Url change.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event TransferCustomerReportCompleted As TransferCustomerReportCompletedEventHandler
        
        '''<remarks/>
        Public Event AddSystemExceptionCompleted As AddSystemExceptionCompletedEventHandler
        
        '''<remarks/>
        Public Event AddWebExceptionCompleted As AddWebExceptionCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("net.FenvoNix.API.ErrorReport/TransferCustomerReport", RequestNamespace:="net.FenvoNix.API.ErrorReport", ResponseNamespace:="net.FenvoNix.API.ErrorReport", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub TransferCustomerReport(ByVal kundenNummer As String, ByVal errorReport As String, ByVal Hash As String)
            ' The array order must match the parameter order of the SOAP message. The return value
            ' of Invoke is ignored because the operation returns nothing, but a SOAP fault still
            ' raises an exception here.
            Me.Invoke("TransferCustomerReport", New Object() {kundenNummer, errorReport, Hash})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TransferCustomerReportAsync(ByVal kundenNummer As String, ByVal errorReport As String, ByVal Hash As String)
            ' Starts the call with Nothing as the user state.
            Me.TransferCustomerReportAsync(kundenNummer, errorReport, Hash, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TransferCustomerReportAsync(ByVal kundenNummer As String, ByVal errorReport As String, ByVal Hash As String, ByVal userState As Object)
            If (Me.TransferCustomerReportOperationCompleted Is Nothing) Then
                Me.TransferCustomerReportOperationCompleted = AddressOf Me.OnTransferCustomerReportOperationCompleted
            End If
            ' Returns immediately; the outcome arrives through TransferCustomerReportCompleted if
            ' a handler is attached.
            Me.InvokeAsync("TransferCustomerReport", New Object() {kundenNummer, errorReport, Hash}, Me.TransferCustomerReportOperationCompleted, userState)
        End Sub
        
        Private Sub OnTransferCustomerReportOperationCompleted(ByVal arg As Object)
            If (Not (Me.TransferCustomerReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only error, cancel flag and user state are passed on; invokeArgs.Results is not
                ' used for an operation without a return value.
                RaiseEvent TransferCustomerReportCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("net.FenvoNix.API.ErrorReport/AddSystemException", RequestNamespace:="net.FenvoNix.API.ErrorReport", ResponseNamespace:="net.FenvoNix.API.ErrorReport", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub AddSystemException(ByVal Section As String, ByVal [class] As String, ByVal [function] As String, ByVal exeption As String, ByVal customText As String, ByVal Hash As String)
            ' Six strings in the order of the parameters; the element names in the SOAP body come
            ' from the parameter names, so [class], [function] and exeption are sent as written.
            Me.Invoke("AddSystemException", New Object() {Section, [class], [function], exeption, customText, Hash})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddSystemExceptionAsync(ByVal Section As String, ByVal [class] As String, ByVal [function] As String, ByVal exeption As String, ByVal customText As String, ByVal Hash As String)
            Me.AddSystemExceptionAsync(Section, [class], [function], exeption, customText, Hash, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddSystemExceptionAsync(ByVal Section As String, ByVal [class] As String, ByVal [function] As String, ByVal exeption As String, ByVal customText As String, ByVal Hash As String, ByVal userState As Object)
            If (Me.AddSystemExceptionOperationCompleted Is Nothing) Then
                Me.AddSystemExceptionOperationCompleted = AddressOf Me.OnAddSystemExceptionOperationCompleted
            End If
            ' Same argument order as the blocking call; the shared callback routes the outcome to
            ' AddSystemExceptionCompleted.
            Me.InvokeAsync("AddSystemException", New Object() {Section, [class], [function], exeption, customText, Hash}, Me.AddSystemExceptionOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddSystemExceptionOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddSystemExceptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed send arrives here as e.Error rather than as a thrown exception.
                RaiseEvent AddSystemExceptionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("net.FenvoNix.API.ErrorReport/AddWebException", RequestNamespace:="net.FenvoNix.API.ErrorReport", ResponseNamespace:="net.FenvoNix.API.ErrorReport", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub AddWebException(ByVal Section As String, ByVal [class] As String, ByVal [function] As String, ByVal exeption As String, ByVal customText As String, ByVal Hash As String)
            ' Same six fields and order as AddSystemException, but sent to a different operation
            ' name.
            Me.Invoke("AddWebException", New Object() {Section, [class], [function], exeption, customText, Hash})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddWebExceptionAsync(ByVal Section As String, ByVal [class] As String, ByVal [function] As String, ByVal exeption As String, ByVal customText As String, ByVal Hash As String)
            Me.AddWebExceptionAsync(Section, [class], [function], exeption, customText, Hash, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddWebExceptionAsync(ByVal Section As String, ByVal [class] As String, ByVal [function] As String, ByVal exeption As String, ByVal customText As String, ByVal Hash As String, ByVal userState As Object)
            If (Me.AddWebExceptionOperationCompleted Is Nothing) Then
                Me.AddWebExceptionOperationCompleted = AddressOf Me.OnAddWebExceptionOperationCompleted
            End If
            ' Uses its own callback so completion is raised as AddWebExceptionCompleted.
            Me.InvokeAsync("AddWebException", New Object() {Section, [class], [function], exeption, customText, Hash}, Me.AddWebExceptionOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddWebExceptionOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddWebExceptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when a handler is attached; otherwise the outcome, including any
                ' error, is dropped.
                RaiseEvent AddWebExceptionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' The userState must be the same object passed to one of the async overloads for that
            ' call to be cancelled.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' True only when the host is localhost, ignoring case, and the port is 1024 or higher;
        ''' Nothing or String.Empty gives False before parsing.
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
    ''' All three completion delegates take the base AsyncCompletedEventArgs, since no operation
    ''' returns a value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0")>  _
    Public Delegate Sub TransferCustomerReportCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0")>  _
    Public Delegate Sub AddSystemExceptionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0")>  _
    Public Delegate Sub AddWebExceptionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
End Namespace
