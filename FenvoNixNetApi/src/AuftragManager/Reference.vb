' A SOAP client for one web service binding with four operations, plus the XML-serializable types
' it sends and receives. Each operation has a blocking method that calls Invoke and casts the
' first result. It also has an Async pair that calls InvokeAsync with a lazily created callback,
' and that callback wraps the outcome in a per-operation event-args object and raises the matching
' event. The endpoint comes from application settings. The shadowed Url and UseDefaultCredentials
' properties share the useDefaultCredentialsSetExplicitly flag, so default credentials switched on
' automatically for a localhost endpoint are switched off again when the URL moves to a non-local
' host.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace AuftragManager
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="AuftragManagerSoap", [Namespace]:="net.fenvonix.API.Auftrag")>  _
    Partial Public Class AuftragManager
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for LetzteOffeneAsync; it stays Nothing until the first async call
        ''' creates it, and that one delegate is reused for every later call.
        ''' </summary>
        Private LetzteOffeneOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Same lazily created callback, for AlleRechnungenAsync.
        ''' </summary>
        Private AlleRechnungenOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Same lazily created callback, for AuftragAusgedrucktAsync.
        ''' </summary>
        Private AuftragAusgedrucktOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Same lazily created callback, for GetInvoiceTemplateAsync.
        ''' </summary>
        Private GetInvoiceTemplateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while default credentials were switched on by the constructor for a local
        ''' endpoint; any assignment through the UseDefaultCredentials property sets it True, and
        ''' then the Url setter no longer touches the credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Reads the endpoint from settings and decides whether default credentials were chosen
        ''' automatically or left to the caller.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Goes through the shadowed Url setter, so the local-endpoint check there runs against
            ' the current base URL before the settings value is stored.
            Me.Url = My.MySettings.Default.FenvoNix_Net_Api_AuftragManager_AuftragManager
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' The shadowed setter also sets the flag to True, so the next line must come after
                ' it to mark these credentials as automatic rather than caller-chosen.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local endpoint counts as explicitly configured, so later URL changes never
                ' alter the credential setting.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that moving away from a local endpoint can undo automatically
        ''' enabled default credentials.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the flag is not flipped to True; a
                    ' later return to a local URL therefore still leaves credentials off.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that any caller assignment is remembered as explicit and
        ''' protected from the Url setter.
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
        
        ''' <summary>
        ''' These events fire only for the Async methods. The base class posts the callback through
        ''' the synchronization context captured when the call started, so handlers run on that
        ''' context, such as a UI thread.
        ''' </summary>
        Public Event LetzteOffeneCompleted As LetzteOffeneCompletedEventHandler
        
        Public Event AlleRechnungenCompleted As AlleRechnungenCompletedEventHandler
        
        Public Event AuftragAusgedrucktCompleted As AuftragAusgedrucktCompletedEventHandler
        
        Public Event GetInvoiceTemplateCompleted As GetInvoiceTemplateCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal wrapped binding: the SOAP action and the request and response
        ''' namespaces must match the service, and the parameter names become the element names in
        ''' the request body.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("net.fenvonix.API.Auftrag/LetzteOffene", RequestNamespace:="net.fenvonix.API.Auftrag", ResponseNamespace:="net.fenvonix.API.Auftrag", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LetzteOffene(ByVal Benutzername As String, ByVal Passwort As String) As AuftragItem
            ' The argument order must match the parameter order of the method. A SOAP fault
            ' surfaces here as a SoapException, and a transport failure as a WebException, because
            ' Invoke throws instead of returning.
            Dim results() As Object = Me.Invoke("LetzteOffene", New Object() {Benutzername, Passwort})
            ' Element 0 of results holds the operation's return value, deserialized into an
            ' AuftragItem.
            Return CType(results(0),AuftragItem)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState; with it, that call cannot be told
        ''' apart from others when cancelling.
        ''' </summary>
        Public Overloads Sub LetzteOffeneAsync(ByVal Benutzername As String, ByVal Passwort As String)
            Me.LetzteOffeneAsync(Benutzername, Passwort, Nothing)
        End Sub
        
        Public Overloads Sub LetzteOffeneAsync(ByVal Benutzername As String, ByVal Passwort As String, ByVal userState As Object)
            ' The delegate is created on first use only, so repeated calls do not allocate a new
            ' one.
            If (Me.LetzteOffeneOperationCompleted Is Nothing) Then
                Me.LetzteOffeneOperationCompleted = AddressOf Me.OnLetzteOffeneOperationCompleted
            End If
            ' Returns at once. userState is handed back in the event args and is the key
            ' CancelAsync uses to find this call.
            Me.InvokeAsync("LetzteOffene", New Object() {Benutzername, Passwort}, Me.LetzteOffeneOperationCompleted, userState)
        End Sub
        
        Private Sub OnLetzteOffeneOperationCompleted(ByVal arg As Object)
            ' LetzteOffeneCompletedEvent is the backing delegate field Visual Basic declares for
            ' the event; it is Nothing when no handler is attached, and then the result is
            ' silently dropped.
            If (Not (Me.LetzteOffeneCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error and Cancelled are passed on unchanged; reading Result on the new
                ' args rethrows a stored error instead of returning a value.
                RaiseEvent LetzteOffeneCompleted(Me, New LetzteOffeneCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("net.fenvonix.API.Auftrag/AlleRechnungen", RequestNamespace:="net.fenvonix.API.Auftrag", ResponseNamespace:="net.fenvonix.API.Auftrag", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AlleRechnungen(ByVal Benutzername As String, ByVal Passwort As String) As AuftragItem()
            Dim results() As Object = Me.Invoke("AlleRechnungen", New Object() {Benutzername, Passwort})
            ' Casts to an array of AuftragItem; each element comes from one repeated element in
            ' the response.
            Return CType(results(0),AuftragItem())
        End Function
        
        Public Overloads Sub AlleRechnungenAsync(ByVal Benutzername As String, ByVal Passwort As String)
            Me.AlleRechnungenAsync(Benutzername, Passwort, Nothing)
        End Sub
        
        Public Overloads Sub AlleRechnungenAsync(ByVal Benutzername As String, ByVal Passwort As String, ByVal userState As Object)
            If (Me.AlleRechnungenOperationCompleted Is Nothing) Then
                Me.AlleRechnungenOperationCompleted = AddressOf Me.OnAlleRechnungenOperationCompleted
            End If
            ' Same pattern as LetzteOffeneAsync: returns immediately, and the result arrives
            ' through AlleRechnungenCompleted.
            Me.InvokeAsync("AlleRechnungen", New Object() {Benutzername, Passwort}, Me.AlleRechnungenOperationCompleted, userState)
        End Sub
        
        Private Sub OnAlleRechnungenOperationCompleted(ByVal arg As Object)
            ' No handler attached means the completion is ignored.
            If (Not (Me.AlleRechnungenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AlleRechnungenCompleted(Me, New AlleRechnungenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("net.fenvonix.API.Auftrag/AuftragAusgedruckt", RequestNamespace:="net.fenvonix.API.Auftrag", ResponseNamespace:="net.fenvonix.API.Auftrag", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub AuftragAusgedruckt(ByVal Benutzername As String, ByVal Passwort As String, ByVal Auftragsart As String, ByVal nummer As Long)
            ' The operation has no return value, so the results array from Invoke is discarded;
            ' nummer is sent as a Long.
            Me.Invoke("AuftragAusgedruckt", New Object() {Benutzername, Passwort, Auftragsart, nummer})
        End Sub
        
        Public Overloads Sub AuftragAusgedrucktAsync(ByVal Benutzername As String, ByVal Passwort As String, ByVal Auftragsart As String, ByVal nummer As Long)
            Me.AuftragAusgedrucktAsync(Benutzername, Passwort, Auftragsart, nummer, Nothing)
        End Sub
        
        Public Overloads Sub AuftragAusgedrucktAsync(ByVal Benutzername As String, ByVal Passwort As String, ByVal Auftragsart As String, ByVal nummer As Long, ByVal userState As Object)
            If (Me.AuftragAusgedrucktOperationCompleted Is Nothing) Then
                Me.AuftragAusgedrucktOperationCompleted = AddressOf Me.OnAuftragAusgedrucktOperationCompleted
            End If
            Me.InvokeAsync("AuftragAusgedruckt", New Object() {Benutzername, Passwort, Auftragsart, nummer}, Me.AuftragAusgedrucktOperationCompleted, userState)
        End Sub
        
        Private Sub OnAuftragAusgedrucktOperationCompleted(ByVal arg As Object)
            If (Not (Me.AuftragAusgedrucktCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' There is no return value to expose, so plain AsyncCompletedEventArgs is used;
                ' handlers must check e.Error and e.Cancelled themselves to learn whether the call
                ' failed.
                RaiseEvent AuftragAusgedrucktCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The return element is declared base64Binary, so the serializer decodes the text of the
        ''' response into the byte array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("net.fenvonix.API.Auftrag/GetInvoiceTemplate", RequestNamespace:="net.fenvonix.API.Auftrag", ResponseNamespace:="net.fenvonix.API.Auftrag", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetInvoiceTemplate(ByVal Benutzername As String, ByVal Passwort As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("GetInvoiceTemplate", New Object() {Benutzername, Passwort})
            ' The bytes are returned as received; nothing here interprets their content.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub GetInvoiceTemplateAsync(ByVal Benutzername As String, ByVal Passwort As String)
            Me.GetInvoiceTemplateAsync(Benutzername, Passwort, Nothing)
        End Sub
        
        Public Overloads Sub GetInvoiceTemplateAsync(ByVal Benutzername As String, ByVal Passwort As String, ByVal userState As Object)
            If (Me.GetInvoiceTemplateOperationCompleted Is Nothing) Then
                Me.GetInvoiceTemplateOperationCompleted = AddressOf Me.OnGetInvoiceTemplateOperationCompleted
            End If
            Me.InvokeAsync("GetInvoiceTemplate", New Object() {Benutzername, Passwort}, Me.GetInvoiceTemplateOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetInvoiceTemplateOperationCompleted(ByVal arg As Object)
            ' No handler attached means the downloaded bytes are dropped.
            If (Not (Me.GetInvoiceTemplateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetInvoiceTemplateCompleted(Me, New GetInvoiceTemplateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending async call that was started with the same userState; a completed or
        ''' unknown state has no effect to rely on here.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' True only for an absolute URI whose host is localhost, in any letter case, on a port of
        ''' 1024 or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Is compares references, so only Nothing or the String.Empty instance itself take
            ' this early exit.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed string makes the Uri constructor throw UriFormatException,
            ' which then propagates to the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1586.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="net.fenvonix.API.Auftrag")>  _
    Partial Public Class AuftragItem
        
        ''' <summary>
        ''' XmlSerializer reads and writes these fields through the public properties below,
        ''' matching each property name to an element in the service namespace.
        ''' </summary>
        Private auftragsArtField As String
        
        Private nummerField As Long
        
        ''' <summary>
        ''' Date is a value type, so a date element that is missing from the response leaves the
        ''' default Date value instead of Nothing.
        ''' </summary>
        Private datumField As Date
        
        Private leistungsDatumField As Date
        
        Private lieferDatumField As Date
        
        Private wahrengruppeField As String
        
        Private bearbeiterField As String
        
        Private schlusstextField As String
        
        Private statusField As String
        
        Private währungField As String
        
        Private kundenNummerField As String
        
        Private firmaField As String
        
        Private nameField As String
        
        Private vornameField As String
        
        Private strasseField As String
        
        Private plzField As String
        
        Private ortField As String
        
        Private landField As String
        
        ''' <summary>
        ''' Decimal keeps the exact decimal digits sent by the service, and a missing element leaves
        ''' zero.
        ''' </summary>
        Private mwStSatzField As Decimal
        
        Private gesammtBruttoField As Decimal
        
        ''' <summary>
        ''' Serialized as a Positionen element containing one element per PositionItem; if the
        ''' response omits it, the array stays Nothing, so callers must check before looping.
        ''' </summary>
        Private positionenField() As PositionItem
        
        Public Property AuftragsArt() As String
            Get
                Return Me.auftragsArtField
            End Get
            Set
                Me.auftragsArtField = value
            End Set
        End Property
        
        Public Property Nummer() As Long
            Get
                Return Me.nummerField
            End Get
            Set
                Me.nummerField = value
            End Set
        End Property
        
        Public Property Datum() As Date
            Get
                Return Me.datumField
            End Get
            Set
                Me.datumField = value
            End Set
        End Property
        
        Public Property LeistungsDatum() As Date
            Get
                Return Me.leistungsDatumField
            End Get
            Set
                Me.leistungsDatumField = value
            End Set
        End Property
        
        Public Property LieferDatum() As Date
            Get
                Return Me.lieferDatumField
            End Get
            Set
                Me.lieferDatumField = value
            End Set
        End Property
        
        Public Property Wahrengruppe() As String
            Get
                Return Me.wahrengruppeField
            End Get
            Set
                Me.wahrengruppeField = value
            End Set
        End Property
        
        Public Property Bearbeiter() As String
            Get
                Return Me.bearbeiterField
            End Get
            Set
                Me.bearbeiterField = value
            End Set
        End Property
        
        Public Property Schlusstext() As String
            Get
                Return Me.schlusstextField
            End Get
            Set
                Me.schlusstextField = value
            End Set
        End Property
        
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        Public Property Währung() As String
            Get
                Return Me.währungField
            End Get
            Set
                Me.währungField = value
            End Set
        End Property
        
        Public Property KundenNummer() As String
            Get
                Return Me.kundenNummerField
            End Get
            Set
                Me.kundenNummerField = value
            End Set
        End Property
        
        Public Property Firma() As String
            Get
                Return Me.firmaField
            End Get
            Set
                Me.firmaField = value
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
        
        Public Property MwStSatz() As Decimal
            Get
                Return Me.mwStSatzField
            End Get
            Set
                Me.mwStSatzField = value
            End Set
        End Property
        
        Public Property GesammtBrutto() As Decimal
            Get
                Return Me.gesammtBruttoField
            End Get
            Set
                Me.gesammtBruttoField = value
            End Set
        End Property
        
        Public Property Positionen() As PositionItem()
            Get
                Return Me.positionenField
            End Get
            Set
                Me.positionenField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1586.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="net.fenvonix.API.Auftrag")>  _
    Partial Public Class PositionItem
        
        ''' <summary>
        ''' Same serialization rule as AuftragItem: one element per public property, in the service
        ''' namespace.
        ''' </summary>
        Private artNrField As String
        
        ''' <summary>
        ''' Decimal fields are zero when their element is absent.
        ''' </summary>
        Private mengeField As Decimal
        
        Private textField As String
        
        Private preisField As Decimal
        
        Private rabattField As Decimal
        
        ''' <summary>
        ''' Boolean fields read False when their element is absent.
        ''' </summary>
        Private rabattProzentField As Boolean
        
        Private einheitField As String
        
        Private gesammtField As Decimal
        
        Private durchlaufenderPostenField As Boolean
        
        Private leistungField As String
        
        Public Property ArtNr() As String
            Get
                Return Me.artNrField
            End Get
            Set
                Me.artNrField = value
            End Set
        End Property
        
        Public Property Menge() As Decimal
            Get
                Return Me.mengeField
            End Get
            Set
                Me.mengeField = value
            End Set
        End Property
        
        Public Property Text() As String
            Get
                Return Me.textField
            End Get
            Set
                Me.textField = value
            End Set
        End Property
        
        Public Property Preis() As Decimal
            Get
                Return Me.preisField
            End Get
            Set
                Me.preisField = value
            End Set
        End Property
        
        Public Property Rabatt() As Decimal
            Get
                Return Me.rabattField
            End Get
            Set
                Me.rabattField = value
            End Set
        End Property
        
        Public Property RabattProzent() As Boolean
            Get
                Return Me.rabattProzentField
            End Get
            Set
                Me.rabattProzentField = value
            End Set
        End Property
        
        Public Property Einheit() As String
            Get
                Return Me.einheitField
            End Get
            Set
                Me.einheitField = value
            End Set
        End Property
        
        Public Property Gesammt() As Decimal
            Get
                Return Me.gesammtField
            End Get
            Set
                Me.gesammtField = value
            End Set
        End Property
        
        Public Property DurchlaufenderPosten() As Boolean
            Get
                Return Me.durchlaufenderPostenField
            End Get
            Set
                Me.durchlaufenderPostenField = value
            End Set
        End Property
        
        Public Property Leistung() As String
            Get
                Return Me.leistungField
            End Get
            Set
                Me.leistungField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class LetzteOffeneCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The raw results array from the async call; element 0 is the return value and is only
        ''' read through Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly creates these args, from the async completion
        ''' callback.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As AuftragItem
            Get
                ' This throws first if the call failed or was cancelled, so handlers should test
                ' Error or Cancelled before reading Result.
                Me.RaiseExceptionIfNecessary
                ' Element 0 holds the single return value of the operation.
                Return CType(Me.results(0),AuftragItem)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class AlleRechnungenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Same guard as above; the array may be empty, or Nothing if the response carried no
        ''' items.
        ''' </summary>
        Public ReadOnly Property Result() As AuftragItem()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),AuftragItem())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetInvoiceTemplateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Byte()
            Get
                ' The guard runs before the cast, so a failed call never yields a partial byte
                ' array.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signatures for the completion events; sender is the client instance that raised the
    ''' event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0")>  _
    Public Delegate Sub LetzteOffeneCompletedEventHandler(ByVal sender As Object, ByVal e As LetzteOffeneCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0")>  _
    Public Delegate Sub AlleRechnungenCompletedEventHandler(ByVal sender As Object, ByVal e As AlleRechnungenCompletedEventArgs)
    
    ''' <summary>
    ''' Uses the base AsyncCompletedEventArgs because this operation returns no data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0")>  _
    Public Delegate Sub AuftragAusgedrucktCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0")>  _
    Public Delegate Sub GetInvoiceTemplateCompletedEventHandler(ByVal sender As Object, ByVal e As GetInvoiceTemplateCompletedEventArgs)
End Namespace
