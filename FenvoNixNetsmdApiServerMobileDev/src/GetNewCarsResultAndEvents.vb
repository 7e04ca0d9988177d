' Carries the data for the asynchronous calls of a SOAP web service client. GetNewCarsResult is a
' serializable record whose public properties XmlSerializer maps to XML elements in the service's
' namespace. Each CompletedEventArgs class carries the outcome of one finished call to handlers of
' its matching delegate: whoever completes the call builds it from the raw results array, any
' exception, the cancel flag and the user state. A handler then reads Result, which first rethrows
' a failure or cancellation and only then casts the first array element. Calls with no return
' value use delegates that take plain AsyncCompletedEventArgs.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Partial Public Class GetNewCarsResult
    Inherits Object
    
    ''' <summary>
    ''' Backing store for Cars; it stays Nothing until the setter or deserialization assigns an
    ''' array, so readers must allow for a missing list as well as an empty one.
    ''' </summary>
    Private carsField() As String
    
    ''' <summary>
    ''' Nothing until assigned, so code that reads User must check it before using its members.
    ''' </summary>
    Private userField As UserInfo
    
    ''' <summary>
    ''' DateTime is a value type, so an unset CurrentDate reads as DateTime.MinValue, not Nothing.
    ''' </summary>
    Private currentDateField As DateTime
    
    ''' <summary>
    ''' Defaults to False when the property is never set or when the deserialized data leaves it
    ''' out.
    ''' </summary>
    Private otherClientOnlineField As Boolean
    
    ''' <summary>
    ''' Nothing and an empty string are both possible values, and nothing here tells them apart.
    ''' </summary>
    Private deviceTokenField As String
    
    '''<remarks/>
    Public Property Cars() As String()
        Get
            ' Each getter and setter only reads or writes its backing field, with no validation;
            ' XmlSerializer uses this public pair to write and to fill the Cars element.
            Return Me.carsField
        End Get
        Set
            ' Stores the caller's array reference itself, so later changes to that array also show
            ' through Cars.
            Me.carsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property User() As UserInfo
        Get
            Return Me.userField
        End Get
        Set
            ' Accepts Nothing without any check.
            Me.userField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property CurrentDate() As DateTime
        Get
            Return Me.currentDateField
        End Get
        Set
            ' Stored unchanged, including its Kind, so any time-zone meaning comes from whoever
            ' sets the value.
            Me.currentDateField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property OtherClientOnline() As Boolean
        Get
            Return Me.otherClientOnlineField
        End Get
        Set
            Me.otherClientOnlineField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DeviceToken() As String
        Get
            Return Me.deviceTokenField
        End Get
        Set
            Me.deviceTokenField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
Public Delegate Sub CheckLoginDataWitchDesktopAccessCompletedEventHandler(ByVal sender As Object, ByVal e As CheckLoginDataWitchDesktopAccessCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class CheckLoginDataWitchDesktopAccessCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Raw return values of the finished call; Result only ever reads element 0.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so only code in the same assembly can build these args; the base constructor keeps
    ''' the exception, the cancel flag and the user state, which it exposes as Error, Cancelled and
    ''' UserState.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' The array is kept as passed and its length is never checked, so a Nothing or empty array
        ' only fails later, when Result indexes it.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As UserInfo
        Get
            ' Throws a TargetInvocationException wrapping Error if the call failed, otherwise an
            ' InvalidOperationException if it was cancelled, so no value is ever read from a
            ' failed or cancelled call.
            Me.RaiseExceptionIfNecessary
            ' A reference cast of element 0: Nothing stays Nothing, and an object of any other
            ' type throws InvalidCastException.
            Return CType(Me.results(0),UserInfo)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
Public Delegate Sub RegistrierenCompletedEventHandler(ByVal sender As Object, ByVal e As RegistrierenCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class RegistrierenCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Same shape as the other args classes here; only the type that Result returns differs.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As EnumRegResult
        Get
            ' Reading Result after a cancelled or failed registration call throws instead of
            ' returning a status.
            Me.RaiseExceptionIfNecessary
            ' Element 0 becomes an EnumRegResult; its first member, Unknown, has the value 0, so a
            ' zero result maps to Unknown.
            Return CType(Me.results(0),EnumRegResult)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
Public Delegate Sub CheckPaymentTokenCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
Public Delegate Sub CleanUpCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Public Enum EnumRegResult
    
    '''<remarks/>
    Unknown
    
    '''<remarks/>
    OK
    
    '''<remarks/>
    AlreadyExist
    
    '''<remarks/>
    AlreadyRegistered
    
    '''<remarks/>
    EmailAddressError
    
    '''<remarks/>
    PasswordError
    
    '''<remarks/>
    DeviceIDError
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
Public Delegate Sub GetNewCars_SCompletedEventHandler(ByVal sender As Object, ByVal e As GetNewCars_SCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetNewCars_SCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 holds a GetNewCarsResult record as defined at the top of this file.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As GetNewCarsResult
        Get
            ' As in every Result getter here, the error and cancel check must come first, because
            ' a failed call may leave the results array Nothing.
            Me.RaiseExceptionIfNecessary
            ' Returns the very instance stored in the array, so Cars, User and the other
            ' properties are read from it unchanged.
            Return CType(Me.results(0),GetNewCarsResult)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
Public Delegate Sub GetFoundCars_SCompletedEventHandler(ByVal sender As Object, ByVal e As GetFoundCars_SCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetFoundCars_SCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the single string array that the call returned, in slot 0.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String()
        Get
            ' Throws on error or cancellation before the array is touched.
            Me.RaiseExceptionIfNecessary
            ' If element 0 is Nothing, the handler receives Nothing rather than a zero-length
            ' array.
            Return CType(Me.results(0),String())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
Public Delegate Sub GetParkedCars_SCompletedEventHandler(ByVal sender As Object, ByVal e As GetParkedCars_SCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetParkedCars_SCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Same layout as in GetFoundCars_SCompletedEventArgs: one-element results array, string array
    ''' in slot 0.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String()
        Get
            Me.RaiseExceptionIfNecessary
            ' Handlers must treat a Nothing array apart from an empty one, exactly as with the
            ' found-cars result.
            Return CType(Me.results(0),String())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
Public Delegate Sub GetAllFilterItems_SCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllFilterItems_SCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetAllFilterItems_SCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Raw results; slot 0 is expected to be a string array.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String()
        Get
            Me.RaiseExceptionIfNecessary
            ' Casts element 0 to String(); a stored object of any other type throws
            ' InvalidCastException here.
            Return CType(Me.results(0),String())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
Public Delegate Sub AddFilterItem_SCompletedEventHandler(ByVal sender As Object, ByVal e As AddFilterItem_SCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class AddFilterItem_SCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Slot 0 holds the call's numeric return value, boxed as Object.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Long
        Get
            ' Must run before the conversion, or a failed call's missing results would surface as
            ' a confusing conversion error.
            Me.RaiseExceptionIfNecessary
            ' With Option Strict Off this CType uses the runtime conversion helpers, so a Nothing
            ' element yields 0 and a numeric string such as "42" becomes 42 rather than throwing.
            Return CType(Me.results(0),Long)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
Public Delegate Sub UpdateFilterItem_SCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetDebugBBCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' The delegate that uses this class is declared after it; declaration order does not matter in
    ''' Visual Basic.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String()
        Get
            Me.RaiseExceptionIfNecessary
            ' Same string-array cast as the other list results; Nothing passes through unchanged.
            Return CType(Me.results(0),String())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
Public Delegate Sub GetDebugBBCompletedEventHandler(ByVal sender As Object, ByVal e As GetDebugBBCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
Public Delegate Sub LogoutCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetUserZipCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Slot 0 holds a single string.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' CType from Object to String goes through the runtime conversion: Nothing stays
            ' Nothing, and a string element is returned as it is.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
Public Delegate Sub GetUserZipCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserZipCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class RegisterAllowedCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Slot 0 holds the Boolean answer of the call, boxed as Object.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' A cancelled call throws here instead of reporting False, so handlers can tell "no
            ' answer" from a negative one.
            Me.RaiseExceptionIfNecessary
            ' The runtime conversion turns a Nothing element into False, so a missing value reads
            ' the same as an explicit False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
Public Delegate Sub RegisterAllowedCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterAllowedCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
Public Delegate Sub SetDeviceTokenForNotificationsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class CheckAppleTransactionReceiptCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Raw results of the call; slot 0 holds a string.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Rethrows the stored failure wrapped in TargetInvocationException; catch that type
            ' and read its InnerException to see the original error.
            Me.RaiseExceptionIfNecessary
            ' Converts element 0 to String; Nothing comes back as Nothing.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
Public Delegate Sub CheckAppleTransactionReceiptCompletedEventHandler(ByVal sender As Object, ByVal e As CheckAppleTransactionReceiptCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class TestHashLoginCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Raw results; only slot 0 is read.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Same ordering rule as every Result getter: check first, then read the array.
            Me.RaiseExceptionIfNecessary
            ' Returns the string in slot 0 unchanged, or Nothing if the slot is empty.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
Public Delegate Sub TestHashLoginCompletedEventHandler(ByVal sender As Object, ByVal e As TestHashLoginCompletedEventArgs)
