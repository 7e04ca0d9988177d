' Calls a remote SOAP web service over HTTP for auction operations and maps its XML replies onto
' the classes and enums below. The Auktionator class inherits SoapHttpClientProtocol. For each
' service operation it has a blocking method that calls Invoke with the arguments in a fixed
' order, plus a pair of Async overloads that call InvokeAsync and later raise a matching Completed
' event from a private handler. The constructor reads the endpoint from application settings. The
' shadowed Url and UseDefaultCredentials properties share a flag that decides whether moving away
' from a localhost endpoint also turns default credentials off. Replies arrive as
' AuktionatorAntwort objects, PunkteKontoItem arrays or string arrays.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Auktionator
''' <summary>
''' Every operation takes username and password as its first two arguments and sends them with each
''' request. The SoapDocumentMethod attributes bind each method to its SOAPAction and wrap the
''' parameters in a literal document element named after the operation. The name string passed to
''' Invoke and InvokeAsync must match the name of the attributed method, because the base class uses
''' that name to find the method's serialization metadata.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="AuktionatorSoap", [Namespace]:="http://tempuri.org/")>  _
Public Class Auktionator
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Holds the completion callback for SofortKaufAsync. It is created on first use and reused
    ''' afterwards, and the other OperationCompleted fields below follow the same pattern for their
    ''' own operations. InvokeAsync calls it once a reply, an error or a cancellation is available.
    ''' </summary>
    Private SofortKaufOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GebotOperationCompleted As System.Threading.SendOrPostCallback
    
    Private KaufNachAblaufOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AuktionStatusOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UserStatusOperationCompleted As System.Threading.SendOrPostCallback
    
    Private PunkteKontoVerlaufOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ExklusivKaufNachKaufOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DG_UsersOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Becomes True once UseDefaultCredentials is assigned through the shadowed property, or when
    ''' the constructor finds a non-localhost endpoint. While it stays False, moving Url from a
    ''' localhost endpoint to another host switches default credentials back off.
    ''' </summary>
    Private useDefaultCredentialsSetExplicitly As Boolean
    
    Public Sub New()
        MyBase.New
        ' Me.Url goes through the shadowed setter below, not straight to the base property. A
        ' settings value that is not an absolute URI makes the Uri constructor in
        ' IsLocalFileSystemWebService throw, so construction fails instead of yielding a client
        ' with an unusable endpoint.
        Me.Url = My.MySettings.Default.LANBEZA_net_fenvonix_api_Auktionator
        If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
            Me.UseDefaultCredentials = true
            ' This must follow the assignment above. The shadowed UseDefaultCredentials setter
            ' marks the flag True, and this line clears it again, so default credentials count as
            ' an automatic choice that a later Url change may undo.
            Me.useDefaultCredentialsSetExplicitly = false
        Else
            ' For a remote endpoint the credential choice counts as already settled, so later Url
            ' changes leave UseDefaultCredentials untouched.
            Me.useDefaultCredentialsSetExplicitly = true
        End If
    End Sub
    
    ''' <summary>
    ''' This property shadows the base Url rather than overriding it. The extra logic runs only when
    ''' the property is reached through a variable typed as this class; code holding a
    ''' SoapHttpClientProtocol reference sets the base property directly.
    ''' </summary>
    Public Shadows Property Url() As String
        Get
            Return MyBase.Url
        End Get
        Set
            ' Only the automatic localhost default is undone. Take a current endpoint of localhost
            ' on port 8080, the flag False, and a new value on another host: default credentials
            ' are switched off. If the caller had set UseDefaultCredentials itself, or the new
            ' value is again localhost on a port of 1024 or above, the setting is left as it is.
            If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                        AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                        AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                MyBase.UseDefaultCredentials = false
            End If
            MyBase.Url = value
        End Set
    End Property
    
    ''' <summary>
    ''' Any assignment, even of the current value, marks the choice as explicit, which turns off the
    ''' automatic reset in the Url setter for the rest of this instance's life.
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
    
    Public Event SofortKaufCompleted As SofortKaufCompletedEventHandler
    
    Public Event GebotCompleted As GebotCompletedEventHandler
    
    Public Event KaufNachAblaufCompleted As KaufNachAblaufCompletedEventHandler
    
    Public Event AuktionStatusCompleted As AuktionStatusCompletedEventHandler
    
    Public Event UserStatusCompleted As UserStatusCompletedEventHandler
    
    Public Event PunkteKontoVerlaufCompleted As PunkteKontoVerlaufCompletedEventHandler
    
    Public Event ExklusivKaufNachKaufCompleted As ExklusivKaufNachKaufCompletedEventHandler
    
    Public Event DG_UsersCompleted As DG_UsersCompletedEventHandler
    
    ''' <summary>
    ''' Blocks until the reply arrives. Invoke returns the deserialized values with the return value
    ''' first, so results(0) holds the AuktionatorAntwort. SOAP faults and HTTP failures come out as
    ''' exceptions from Invoke, not as a reply object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SofortKauf", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SofortKauf(ByVal username As String, ByVal password As String, ByVal auktionId As Integer, ByVal preis As Integer) As AuktionatorAntwort
        Dim results() As Object = Me.Invoke("SofortKauf", New Object() {username, password, auktionId, preis})
        Return CType(results(0),AuktionatorAntwort)
    End Function
    
    ''' <summary>
    ''' Passes Nothing as userState, so the completed event carries no caller-supplied marker.
    ''' </summary>
    Public Overloads Sub SofortKaufAsync(ByVal username As String, ByVal password As String, ByVal auktionId As Integer, ByVal preis As Integer)
        Me.SofortKaufAsync(username, password, auktionId, preis, Nothing)
    End Sub
    
    ''' <summary>
    ''' Repeated calls reuse the delegate stored in the field. userState travels with the call into
    ''' the completed event arguments, and CancelAsync uses it to pick out which pending call to
    ''' cancel.
    ''' </summary>
    Public Overloads Sub SofortKaufAsync(ByVal username As String, ByVal password As String, ByVal auktionId As Integer, ByVal preis As Integer, ByVal userState As Object)
        If (Me.SofortKaufOperationCompleted Is Nothing) Then
            Me.SofortKaufOperationCompleted = AddressOf Me.OnSofortKaufOperationCompleted
        End If
        Me.InvokeAsync("SofortKauf", New Object() {username, password, auktionId, preis}, Me.SofortKaufOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the asynchronous call ends, whether it succeeded, failed or was cancelled.
    ''' SofortKaufCompletedEvent is the hidden backing delegate of the SofortKaufCompleted event, so
    ''' with no handler attached nothing is raised and the result is dropped. Failures are not
    ''' thrown here; subscribers receive them through invokeArgs.Error.
    ''' </summary>
    Private Sub OnSofortKaufOperationCompleted(ByVal arg As Object)
        If (Not (Me.SofortKaufCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent SofortKaufCompleted(Me, New SofortKaufCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes the same arguments and returns the same reply type as SofortKauf, but is sent as the
    ''' Gebot operation. The array order username, password, auktionId, preis must follow the
    ''' method's parameter order, because the serializer matches array elements to parameters by
    ''' position.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Gebot", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function Gebot(ByVal username As String, ByVal password As String, ByVal auktionId As Integer, ByVal preis As Integer) As AuktionatorAntwort
        Dim results() As Object = Me.Invoke("Gebot", New Object() {username, password, auktionId, preis})
        Return CType(results(0),AuktionatorAntwort)
    End Function
    
    Public Overloads Sub GebotAsync(ByVal username As String, ByVal password As String, ByVal auktionId As Integer, ByVal preis As Integer)
        Me.GebotAsync(username, password, auktionId, preis, Nothing)
    End Sub
    
    ''' <summary>
    ''' Same pattern as SofortKaufAsync, with its own cached callback, so completions of the two
    ''' operations never reach each other's events.
    ''' </summary>
    Public Overloads Sub GebotAsync(ByVal username As String, ByVal password As String, ByVal auktionId As Integer, ByVal preis As Integer, ByVal userState As Object)
        If (Me.GebotOperationCompleted Is Nothing) Then
            Me.GebotOperationCompleted = AddressOf Me.OnGebotOperationCompleted
        End If
        Me.InvokeAsync("Gebot", New Object() {username, password, auktionId, preis}, Me.GebotOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Hands the results, error, cancellation flag and userState from the base class's completion
    ''' arguments on to GebotCompleted subscribers.
    ''' </summary>
    Private Sub OnGebotOperationCompleted(ByVal arg As Object)
        If (Not (Me.GebotCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GebotCompleted(Me, New GebotCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' This is the only operation with a fifth argument: exclusiv is sent as a Boolean element
    ''' after preis. Both the Invoke array here and the InvokeAsync array below must keep it in that
    ''' position.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/KaufNachAblauf", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function KaufNachAblauf(ByVal username As String, ByVal password As String, ByVal auktionId As Integer, ByVal preis As Integer, ByVal exclusiv As Boolean) As AuktionatorAntwort
        Dim results() As Object = Me.Invoke("KaufNachAblauf", New Object() {username, password, auktionId, preis, exclusiv})
        Return CType(results(0),AuktionatorAntwort)
    End Function
    
    Public Overloads Sub KaufNachAblaufAsync(ByVal username As String, ByVal password As String, ByVal auktionId As Integer, ByVal preis As Integer, ByVal exclusiv As Boolean)
        Me.KaufNachAblaufAsync(username, password, auktionId, preis, exclusiv, Nothing)
    End Sub
    
    ''' <summary>
    ''' Here userState is the sixth argument, after exclusiv.
    ''' </summary>
    Public Overloads Sub KaufNachAblaufAsync(ByVal username As String, ByVal password As String, ByVal auktionId As Integer, ByVal preis As Integer, ByVal exclusiv As Boolean, ByVal userState As Object)
        If (Me.KaufNachAblaufOperationCompleted Is Nothing) Then
            Me.KaufNachAblaufOperationCompleted = AddressOf Me.OnKaufNachAblaufOperationCompleted
        End If
        Me.InvokeAsync("KaufNachAblauf", New Object() {username, password, auktionId, preis, exclusiv}, Me.KaufNachAblaufOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises KaufNachAblaufCompleted only when a handler is attached, in the same way as the other
    ''' completion handlers.
    ''' </summary>
    Private Sub OnKaufNachAblaufOperationCompleted(ByVal arg As Object)
        If (Not (Me.KaufNachAblaufCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent KaufNachAblaufCompleted(Me, New KaufNachAblaufCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends no preis, only credentials and the auction id, yet returns the same AuktionatorAntwort
    ''' type as the buying operations.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AuktionStatus", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function AuktionStatus(ByVal username As String, ByVal password As String, ByVal auktionId As Integer) As AuktionatorAntwort
        Dim results() As Object = Me.Invoke("AuktionStatus", New Object() {username, password, auktionId})
        Return CType(results(0),AuktionatorAntwort)
    End Function
    
    Public Overloads Sub AuktionStatusAsync(ByVal username As String, ByVal password As String, ByVal auktionId As Integer)
        Me.AuktionStatusAsync(username, password, auktionId, Nothing)
    End Sub
    
    Public Overloads Sub AuktionStatusAsync(ByVal username As String, ByVal password As String, ByVal auktionId As Integer, ByVal userState As Object)
        If (Me.AuktionStatusOperationCompleted Is Nothing) Then
            Me.AuktionStatusOperationCompleted = AddressOf Me.OnAuktionStatusOperationCompleted
        End If
        Me.InvokeAsync("AuktionStatus", New Object() {username, password, auktionId}, Me.AuktionStatusOperationCompleted, userState)
    End Sub
    
    Private Sub OnAuktionStatusOperationCompleted(ByVal arg As Object)
        If (Not (Me.AuktionStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AuktionStatusCompleted(Me, New AuktionStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes only the credentials, with no auction id, and returns an AuktionatorAntwort.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UserStatus", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UserStatus(ByVal username As String, ByVal password As String) As AuktionatorAntwort
        Dim results() As Object = Me.Invoke("UserStatus", New Object() {username, password})
        Return CType(results(0),AuktionatorAntwort)
    End Function
    
    Public Overloads Sub UserStatusAsync(ByVal username As String, ByVal password As String)
        Me.UserStatusAsync(username, password, Nothing)
    End Sub
    
    Public Overloads Sub UserStatusAsync(ByVal username As String, ByVal password As String, ByVal userState As Object)
        If (Me.UserStatusOperationCompleted Is Nothing) Then
            Me.UserStatusOperationCompleted = AddressOf Me.OnUserStatusOperationCompleted
        End If
        Me.InvokeAsync("UserStatus", New Object() {username, password}, Me.UserStatusOperationCompleted, userState)
    End Sub
    
    Private Sub OnUserStatusOperationCompleted(ByVal arg As Object)
        If (Not (Me.UserStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UserStatusCompleted(Me, New UserStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns an array of PunkteKontoItem instead of an AuktionatorAntwort, so the cast on
    ''' results(0) targets the array type. If results(0) is Nothing, the cast yields Nothing rather
    ''' than an empty array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/PunkteKontoVerlauf", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function PunkteKontoVerlauf(ByVal username As String, ByVal password As String) As PunkteKontoItem()
        Dim results() As Object = Me.Invoke("PunkteKontoVerlauf", New Object() {username, password})
        Return CType(results(0),PunkteKontoItem())
    End Function
    
    Public Overloads Sub PunkteKontoVerlaufAsync(ByVal username As String, ByVal password As String)
        Me.PunkteKontoVerlaufAsync(username, password, Nothing)
    End Sub
    
    ''' <summary>
    ''' Uses the same lazily created callback pattern; the event arguments carry the array result.
    ''' </summary>
    Public Overloads Sub PunkteKontoVerlaufAsync(ByVal username As String, ByVal password As String, ByVal userState As Object)
        If (Me.PunkteKontoVerlaufOperationCompleted Is Nothing) Then
            Me.PunkteKontoVerlaufOperationCompleted = AddressOf Me.OnPunkteKontoVerlaufOperationCompleted
        End If
        Me.InvokeAsync("PunkteKontoVerlauf", New Object() {username, password}, Me.PunkteKontoVerlaufOperationCompleted, userState)
    End Sub
    
    Private Sub OnPunkteKontoVerlaufOperationCompleted(ByVal arg As Object)
        If (Not (Me.PunkteKontoVerlaufCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent PunkteKontoVerlaufCompleted(Me, New PunkteKontoVerlaufCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes the same four arguments as SofortKauf and Gebot but is sent as its own SOAPAction, so
    ''' swapping the operation name string would call a different server method with identical
    ''' arguments.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ExklusivKaufNachKauf", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ExklusivKaufNachKauf(ByVal username As String, ByVal password As String, ByVal auktionId As Integer, ByVal preis As Integer) As AuktionatorAntwort
        Dim results() As Object = Me.Invoke("ExklusivKaufNachKauf", New Object() {username, password, auktionId, preis})
        Return CType(results(0),AuktionatorAntwort)
    End Function
    
    Public Overloads Sub ExklusivKaufNachKaufAsync(ByVal username As String, ByVal password As String, ByVal auktionId As Integer, ByVal preis As Integer)
        Me.ExklusivKaufNachKaufAsync(username, password, auktionId, preis, Nothing)
    End Sub
    
    Public Overloads Sub ExklusivKaufNachKaufAsync(ByVal username As String, ByVal password As String, ByVal auktionId As Integer, ByVal preis As Integer, ByVal userState As Object)
        If (Me.ExklusivKaufNachKaufOperationCompleted Is Nothing) Then
            Me.ExklusivKaufNachKaufOperationCompleted = AddressOf Me.OnExklusivKaufNachKaufOperationCompleted
        End If
        Me.InvokeAsync("ExklusivKaufNachKauf", New Object() {username, password, auktionId, preis}, Me.ExklusivKaufNachKaufOperationCompleted, userState)
    End Sub
    
    Private Sub OnExklusivKaufNachKaufOperationCompleted(ByVal arg As Object)
        If (Not (Me.ExklusivKaufNachKaufCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ExklusivKaufNachKaufCompleted(Me, New ExklusivKaufNachKaufCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns a String array. As with PunkteKontoVerlauf, a Nothing result stays Nothing after the
    ''' cast.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DG_Users", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DG_Users(ByVal username As String, ByVal password As String) As String()
        Dim results() As Object = Me.Invoke("DG_Users", New Object() {username, password})
        Return CType(results(0),String())
    End Function
    
    Public Overloads Sub DG_UsersAsync(ByVal username As String, ByVal password As String)
        Me.DG_UsersAsync(username, password, Nothing)
    End Sub
    
    ''' <summary>
    ''' Follows the same InvokeAsync pattern, with the callback cached in
    ''' DG_UsersOperationCompleted.
    ''' </summary>
    Public Overloads Sub DG_UsersAsync(ByVal username As String, ByVal password As String, ByVal userState As Object)
        If (Me.DG_UsersOperationCompleted Is Nothing) Then
            Me.DG_UsersOperationCompleted = AddressOf Me.OnDG_UsersOperationCompleted
        End If
        Me.InvokeAsync("DG_Users", New Object() {username, password}, Me.DG_UsersOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises DG_UsersCompleted with the base completion data when a handler is attached.
    ''' </summary>
    Private Sub OnDG_UsersOperationCompleted(ByVal arg As Object)
        If (Not (Me.DG_UsersCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DG_UsersCompleted(Me, New DG_UsersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Shadows the base method and forwards the call unchanged. userState must be the same object
    ''' that was passed to one of the Async overloads.
    ''' </summary>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        MyBase.CancelAsync(userState)
    End Sub
    
    ''' <summary>
    ''' Treats an endpoint as local only when its host equals localhost, ignoring case, and its port
    ''' is 1024 or above. For example, localhost on port 8080 gives True; localhost with no explicit
    ''' port on http uses port 80 and gives False because 80 &lt; 1024; a remote host on 8080 gives
    ''' False. A numeric loopback address is not matched, since only the host name is compared.
    ''' </summary>
    Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
        ' Returning False for Nothing keeps it away from the Uri constructor, which throws on a
        ' null string.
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
''' Holds a reply that the XmlSerializer fills from the service response. Each property maps to an
''' XML element of the same name in the service namespace. Elements missing from the reply leave
''' their fields at the default: Unknown for the enums, False, 0, Date.MinValue or Nothing.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class AuktionatorAntwort
    
    Private auktionStatusField As EnumAuktionStatus
    
    ''' <summary>
    ''' Filled from the xs:dateTime text of the reply; when the element is absent it keeps
    ''' Date.MinValue.
    ''' </summary>
    Private currentTimeField As Date
    
    Private kaufMöglichField As Boolean
    
    ''' <summary>
    ''' Nullable so the reply can state that there is no value. With IsNullable on the property,
    ''' that state is read and written as an element marked xsi:nil instead of an omitted element.
    ''' </summary>
    Private aktuellerGebotField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Uses the same nil handling as aktuellerGebotField, which gives three states: True, False or
    ''' no value.
    ''' </summary>
    Private höchstbietenderField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' A plain Integer, so a reply without this element cannot be told apart from one that sends 0.
    ''' </summary>
    Private punkteKontoField As Integer
    
    Private responseField As EnumResponse
    
    ''' <summary>
    ''' Kept as a single string; this class neither splits nor formats it.
    ''' </summary>
    Private phoneNumbersField As String
    
    Public Property AuktionStatus() As EnumAuktionStatus
        Get
            Return Me.auktionStatusField
        End Get
        Set
            Me.auktionStatusField = value
        End Set
    End Property
    
    Public Property CurrentTime() As Date
        Get
            Return Me.currentTimeField
        End Get
        Set
            Me.currentTimeField = value
        End Set
    End Property
    
    Public Property KaufMöglich() As Boolean
        Get
            Return Me.kaufMöglichField
        End Get
        Set
            Me.kaufMöglichField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AktuellerGebot() As System.Nullable(Of Integer)
        Get
            Return Me.aktuellerGebotField
        End Get
        Set
            Me.aktuellerGebotField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Höchstbietender() As System.Nullable(Of Boolean)
        Get
            Return Me.höchstbietenderField
        End Get
        Set
            Me.höchstbietenderField = value
        End Set
    End Property
    
    Public Property PunkteKonto() As Integer
        Get
            Return Me.punkteKontoField
        End Get
        Set
            Me.punkteKontoField = value
        End Set
    End Property
    
    Public Property Response() As EnumResponse
        Get
            Return Me.responseField
        End Get
        Set
            Me.responseField = value
        End Set
    End Property
    
    Public Property PhoneNumbers() As String
        Get
            Return Me.phoneNumbersField
        End Get
        Set
            Me.phoneNumbersField = value
        End Set
    End Property
End Class

''' <summary>
''' The XmlSerializer maps these values by member name, not by number, so renaming a member breaks
''' matching with the service's text. A reply value that matches no member makes deserialization
''' fail. Unknown comes first and is therefore the value 0 that a fresh AuktionatorAntwort holds.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Enum EnumAuktionStatus
    
    Unknown
    
    Aktiv
    
    Beendet
End Enum

''' <summary>
''' Uses the same name-based mapping as EnumAuktionStatus. OK and Abgelehnt must be spelled exactly
''' as the service sends them, including case, and Unknown is the default before a Response element
''' is read.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Enum EnumResponse
    
    Unknown
    
    OK
    
    Abgelehnt
End Enum

End Namespace
