' Wraps a SOAP order service so that nine operations can be called in two ways: synchronously,
' blocking until the reply is deserialized, or asynchronously, with the outcome delivered through
' a matching Completed event. Each synchronous method packs its arguments into an object array for
' the base Invoke and casts element zero of the reply. Each Async overload lazily caches a
' callback delegate and passes it to InvokeAsync, and that callback re-raises the result as a
' typed event. Url and UseDefaultCredentials share one flag, so default credentials switched on
' for a localhost endpoint are switched off when the address moves elsewhere, unless a caller
' chose them.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace OrderManager

    ''' <summary>
    ''' The binding attribute ties every SoapDocumentMethod below to one named SOAP binding;
    ''' DebuggerStepThrough makes the debugger step over these members instead of into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="OrderManagerSoap", [Namespace]:="http://tempuri.org/")> _
    Public Class OrderManager
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Each of these nine fields caches the delegate its Async method hands to InvokeAsync; it
        ''' starts as Nothing, is created on the first asynchronous call of that operation, and the
        ''' same delegate instance is reused for later calls.
        ''' </summary>
        Private OrderOnlineAktiveOperationCompleted As System.Threading.SendOrPostCallback

        Private OrderNewCustomerOperationCompleted As System.Threading.SendOrPostCallback

        Private GetCustomerTypeOperationCompleted As System.Threading.SendOrPostCallback

        Private GetOrderItemsOperationCompleted As System.Threading.SendOrPostCallback

        Private GetOrderStateOperationCompleted As System.Threading.SendOrPostCallback

        Private GetReOrderStateOperationCompleted As System.Threading.SendOrPostCallback

        Private GetLastOrderOperationCompleted As System.Threading.SendOrPostCallback

        Private FirstDateOfTestOperationCompleted As System.Threading.SendOrPostCallback

        Private ReOrderOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' True once a caller, rather than the constructor's localhost rule, has chosen
        ''' UseDefaultCredentials; while it is True the Url setter leaves credentials alone. The
        ''' constructor also sets it True for a non-local address, so later address changes on such
        ''' a proxy never alter credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        ''' <summary>
        ''' Reads the endpoint from application settings and, only for a localhost address on port
        ''' 1024 or above, turns on default credentials while recording that the choice was
        ''' automatic.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' This assignment runs through the shadowed Url setter below, so the localhost checks
            ' there apply to it as well.
            Me.Url = My.MySettings.Default.FenvoNix_Net_Api_OrderManager_OrderManager
            If (Me.IsLocalFileSystemWebService(Me.Url) = True) Then
                Me.UseDefaultCredentials = True
                ' Must come after the line above: the shadowed UseDefaultCredentials setter marks
                ' the choice as explicit, and resetting the flag here marks it as automatic so
                ' that a later Url change to a remote host can undo it.
                Me.useDefaultCredentialsSetExplicitly = False
            Else
                ' For any other address credentials keep the base default and are marked explicit,
                ' so later Url changes never switch them.
                Me.useDefaultCredentialsSetExplicitly = True
            End If
        End Sub

        ''' <summary>
        ''' Hides the base Url so that changing the address can also withdraw default credentials
        ''' that were switched on only because the old address was local.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three tests must hold: the current address is local, nobody set credentials
                ' explicitly, and the new address is not local. Example: moving from localhost
                ' port 8080 to a remote host with the flag False turns credentials off, while
                ' moving from localhost port 8080 to localhost port 9090 leaves them on because
                ' the new address is still local.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = True) _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = False)) _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = False)) Then
                    ' Writes the base property directly, so this automatic change does not set the
                    ' explicit flag the way the shadowed setter would.
                    MyBase.UseDefaultCredentials = False
                End If
                ' The old address is tested before this assignment replaces it, so the order of
                ' these two steps matters.
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Hides the base property so that any assignment made through this class is recorded as
        ''' explicit.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Once True, the Url setter no longer turns credentials off; within this class
                ' only the constructor sets the flag back to False.
                Me.useDefaultCredentialsSetExplicitly = True
            End Set
        End Property

        ''' <summary>
        ''' Each event is raised from the matching private completion handler when an asynchronous
        ''' call ends; a call that finishes while no handler is attached produces no notification at
        ''' all.
        ''' </summary>
        Public Event OrderOnlineAktiveCompleted As OrderOnlineAktiveCompletedEventHandler

        Public Event OrderNewCustomerCompleted As OrderNewCustomerCompletedEventHandler

        Public Event GetCustomerTypeCompleted As GetCustomerTypeCompletedEventHandler

        Public Event GetOrderItemsCompleted As GetOrderItemsCompletedEventHandler

        Public Event GetOrderStateCompleted As GetOrderStateCompletedEventHandler

        Public Event GetReOrderStateCompleted As GetReOrderStateCompletedEventHandler

        Public Event GetLastOrderCompleted As GetLastOrderCompletedEventHandler

        Public Event FirstDateOfTestCompleted As FirstDateOfTestCompletedEventHandler

        Public Event ReOrderCompleted As ReOrderCompletedEventHandler

        ''' <summary>
        ''' Wrapped document-literal style makes the parameters child elements of one request
        ''' element named after the operation, in the order passed to Invoke, so renaming or
        ''' reordering a parameter changes the message the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OrderOnlineAktive", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function OrderOnlineAktive(ByVal username As String, ByVal password As String) As Boolean
            ' Invoke blocks until the reply arrives and returns the return value as element zero;
            ' a SOAP fault from the service surfaces here as a thrown SoapException.
            Dim results() As Object = Me.Invoke("OrderOnlineAktive", New Object() {username, password})
            ' The cast relies on element zero holding a Boolean, as the declared return type tells
            ' the serializer to produce.
            Return CType(results(0), Boolean)
        End Function

        ''' <summary>
        ''' Forwards with Nothing as the user state, so the Completed event arguments for this call
        ''' carry Nothing as UserState.
        ''' </summary>
        Public Overloads Sub OrderOnlineAktiveAsync(ByVal username As String, ByVal password As String)
            Me.OrderOnlineAktiveAsync(username, password, Nothing)
        End Sub

        ''' <summary>
        ''' The user state travels with the request and comes back in the Completed event arguments,
        ''' letting a handler tell overlapping calls apart and letting CancelAsync target this call.
        ''' </summary>
        Public Overloads Sub OrderOnlineAktiveAsync(ByVal username As String, ByVal password As String, ByVal userState As Object)
            ' Lazy creation means only operations actually used asynchronously allocate a
            ' delegate; later calls reuse the cached one.
            If (Me.OrderOnlineAktiveOperationCompleted Is Nothing) Then
                Me.OrderOnlineAktiveOperationCompleted = AddressOf Me.OnOrderOnlineAktiveOperationCompleted
            End If
            ' InvokeAsync returns at once; when the exchange ends, whether it succeeds, fails or
            ' is cancelled, the cached delegate is called with an InvokeCompletedEventArgs.
            Me.InvokeAsync("OrderOnlineAktive", New Object() {username, password}, Me.OrderOnlineAktiveOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Turns the untyped completion argument into this operation's own event arguments,
        ''' carrying the results array, any error, the cancelled flag and the user state.
        ''' </summary>
        Private Sub OnOrderOnlineAktiveOperationCompleted(ByVal arg As Object)
            ' OrderOnlineAktiveCompletedEvent is the hidden backing field Visual Basic creates for
            ' the event; it is Nothing while no handler is attached, and the outcome, including
            ' any error, is then discarded.
            If (Not (Me.OrderOnlineAktiveCompletedEvent) Is Nothing) Then
                ' The base InvokeAsync passes an InvokeCompletedEventArgs to its callback, and
                ' this cast depends on that.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OrderOnlineAktiveCompleted(Me, New OrderOnlineAktiveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' OrderNewCustomer sends two objects serialized to XML ahead of four strings and, like the
        ''' other operations here, reports the service's answer through its return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OrderNewCustomer", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function OrderNewCustomer(ByVal order As OrderNewCustomerItem, ByVal item As OrderItem, ByVal username As String, ByVal password As String, ByVal mNumber As String, ByVal hash As String) As Boolean
            ' The array order must match the parameter order, because the base class pairs array
            ' elements with the method's parameters by position.
            Dim results() As Object = Me.Invoke("OrderNewCustomer", New Object() {order, item, username, password, mNumber, hash})
            Return CType(results(0), Boolean)
        End Function

        Public Overloads Sub OrderNewCustomerAsync(ByVal order As OrderNewCustomerItem, ByVal item As OrderItem, ByVal username As String, ByVal password As String, ByVal mNumber As String, ByVal hash As String)
            Me.OrderNewCustomerAsync(order, item, username, password, mNumber, hash, Nothing)
        End Sub

        Public Overloads Sub OrderNewCustomerAsync(ByVal order As OrderNewCustomerItem, ByVal item As OrderItem, ByVal username As String, ByVal password As String, ByVal mNumber As String, ByVal hash As String, ByVal userState As Object)
            If (Me.OrderNewCustomerOperationCompleted Is Nothing) Then
                Me.OrderNewCustomerOperationCompleted = AddressOf Me.OnOrderNewCustomerOperationCompleted
            End If
            Me.InvokeAsync("OrderNewCustomer", New Object() {order, item, username, password, mNumber, hash}, Me.OrderNewCustomerOperationCompleted, userState)
        End Sub

        Private Sub OnOrderNewCustomerOperationCompleted(ByVal arg As Object)
            If (Not (Me.OrderNewCustomerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OrderNewCustomerCompleted(Me, New OrderNewCustomerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' GetCustomerType adds mNumber and hash to the username and password that most other
        ''' operations send.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCustomerType", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetCustomerType(ByVal username As String, ByVal password As String, ByVal mNumber As String, ByVal hash As String) As EnumCustomerType
            Dim results() As Object = Me.Invoke("GetCustomerType", New Object() {username, password, mNumber, hash})
            ' The XML serializer maps the reply text onto EnumCustomerType, so a value name the
            ' enum lacks makes deserialization fail inside Invoke instead of yielding an unknown
            ' number.
            Return CType(results(0), EnumCustomerType)
        End Function

        Public Overloads Sub GetCustomerTypeAsync(ByVal username As String, ByVal password As String, ByVal mNumber As String, ByVal hash As String)
            Me.GetCustomerTypeAsync(username, password, mNumber, hash, Nothing)
        End Sub

        Public Overloads Sub GetCustomerTypeAsync(ByVal username As String, ByVal password As String, ByVal mNumber As String, ByVal hash As String, ByVal userState As Object)
            If (Me.GetCustomerTypeOperationCompleted Is Nothing) Then
                Me.GetCustomerTypeOperationCompleted = AddressOf Me.OnGetCustomerTypeOperationCompleted
            End If
            Me.InvokeAsync("GetCustomerType", New Object() {username, password, mNumber, hash}, Me.GetCustomerTypeOperationCompleted, userState)
        End Sub

        Private Sub OnGetCustomerTypeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCustomerTypeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCustomerTypeCompleted(Me, New GetCustomerTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' GetOrderItems takes no arguments, so the request element is empty and only the reply
        ''' carries data.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetOrderItems", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetOrderItems() As OrderItemKategory()
            ' New Object(-1) {} is a zero-length array: in Visual Basic the bound given is the
            ' last index, so -1 gives no elements.
            Dim results() As Object = Me.Invoke("GetOrderItems", New Object(-1) {})
            Return CType(results(0), OrderItemKategory())
        End Function

        Public Overloads Sub GetOrderItemsAsync()
            Me.GetOrderItemsAsync(Nothing)
        End Sub

        Public Overloads Sub GetOrderItemsAsync(ByVal userState As Object)
            If (Me.GetOrderItemsOperationCompleted Is Nothing) Then
                Me.GetOrderItemsOperationCompleted = AddressOf Me.OnGetOrderItemsOperationCompleted
            End If
            ' The same zero-length argument array is used here, so the asynchronous request
            ' matches the synchronous one.
            Me.InvokeAsync("GetOrderItems", New Object(-1) {}, Me.GetOrderItemsOperationCompleted, userState)
        End Sub

        Private Sub OnGetOrderItemsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetOrderItemsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOrderItemsCompleted(Me, New GetOrderItemsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Unlike the other lookups, GetOrderState identifies the caller by kNumber and email
        ''' rather than username and password, still alongside mNumber and hash; the reply is mapped
        ''' onto EnumOrderState.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetOrderState", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetOrderState(ByVal kNumber As String, ByVal email As String, ByVal mNumber As String, ByVal hash As String) As EnumOrderState
            Dim results() As Object = Me.Invoke("GetOrderState", New Object() {kNumber, email, mNumber, hash})
            Return CType(results(0), EnumOrderState)
        End Function

        Public Overloads Sub GetOrderStateAsync(ByVal kNumber As String, ByVal email As String, ByVal mNumber As String, ByVal hash As String)
            Me.GetOrderStateAsync(kNumber, email, mNumber, hash, Nothing)
        End Sub

        Public Overloads Sub GetOrderStateAsync(ByVal kNumber As String, ByVal email As String, ByVal mNumber As String, ByVal hash As String, ByVal userState As Object)
            If (Me.GetOrderStateOperationCompleted Is Nothing) Then
                Me.GetOrderStateOperationCompleted = AddressOf Me.OnGetOrderStateOperationCompleted
            End If
            Me.InvokeAsync("GetOrderState", New Object() {kNumber, email, mNumber, hash}, Me.GetOrderStateOperationCompleted, userState)
        End Sub

        Private Sub OnGetOrderStateOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetOrderStateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOrderStateCompleted(Me, New GetOrderStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' GetReOrderState returns the same EnumOrderState type as GetOrderState but is keyed only
        ''' by username and password.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetReOrderState", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetReOrderState(ByVal username As String, ByVal password As String) As EnumOrderState
            Dim results() As Object = Me.Invoke("GetReOrderState", New Object() {username, password})
            Return CType(results(0), EnumOrderState)
        End Function

        Public Overloads Sub GetReOrderStateAsync(ByVal username As String, ByVal password As String)
            Me.GetReOrderStateAsync(username, password, Nothing)
        End Sub

        Public Overloads Sub GetReOrderStateAsync(ByVal username As String, ByVal password As String, ByVal userState As Object)
            If (Me.GetReOrderStateOperationCompleted Is Nothing) Then
                Me.GetReOrderStateOperationCompleted = AddressOf Me.OnGetReOrderStateOperationCompleted
            End If
            Me.InvokeAsync("GetReOrderState", New Object() {username, password}, Me.GetReOrderStateOperationCompleted, userState)
        End Sub

        Private Sub OnGetReOrderStateOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetReOrderStateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetReOrderStateCompleted(Me, New GetReOrderStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' GetLastOrder returns a single LastOrderItem object that the XML serializer builds from
        ''' the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLastOrder", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetLastOrder(ByVal username As String, ByVal password As String) As LastOrderItem
            Dim results() As Object = Me.Invoke("GetLastOrder", New Object() {username, password})
            Return CType(results(0), LastOrderItem)
        End Function

        Public Overloads Sub GetLastOrderAsync(ByVal username As String, ByVal password As String)
            Me.GetLastOrderAsync(username, password, Nothing)
        End Sub

        Public Overloads Sub GetLastOrderAsync(ByVal username As String, ByVal password As String, ByVal userState As Object)
            If (Me.GetLastOrderOperationCompleted Is Nothing) Then
                Me.GetLastOrderOperationCompleted = AddressOf Me.OnGetLastOrderOperationCompleted
            End If
            Me.InvokeAsync("GetLastOrder", New Object() {username, password}, Me.GetLastOrderOperationCompleted, userState)
        End Sub

        Private Sub OnGetLastOrderOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLastOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLastOrderCompleted(Me, New GetLastOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' FirstDateOfTest returns a Date; the XML serializer parses the reply's date text into a
        ''' Date before the cast below.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/FirstDateOfTest", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function FirstDateOfTest(ByVal username As String, ByVal password As String) As Date
            Dim results() As Object = Me.Invoke("FirstDateOfTest", New Object() {username, password})
            ' Date is a value type, so the cast unboxes element zero into a Date value.
            Return CType(results(0), Date)
        End Function

        Public Overloads Sub FirstDateOfTestAsync(ByVal username As String, ByVal password As String)
            Me.FirstDateOfTestAsync(username, password, Nothing)
        End Sub

        Public Overloads Sub FirstDateOfTestAsync(ByVal username As String, ByVal password As String, ByVal userState As Object)
            If (Me.FirstDateOfTestOperationCompleted Is Nothing) Then
                Me.FirstDateOfTestOperationCompleted = AddressOf Me.OnFirstDateOfTestOperationCompleted
            End If
            Me.InvokeAsync("FirstDateOfTest", New Object() {username, password}, Me.FirstDateOfTestOperationCompleted, userState)
        End Sub

        Private Sub OnFirstDateOfTestOperationCompleted(ByVal arg As Object)
            If (Not (Me.FirstDateOfTestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FirstDateOfTestCompleted(Me, New FirstDateOfTestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' ReOrder returns a Boolean reply, as OrderOnlineAktive and OrderNewCustomer do.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ReOrder", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function ReOrder(ByVal username As String, ByVal password As String) As Boolean
            Dim results() As Object = Me.Invoke("ReOrder", New Object() {username, password})
            Return CType(results(0), Boolean)
        End Function

        Public Overloads Sub ReOrderAsync(ByVal username As String, ByVal password As String)
            Me.ReOrderAsync(username, password, Nothing)
        End Sub

        Public Overloads Sub ReOrderAsync(ByVal username As String, ByVal password As String, ByVal userState As Object)
            If (Me.ReOrderOperationCompleted Is Nothing) Then
                Me.ReOrderOperationCompleted = AddressOf Me.OnReOrderOperationCompleted
            End If
            Me.InvokeAsync("ReOrder", New Object() {username, password}, Me.ReOrderOperationCompleted, userState)
        End Sub

        Private Sub OnReOrderOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReOrderCompleted(Me, New ReOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Shadows the base CancelAsync and forwards the same user state, so a pending call started
        ''' with that state ends with Cancelled set in its Completed event arguments.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' Treats an address as local only when its host is localhost, in any letter case, and its
        ''' port is 1024 or higher; Nothing returns False without any parsing.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing) _
                        OrElse (url Is String.Empty)) Then
                Return False
            End If
            ' The Uri constructor throws UriFormatException for a relative or malformed address,
            ' so such a string passed here throws instead of returning False.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Worked cases: host localhost on port 8080 gives True, and so does LOCALHOST on port
            ' 8080, since the comparison ignores case. Localhost on the default http port 80 gives
            ' False. So does a numeric loopback address on any port, because only the host name
            ' text is compared.
            If ((wsUri.Port >= 1024) _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return True
            End If
            Return False
        End Function
    End Class

End Namespace
