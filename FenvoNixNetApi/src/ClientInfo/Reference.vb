' Calls a parameterless SOAP operation that returns a string. The call can block, or it can run
' asynchronously with the answer raised through ClientMinimalVersionCompleted. The client takes
' its endpoint from application settings and ties default credentials to it: they are switched on
' for a localhost URL on port 1024 or above, and off again when the URL moves elsewhere, unless a
' caller set them. Async results pass from InvokeAsync through a cached callback into
' ClientMinimalVersionCompletedEventArgs, whose Result rethrows errors and cancellation.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ClientInfo
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ClientInfoSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class ClientInfo
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Built on the first async call and reused afterwards.
        ''' </summary>
        Private ClientMinimalVersionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while credentials were enabled automatically for a local URL; once True, Url
        ''' changes leave credentials alone.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            Me.Url = Global.FenvoNix.Net.Api.My.MySettings.Default.LANBEZA_ClientInfo_ClientInfo
            ' Example: localhost on port 8080 enables default credentials; localhost on port 80,
            ' or another host, does not.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must follow the assignment above, whose setter marks the flag True; otherwise a
                ' later move to a remote URL would keep these automatic credentials.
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
                ' Disables credentials only on a move from a local to a non-local URL while they
                ' are still automatic; writing the base property keeps the flag False.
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
                ' Any caller assignment, even False, freezes the setting against later Url
                ' changes.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event ClientMinimalVersionCompleted As ClientMinimalVersionCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ClientMinimalVersion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ClientMinimalVersion() As String
            ' The zero-length array matches the operation's empty parameter list; Invoke finds
            ' this method's SOAP attribute by the name passed, and results(0) carries the returned
            ' string.
            Dim results() As Object = Me.Invoke("ClientMinimalVersion", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ClientMinimalVersionAsync()
            Me.ClientMinimalVersionAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ClientMinimalVersionAsync(ByVal userState As Object)
            If (Me.ClientMinimalVersionOperationCompleted Is Nothing) Then
                Me.ClientMinimalVersionOperationCompleted = AddressOf Me.OnClientMinimalVersionOperationCompleted
            End If
            Me.InvokeAsync("ClientMinimalVersion", New Object(-1) {}, Me.ClientMinimalVersionOperationCompleted, userState)
        End Sub
        
        Private Sub OnClientMinimalVersionOperationCompleted(ByVal arg As Object)
            ' Tests the event's hidden backing field; with no subscriber the result is dropped.
            If (Not (Me.ClientMinimalVersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ClientMinimalVersionCompleted(Me, New ClientMinimalVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' To cancel a call, pass the same userState object that was given to
            ' ClientMinimalVersionAsync.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' True only for a URL whose host is localhost, in any letter case, on port 1024 or higher;
        ''' Nothing or String.Empty returns False before any parsing.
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ClientMinimalVersionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws when the call failed or was cancelled, so a Result is never read from an
                ' unsuccessful call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub ClientMinimalVersionCompletedEventHandler(ByVal sender As Object, ByVal e As ClientMinimalVersionCompletedEventArgs)
End Namespace
