' Uploads a set of named byte buffers, together with a user name and password, to a SOAP service,
' either synchronously or asynchronously. The `SettingsReport` client reads its endpoint from
' application settings. It turns default credentials on for localhost endpoints with ports of 1024
' or higher, and turns them off again when moved to a non-local address, unless the caller set
' them. `SettingsReportItem` is the serialized unit of the upload. An asynchronous call ends in
' `UploadSettingsCompleted`, which carries only error, cancel status and user state.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace SettingsReport
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="SettingsReportSoap", [Namespace]:="net.FenvoNix.API.SettingsReport")>  _
    Public Class SettingsReport
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        Private UploadSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Stays false only while the credential setting came from the constructor's localhost
        ''' check rather than from a caller.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.FenvoNix_Net_Api_SettingsReport_SettingsReport
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' The shadowed setter sets the explicit flag, so the next line resets it to mark
                ' the value as automatic.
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
                ' Drops default credentials only when moving from local to non-local and only if
                ' no caller ever set them. Writing `MyBase` on the next line keeps the flag
                ' unchanged.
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
                ' Every write counts as explicit, which turns off the automatic reset in `Url`.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event UploadSettingsCompleted As UploadSettingsCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("net.FenvoNix.API.SettingsReport/UploadSettings", RequestNamespace:="net.FenvoNix.API.SettingsReport", ResponseNamespace:="net.FenvoNix.API.SettingsReport", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub UploadSettings(ByVal Benutzername As String, ByVal Passwort As String, ByVal files() As SettingsReportItem)
            ' The values must follow the method's parameter order. The `files` array is sent as a
            ' sequence of `SettingsReportItem` elements.
            Me.Invoke("UploadSettings", New Object() {Benutzername, Passwort, files})
        End Sub
        
        Public Overloads Sub UploadSettingsAsync(ByVal Benutzername As String, ByVal Passwort As String, ByVal files() As SettingsReportItem)
            Me.UploadSettingsAsync(Benutzername, Passwort, files, Nothing)
        End Sub
        
        Public Overloads Sub UploadSettingsAsync(ByVal Benutzername As String, ByVal Passwort As String, ByVal files() As SettingsReportItem, ByVal userState As Object)
            ' The completion delegate is created on the first asynchronous call and reused after
            ' that.
            If (Me.UploadSettingsOperationCompleted Is Nothing) Then
                Me.UploadSettingsOperationCompleted = AddressOf Me.OnUploadSettingsOperationCompleted
            End If
            Me.InvokeAsync("UploadSettings", New Object() {Benutzername, Passwort, files}, Me.UploadSettingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadSettingsOperationCompleted(ByVal arg As Object)
            ' The event is raised only when a handler is attached. The operation has no return
            ' value to pass on.
            If (Not (Me.UploadSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadSettingsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels only the pending call that was started with this same `userState`.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' The URL counts as local only for localhost, in any letter case, with a port of 1024 or
        ''' higher. A string that is not an absolute URI makes the `Uri` constructor throw.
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
    ''' One uploaded item: a name plus raw bytes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1586.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="net.FenvoNix.API.SettingsReport")>  _
    Public Class SettingsReportItem
        
        Private nameField As String
        
        Private bufferField() As Byte
        
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The bytes are sent as base64 text in the XML element, so the encoded size is about four
        ''' thirds of the array length.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property Buffer() As Byte()
            Get
                Return Me.bufferField
            End Get
            Set
                Me.bufferField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Handler type for the end of `UploadSettingsAsync`. Check `e.Error` and `e.Cancelled` to see
    ''' how the upload ended.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0")>  _
    Public Delegate Sub UploadSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
End Namespace
