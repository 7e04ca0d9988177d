' Fetches company details and bank details from a SOAP service, each through a blocking method or
' an async variant that reports back via an event. Both operations take no arguments, and their
' XML replies are turned into CompanyInfoItem and BankDataItem, plain string-property classes
' whose property names decide which reply elements they receive. The endpoint comes from
' application settings; default credentials are enabled for a localhost URL on port 1024 or higher
' and dropped when the URL leaves such a host, unless a caller chose them. Async replies flow
' through per-operation cached callbacks into event-argument classes whose Result rethrows
' failures.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CompanyInfo
    
    ''' <summary>
    ''' Info and BankData each pair a blocking call with two async overloads, a cached callback
    ''' field, a completed event and a handler that wraps the base class results.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="CompanyInfoSoap", [Namespace]:="net.FenvoNix.API.Company")>  _
    Public Class CompanyInfo
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each operation keeps its own callback so completions are routed to the matching event;
        ''' both start as Nothing and are set on first use.
        ''' </summary>
        Private InfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BankDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Stays False only while the constructor switched credentials on automatically; any
        ''' explicit assignment, or a non-local start URL, sets it True, and nothing sets it False
        ''' again afterwards.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            Me.Url = Global.FenvoNix.Net.Api.My.MySettings.Default.FenvoNix_Net_Api_CompanyInfo_CompanyInfo
            ' A localhost endpoint on port 1024 or above, such as port 8080, enables default
            ' credentials; port 80 or a remote host does not.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Cleared after the assignment because the UseDefaultCredentials setter sets it
                ' True; without this, the Url setter could never undo the automatic credentials.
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
                ' Example: credentials enabled automatically for localhost on port 8080 are turned
                ' off when Url is then set to a remote host. They stay as they were if a caller
                ' had set UseDefaultCredentials, or if the old URL had already been remote.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' The base property is written, not the shadowing one, so the flag stays
                    ' False.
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
                ' Marks the choice as explicit so the Url setter stops managing credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event InfoCompleted As InfoCompletedEventHandler
        
        '''<remarks/>
        Public Event BankDataCompleted As BankDataCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("net.FenvoNix.API.Company/Info", RequestNamespace:="net.FenvoNix.API.Company", ResponseNamespace:="net.FenvoNix.API.Company", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Info() As CompanyInfoItem
            ' No arguments are sent; the operation name must match this method so Invoke can read
            ' its SOAP attribute, and results(0) is the deserialized CompanyInfoItem.
            Dim results() As Object = Me.Invoke("Info", New Object(-1) {})
            Return CType(results(0),CompanyInfoItem)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InfoAsync()
            Me.InfoAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InfoAsync(ByVal userState As Object)
            ' The callback is created once and shared by every later InfoAsync call.
            If (Me.InfoOperationCompleted Is Nothing) Then
                Me.InfoOperationCompleted = AddressOf Me.OnInfoOperationCompleted
            End If
            Me.InvokeAsync("Info", New Object(-1) {}, Me.InfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnInfoOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no handler is attached, so the reply is discarded.
            If (Not (Me.InfoCompletedEvent) Is Nothing) Then
                ' The base class hands over an InvokeCompletedEventArgs whose results, error,
                ' cancel flag and caller state are passed on to InfoCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InfoCompleted(Me, New InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("net.FenvoNix.API.Company/BankData", RequestNamespace:="net.FenvoNix.API.Company", ResponseNamespace:="net.FenvoNix.API.Company", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BankData() As BankDataItem
            ' Same pattern as Info with its own operation name; results(0) holds the BankDataItem
            ' built from the reply.
            Dim results() As Object = Me.Invoke("BankData", New Object(-1) {})
            Return CType(results(0),BankDataItem)
        End Function
        
        '''<remarks/>
        Public Overloads Sub BankDataAsync()
            Me.BankDataAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub BankDataAsync(ByVal userState As Object)
            ' Kept separate from the Info callback so a BankData completion raises
            ' BankDataCompleted, not InfoCompleted.
            If (Me.BankDataOperationCompleted Is Nothing) Then
                Me.BankDataOperationCompleted = AddressOf Me.OnBankDataOperationCompleted
            End If
            Me.InvokeAsync("BankData", New Object(-1) {}, Me.BankDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnBankDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.BankDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BankDataCompleted(Me, New BankDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Pass the same userState used for InfoAsync or BankDataAsync to cancel that call.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether the URL is local: host localhost in any letter case and port 1024 or
        ''' higher; Nothing or String.Empty yields False without parsing.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Example: localhost on port 8080 gives True, while localhost on port 80 gives False.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="net.FenvoNix.API.Company")>  _
    Public Class CompanyInfoItem
        
        ''' <summary>
        ''' Each private field backs one public property. The XML serializer fills the properties by
        ''' matching reply element names to property names in this class's XML namespace, so
        ''' renaming a property stops it receiving data. An element missing from the reply leaves
        ''' its property Nothing.
        ''' </summary>
        Private streetField As String
        
        Private zipField As String
        
        Private ortField As String
        
        Private landField As String
        
        Private faxField As String
        
        Private telField As String
        
        Private emailField As String
        
        Private internetField As String
        
        Private uStIdentNrField As String
        
        Private steuernummerField As String
        
        Private handelsregisterField As String
        
        ''' <summary>
        ''' The name contains non-ASCII letters, which the matching XML element name must repeat
        ''' exactly.
        ''' </summary>
        Private geschäftsführerField As String
        
        '''<remarks/>
        Public Property Street() As String
            Get
                ' Plain pass-through; no property in this class validates or trims its value.
                Return Me.streetField
            End Get
            Set
                Me.streetField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Zip() As String
            Get
                Return Me.zipField
            End Get
            Set
                Me.zipField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ort() As String
            Get
                Return Me.ortField
            End Get
            Set
                Me.ortField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Land() As String
            Get
                Return Me.landField
            End Get
            Set
                Me.landField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Fax() As String
            Get
                Return Me.faxField
            End Get
            Set
                Me.faxField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Tel() As String
            Get
                Return Me.telField
            End Get
            Set
                Me.telField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Internet() As String
            Get
                Return Me.internetField
            End Get
            Set
                Me.internetField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UStIdentNr() As String
            Get
                Return Me.uStIdentNrField
            End Get
            Set
                Me.uStIdentNrField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Steuernummer() As String
            Get
                Return Me.steuernummerField
            End Get
            Set
                Me.steuernummerField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Handelsregister() As String
            Get
                Return Me.handelsregisterField
            End Get
            Set
                Me.handelsregisterField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Geschäftsführer() As String
            Get
                Return Me.geschäftsführerField
            End Get
            Set
                Me.geschäftsführerField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="net.FenvoNix.API.Company")>  _
    Public Class BankDataItem
        
        ''' <summary>
        ''' Holds the BankData reply; as in CompanyInfoItem, each property maps by name to an
        ''' element of the same namespace and stays Nothing when that element is absent.
        ''' </summary>
        Private bankNameField As String
        
        Private kontoField As String
        
        Private bLZField As String
        
        Private iBANField As String
        
        Private bICField As String
        
        '''<remarks/>
        Public Property BankName() As String
            Get
                Return Me.bankNameField
            End Get
            Set
                Me.bankNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Konto() As String
            Get
                Return Me.kontoField
            End Get
            Set
                Me.kontoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BLZ() As String
            Get
                Return Me.bLZField
            End Get
            Set
                Me.bLZField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IBAN() As String
            Get
                Return Me.iBANField
            End Get
            Set
                Me.iBANField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BIC() As String
            Get
                Return Me.bICField
            End Get
            Set
                ' Setters store the value unchanged; nothing in this class checks any value for
                ' format.
                Me.bICField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Result array from the Info call; only element 0 is used.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As CompanyInfoItem
            Get
                ' Throws instead of returning data when the call failed or was cancelled, so
                ' handlers check Error and Cancelled before reading Result.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),CompanyInfoItem)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class BankDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As BankDataItem
            Get
                Me.RaiseExceptionIfNecessary
                ' Reads element 0 as BankDataItem after the same failure check as
                ' InfoCompletedEventArgs.
                Return CType(Me.results(0),BankDataItem)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handlers get the client as sender and the wrapped Info result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0")>  _
    Public Delegate Sub InfoCompletedEventHandler(ByVal sender As Object, ByVal e As InfoCompletedEventArgs)
    
    ''' <summary>
    ''' Handlers get the client as sender and the wrapped BankData result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0")>  _
    Public Delegate Sub BankDataCompletedEventHandler(ByVal sender As Object, ByVal e As BankDataCompletedEventArgs)
End Namespace
