' Calls a SOAP update service over HTTP and returns its answers as typed values. Each synchronous
' method packs its arguments into an object array for Invoke and casts the first element of the
' reply. Each Async method calls InvokeAsync with a callback delegate that is created on first use
' and kept in a field; the callback raises a typed event whose arguments class holds the raw
' results array. BaseUpdateItem carries the version, size and hash returned by Release,
' ReleaseRollout and Beta, and the file methods return byte arrays for a readFrom and length
' range. The constructor, Url and UseDefaultCredentials share one flag that records whether
' default credentials were turned on automatically for a localhost endpoint, so that moving to
' another host clears only those.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' The binding name and namespace must match the service description, because every SOAP action
''' below is built from this same namespace.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="UpdateManagerSoap", [Namespace]:="net.FenvoNix.Update")>  _
Public Class UpdateManager
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' One completion callback per operation, assigned on the first Async call of that operation
    ''' and reused for later calls, so each delegate is built at most once per client instance.
    ''' </summary>
    Private ReleaseOperationCompleted As  _
        System.Threading.SendOrPostCallback
    
    Private ReleaseRolloutOperationCompleted As  _
        System.Threading.SendOrPostCallback
    
    Private GetReleaseFileOperationCompleted As  _
        System.Threading.SendOrPostCallback
    
    Private BetaOperationCompleted As  _
        System.Threading.SendOrPostCallback
    
    Private GetBetaFileOperationCompleted As  _
        System.Threading.SendOrPostCallback
    
    Private CurrentVersionInternalOperationCompleted As  _
        System.Threading.SendOrPostCallback
    
    Private UpdateSizeInternalOperationCompleted As  _
        System.Threading.SendOrPostCallback
    
    Private GetUpdateFileInternalOperationCompleted As  _
        System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' True once credentials were chosen by a caller or the endpoint was remote at construction;
    ''' false only while the localhost default set in the constructor is still in force.
    ''' </summary>
    Private useDefaultCredentialsSetExplicitly As Boolean
    
    ''' <summary>
    ''' Reads the endpoint from application settings and sets the base Url before deciding on
    ''' credentials, because IsLocalFileSystemWebService inspects that address.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.Url = My.MySettings.Default.PELNETRA_UpdateOnline_UpdateManager
        If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
            ' This assignment goes through the shadowing UseDefaultCredentials property, which
            ' sets the flag to true, so the next line must come after it to mark the choice as
            ' automatic again.
            Me.UseDefaultCredentials = true
            Me.useDefaultCredentialsSetExplicitly = false
        Else
            ' For a remote endpoint the flag is true from the start, so later Url changes never
            ' alter the credential setting on their own.
            Me.useDefaultCredentialsSetExplicitly = true
        End If
    End Sub
    
    ''' <summary>
    ''' Shadows the base Url so that switching away from a localhost endpoint can undo the automatic
    ''' credential choice first.
    ''' </summary>
    Public Overloads Property Url() As String
        Get
            Return MyBase.Url
        End Get
        Set
            ' All three tests must pass: the old address is localhost on port 1024 or above, the
            ' credentials were not set by a caller, and the new address is not such a localhost
            ' one. Example: moving from localhost port 8080 to a remote host on port 80 turns
            ' default credentials off; moving to localhost port 9000 leaves them on.
            If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                        AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                        AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                MyBase.UseDefaultCredentials = false
            End If
            ' Assigned after the check, because the check reads the old address through
            ' MyBase.Url.
            MyBase.Url = value
        End Set
    End Property
    
    ''' <summary>
    ''' Any set, even to the value already in effect, marks the choice as explicit, so the Url
    ''' setter stops changing it.
    ''' </summary>
    Public Overloads Property UseDefaultCredentials() As Boolean
        Get
            Return MyBase.UseDefaultCredentials
        End Get
        Set
            MyBase.UseDefaultCredentials = value
            Me.useDefaultCredentialsSetExplicitly = true
        End Set
    End Property
    
    ''' <summary>
    ''' Completion events are raised only by the matching On...OperationCompleted callbacks, and
    ''' only when at least one handler is attached.
    ''' </summary>
    Public Event ReleaseCompleted As ReleaseCompletedEventHandler
    
    Public Event ReleaseRolloutCompleted As ReleaseRolloutCompletedEventHandler
    
    Public Event GetReleaseFileCompleted As GetReleaseFileCompletedEventHandler
    
    Public Event BetaCompleted As BetaCompletedEventHandler
    
    Public Event GetBetaFileCompleted As GetBetaFileCompletedEventHandler
    
    Public Event CurrentVersionInternalCompleted As CurrentVersionInternalCompletedEventHandler
    
    Public Event UpdateSizeInternalCompleted As UpdateSizeInternalCompletedEventHandler
    
    Public Event GetUpdateFileInternalCompleted As GetUpdateFileInternalCompletedEventHandler
    
    ''' <summary>
    ''' Document style with literal use and wrapped parameters: the arguments become child elements
    ''' of a wrapper element named after the operation, so parameter names and order have to match
    ''' what the service expects.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("net.FenvoNix.Update/Release", RequestNamespace:="net.FenvoNix.Update", ResponseNamespace:="net.FenvoNix.Update", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function Release(ByVal key As Integer) As BaseUpdateItem
        ' Invoke blocks until the reply arrives and throws on a SOAP fault or transport error;
        ' element 0 of the returned array is the operation's return value.
        Dim results() As Object = Me.Invoke("Release", New Object() {key})
        Return CType(results(0),BaseUpdateItem)
    End Function
    
    ''' <summary>
    ''' Passes Nothing as the user state, so a call started this way cannot be told apart from other
    ''' Nothing-state calls when its event fires or when it is cancelled.
    ''' </summary>
    Public Overloads Sub ReleaseAsync(ByVal key As Integer)
        Me.ReleaseAsync(key, Nothing)
    End Sub
    
    Public Overloads Sub ReleaseAsync(ByVal key As Integer, ByVal userState As Object)
        ' Lazy creation of the callback; the same delegate is handed to every later ReleaseAsync
        ' call.
        If (Me.ReleaseOperationCompleted Is Nothing) Then
            Me.ReleaseOperationCompleted = AddressOf Me.OnReleaseOperationCompleted
        End If
        ' Returns at once; the user state goes along with the call and comes back in the event
        ' arguments, and CancelAsync uses it to pick the call to cancel.
        Me.InvokeAsync("Release", New Object() {key}, Me.ReleaseOperationCompleted, userState)
    End Sub
    
    Private Sub OnReleaseOperationCompleted(ByVal arg As Object)
        ' ReleaseCompletedEvent is the hidden field behind the ReleaseCompleted event; when no
        ' handler is attached the result is dropped without error.
        If (Not (Me.ReleaseCompletedEvent) Is Nothing) Then
            ' The object passed to the callback by InvokeAsync is an InvokeCompletedEventArgs
            ' carrying results, error, cancel flag and user state, and all four are passed on
            ' unchanged.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ReleaseCompleted(Me, New ReleaseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same flow as Release with a second string argument sent beside the key; the reply is
    ''' deserialized into a BaseUpdateItem the same way.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("net.FenvoNix.Update/ReleaseRollout", RequestNamespace:="net.FenvoNix.Update", ResponseNamespace:="net.FenvoNix.Update", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReleaseRollout(ByVal key As Integer, ByVal currentVersionString As String) As BaseUpdateItem
        Dim results() As Object = Me.Invoke("ReleaseRollout", New Object() {key, currentVersionString})
        Return CType(results(0),BaseUpdateItem)
    End Function
    
    Public Overloads Sub ReleaseRolloutAsync(ByVal key As Integer, ByVal currentVersionString As String)
        Me.ReleaseRolloutAsync(key, currentVersionString, Nothing)
    End Sub
    
    Public Overloads Sub ReleaseRolloutAsync(ByVal key As Integer, ByVal currentVersionString As String, ByVal userState As Object)
        If (Me.ReleaseRolloutOperationCompleted Is Nothing) Then
            Me.ReleaseRolloutOperationCompleted = AddressOf Me.OnReleaseRolloutOperationCompleted
        End If
        Me.InvokeAsync("ReleaseRollout", New Object() {key, currentVersionString}, Me.ReleaseRolloutOperationCompleted, userState)
    End Sub
    
    Private Sub OnReleaseRolloutOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReleaseRolloutCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ReleaseRolloutCompleted(Me, New ReleaseRolloutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The service's base64Binary element is decoded into the returned Byte array. readFrom and
    ''' length are sent unchanged, with no range check on the client side.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("net.FenvoNix.Update/GetReleaseFile", RequestNamespace:="net.FenvoNix.Update", ResponseNamespace:="net.FenvoNix.Update", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetReleaseFile(ByVal key As Integer, ByVal readFrom As Integer, ByVal length As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
        Dim results() As Object = Me.Invoke("GetReleaseFile", New Object() {key, readFrom, length})
        Return CType(results(0),Byte())
    End Function
    
    Public Overloads Sub GetReleaseFileAsync(ByVal key As Integer, ByVal readFrom As Integer, ByVal length As Integer)
        Me.GetReleaseFileAsync(key, readFrom, length, Nothing)
    End Sub
    
    Public Overloads Sub GetReleaseFileAsync(ByVal key As Integer, ByVal readFrom As Integer, ByVal length As Integer, ByVal userState As Object)
        If (Me.GetReleaseFileOperationCompleted Is Nothing) Then
            Me.GetReleaseFileOperationCompleted = AddressOf Me.OnGetReleaseFileOperationCompleted
        End If
        ' The three integers are boxed into the argument array in the order the service's wrapper
        ' element expects.
        Me.InvokeAsync("GetReleaseFile", New Object() {key, readFrom, length}, Me.GetReleaseFileOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetReleaseFileOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetReleaseFileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetReleaseFileCompleted(Me, New GetReleaseFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same pattern as Release under the Beta action name, returning a BaseUpdateItem.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("net.FenvoNix.Update/Beta", RequestNamespace:="net.FenvoNix.Update", ResponseNamespace:="net.FenvoNix.Update", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function Beta(ByVal key As Integer) As BaseUpdateItem
        Dim results() As Object = Me.Invoke("Beta", New Object() {key})
        Return CType(results(0),BaseUpdateItem)
    End Function
    
    Public Overloads Sub BetaAsync(ByVal key As Integer)
        Me.BetaAsync(key, Nothing)
    End Sub
    
    Public Overloads Sub BetaAsync(ByVal key As Integer, ByVal userState As Object)
        If (Me.BetaOperationCompleted Is Nothing) Then
            Me.BetaOperationCompleted = AddressOf Me.OnBetaOperationCompleted
        End If
        Me.InvokeAsync("Beta", New Object() {key}, Me.BetaOperationCompleted, userState)
    End Sub
    
    Private Sub OnBetaOperationCompleted(ByVal arg As Object)
        If (Not (Me.BetaCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent BetaCompleted(Me, New BetaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same pattern as GetReleaseFile under the GetBetaFile action name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("net.FenvoNix.Update/GetBetaFile", RequestNamespace:="net.FenvoNix.Update", ResponseNamespace:="net.FenvoNix.Update", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetBetaFile(ByVal key As Integer, ByVal readFrom As Integer, ByVal length As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
        Dim results() As Object = Me.Invoke("GetBetaFile", New Object() {key, readFrom, length})
        Return CType(results(0),Byte())
    End Function
    
    Public Overloads Sub GetBetaFileAsync(ByVal key As Integer, ByVal readFrom As Integer, ByVal length As Integer)
        Me.GetBetaFileAsync(key, readFrom, length, Nothing)
    End Sub
    
    Public Overloads Sub GetBetaFileAsync(ByVal key As Integer, ByVal readFrom As Integer, ByVal length As Integer, ByVal userState As Object)
        If (Me.GetBetaFileOperationCompleted Is Nothing) Then
            Me.GetBetaFileOperationCompleted = AddressOf Me.OnGetBetaFileOperationCompleted
        End If
        Me.InvokeAsync("GetBetaFile", New Object() {key, readFrom, length}, Me.GetBetaFileOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetBetaFileOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetBetaFileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetBetaFileCompleted(Me, New GetBetaFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Username and password travel as plain string parameters inside the SOAP body, separate from
    ''' any Credentials set on the protocol object; the reply is a single string.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("net.FenvoNix.Update/CurrentVersionInternal", RequestNamespace:="net.FenvoNix.Update", ResponseNamespace:="net.FenvoNix.Update", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CurrentVersionInternal(ByVal key As String, ByVal username As String, ByVal password As String) As String
        Dim results() As Object = Me.Invoke("CurrentVersionInternal", New Object() {key, username, password})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub CurrentVersionInternalAsync(ByVal key As String, ByVal username As String, ByVal password As String)
        Me.CurrentVersionInternalAsync(key, username, password, Nothing)
    End Sub
    
    Public Overloads Sub CurrentVersionInternalAsync(ByVal key As String, ByVal username As String, ByVal password As String, ByVal userState As Object)
        If (Me.CurrentVersionInternalOperationCompleted Is Nothing) Then
            Me.CurrentVersionInternalOperationCompleted = AddressOf Me.OnCurrentVersionInternalOperationCompleted
        End If
        Me.InvokeAsync("CurrentVersionInternal", New Object() {key, username, password}, Me.CurrentVersionInternalOperationCompleted, userState)
    End Sub
    
    Private Sub OnCurrentVersionInternalOperationCompleted(ByVal arg As Object)
        If (Not (Me.CurrentVersionInternalCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CurrentVersionInternalCompleted(Me, New CurrentVersionInternalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The integer reply is unboxed from element 0 of the results array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("net.FenvoNix.Update/UpdateSizeInternal", RequestNamespace:="net.FenvoNix.Update", ResponseNamespace:="net.FenvoNix.Update", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdateSizeInternal(ByVal key As String) As Integer
        Dim results() As Object = Me.Invoke("UpdateSizeInternal", New Object() {key})
        Return CType(results(0),Integer)
    End Function
    
    Public Overloads Sub UpdateSizeInternalAsync(ByVal key As String)
        Me.UpdateSizeInternalAsync(key, Nothing)
    End Sub
    
    Public Overloads Sub UpdateSizeInternalAsync(ByVal key As String, ByVal userState As Object)
        If (Me.UpdateSizeInternalOperationCompleted Is Nothing) Then
            Me.UpdateSizeInternalOperationCompleted = AddressOf Me.OnUpdateSizeInternalOperationCompleted
        End If
        Me.InvokeAsync("UpdateSizeInternal", New Object() {key}, Me.UpdateSizeInternalOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateSizeInternalOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateSizeInternalCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateSizeInternalCompleted(Me, New UpdateSizeInternalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Combines the string-credential parameters of CurrentVersionInternal with the readFrom and
    ''' length range of the file methods; five arguments in that order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("net.FenvoNix.Update/GetUpdateFileInternal", RequestNamespace:="net.FenvoNix.Update", ResponseNamespace:="net.FenvoNix.Update", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUpdateFileInternal(ByVal key As String, ByVal username As String, ByVal password As String, ByVal readFrom As Integer, ByVal length As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
        Dim results() As Object = Me.Invoke("GetUpdateFileInternal", New Object() {key, username, password, readFrom, length})
        Return CType(results(0),Byte())
    End Function
    
    Public Overloads Sub GetUpdateFileInternalAsync(ByVal key As String, ByVal username As String, ByVal password As String, ByVal readFrom As Integer, ByVal length As Integer)
        Me.GetUpdateFileInternalAsync(key, username, password, readFrom, length, Nothing)
    End Sub
    
    Public Overloads Sub GetUpdateFileInternalAsync(ByVal key As String, ByVal username As String, ByVal password As String, ByVal readFrom As Integer, ByVal length As Integer, ByVal userState As Object)
        If (Me.GetUpdateFileInternalOperationCompleted Is Nothing) Then
            Me.GetUpdateFileInternalOperationCompleted = AddressOf Me.OnGetUpdateFileInternalOperationCompleted
        End If
        Me.InvokeAsync("GetUpdateFileInternal", New Object() {key, username, password, readFrom, length}, Me.GetUpdateFileInternalOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetUpdateFileInternalOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetUpdateFileInternalCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetUpdateFileInternalCompleted(Me, New GetUpdateFileInternalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Forwards to the base class, which cancels a pending Async call whose user state matches; the
    ''' cancelled call's event then reports Cancelled as true.
    ''' </summary>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        MyBase.CancelAsync(userState)
    End Sub
    
    Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
        ' Nothing or the String.Empty instance counts as not local, so the Uri constructor below
        ' is not reached for those.
        If ((url Is Nothing)  _
                    OrElse (url Is String.Empty)) Then
            Return false
        End If
        ' A relative or malformed address makes the Uri constructor throw, and that exception
        ' leaves the constructor or Url setter that called this.
        Dim wsUri As System.Uri = New System.Uri(url)
        If ((wsUri.Port >= 1024)  _
                    AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
            Return true
        End If
        Return false
    End Function
End Class

''' <summary>
''' Data object filled by the XML serializer from the service reply; elements missing from the reply
''' leave Version and Hash as Nothing and FileSize as 0.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="net.FenvoNix.Update")>  _
Public Class BaseUpdateItem
    
    Private versionField As String
    
    ''' <summary>
    ''' Long, unlike the Integer from UpdateSizeInternal and the Integer readFrom and length of the
    ''' file methods.
    ''' </summary>
    Private fileSizeField As Long
    
    Private hashField As String
    
    Public Property Version() As String
        Get
            Return Me.versionField
        End Get
        Set
            Me.versionField = value
        End Set
    End Property
    
    Public Property FileSize() As Long
        Get
            Return Me.fileSizeField
        End Get
        Set
            Me.fileSizeField = value
        End Set
    End Property
    
    Public Property Hash() As String
        Get
            Return Me.hashField
        End Get
        Set
            Me.hashField = value
        End Set
    End Property
End Class

''' <summary>
''' Holds the raw results array from an async Release call; Result reads from it only after the base
''' class confirms the call neither failed nor was cancelled.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReleaseCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so these arguments are built only by the client's completion callback and not by
    ''' outside code.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As BaseUpdateItem
        Get
            ' Throws if the call ended in an error, wrapping that error, or if it was cancelled;
            ' in those cases the results array is not read.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),BaseUpdateItem)
        End Get
    End Property
End Class

''' <summary>
''' Same shape as ReleaseCompletedEventArgs, for ReleaseRollout replies.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReleaseRolloutCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As BaseUpdateItem
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),BaseUpdateItem)
        End Get
    End Property
End Class

''' <summary>
''' Same shape again, but Result is the decoded byte range returned by GetReleaseFile.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetReleaseFileCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Byte()
        Get
            Me.RaiseExceptionIfNecessary
            ' The array from the results is returned as stored, not copied, so changes made by one
            ' handler are seen by any other handler reading Result.
            Return CType(Me.results(0),Byte())
        End Get
    End Property
End Class
