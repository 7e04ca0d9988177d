Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace OrderManager
    
    ''' <summary>
    ''' Data object built for System.Xml.Serialization. XmlType places it in the namespace named
    ''' there, and each public property name becomes an element name, so renaming a property or
    ''' changing that namespace changes the XML exchanged with the service. The setters store
    ''' whatever they get without checks, so empty strings and out-of-range numbers pass through
    ''' unchanged. Any validation has to happen before the object is sent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class OrderNewCustomerItem
        
        ''' <summary>
        ''' Boolean and Long fields are value types, so they are always serialized. An unset
        ''' Gewerblich goes out as false and an unset KundenID as 0. String properties left as
        ''' Nothing are omitted instead.
        ''' </summary>
        Private gewerblichField As Boolean
        
        ''' <summary>
        ''' An empty string is not treated like Nothing here: it still produces an empty element in
        ''' the XML.
        ''' </summary>
        Private firmennameField As String
        
        ''' <summary>
        ''' Name and Vorname are separate strings, and nothing in this type joins or splits them.
        ''' </summary>
        Private nameField As String
        
        Private vornameField As String
        
        Private strasseField As String
        
        ''' <summary>
        ''' Held as a String, so a value with leading zeros such as "01234" keeps all five
        ''' characters instead of becoming the number 1234.
        ''' </summary>
        Private plzField As String
        
        Private ortField As String
        
        Private landField As String
        
        Private telefonField As String
        
        ''' <summary>
        ''' No format check is made on this or on Telefon, so any string is stored and sent as
        ''' given.
        ''' </summary>
        Private emailField As String
        
        ''' <summary>
        ''' KundenID is a Long, so the service can send identifiers beyond the Integer range without
        ''' an overflow here.
        ''' </summary>
        Private kundenIDField As Long
        
        ''' <summary>
        ''' Free text. The serializer escapes reserved characters such as &amp; and &lt; on write,
        ''' so they do not break the surrounding XML.
        ''' </summary>
        Private commentField As String
        
        ''' <summary>
        ''' Independent of EnumCustomerType: nothing in this code maps this flag to or from the enum
        ''' members Privat and Gewerblich.
        ''' </summary>
        Public Property Gewerblich() As Boolean
            Get
                Return Me.gewerblichField
            End Get
            Set
                Me.gewerblichField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Firmenname can be set whether Gewerblich is true or false, because the two are not tied
        ''' together anywhere in this type.
        ''' </summary>
        Public Property Firmenname() As String
            Get
                Return Me.firmennameField
            End Get
            Set
                Me.firmennameField = value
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
        
        ''' <summary>
        ''' Land is a plain string rather than an enum, so any text is accepted.
        ''' </summary>
        Public Property Land() As String
            Get
                Return Me.landField
            End Get
            Set
                Me.landField = value
            End Set
        End Property
        
        Public Property Telefon() As String
            Get
                Return Me.telefonField
            End Get
            Set
                Me.telefonField = value
            End Set
        End Property
        
        Public Property Email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any Long is accepted, including 0 and negative values. Because 0 is also what an unset
        ''' KundenID holds, a caller that reads 0 cannot tell whether it was ever set.
        ''' </summary>
        Public Property KundenID() As Long
            Get
                Return Me.kundenIDField
            End Get
            Set
                Me.kundenIDField = value
            End Set
        End Property
        
        Public Property Comment() As String
            Get
                Return Me.commentField
            End Get
            Set
                Me.commentField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Count is a Decimal, so fractional quantities such as 2.5 round-trip without binary rounding.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class LastOrderPositionItem
        
        ''' <summary>
        ''' Nothing here means the element was either absent from the XML or never set.
        ''' </summary>
        Private textField As String
        
        Private countField As Decimal
        
        Public Property Text() As String
            Get
                Return Me.textField
            End Get
            Set
                Me.textField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No range check is made, so 0 and negative counts are stored and sent like any other
        ''' Decimal.
        ''' </summary>
        Public Property Count() As Decimal
            Get
                Return Me.countField
            End Get
            Set
                Me.countField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' LastOrderItem describes one past order. Positions starts as Nothing and the setter accepts
    ''' Nothing, so check it before iterating.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class LastOrderItem
        
        ''' <summary>
        ''' By default XmlSerializer writes this array as one wrapper element with a child for each
        ''' entry.
        ''' </summary>
        Private positionsField() As LastOrderPositionItem
        
        ''' <summary>
        ''' Decimal keeps amounts such as 19.99 exact through serialization, with no floating-point
        ''' drift in the cents.
        ''' </summary>
        Private totalPriceField As Decimal
        
        ''' <summary>
        ''' OrderDate is a value type. If the response carries no date, it keeps Date.MinValue
        ''' rather than Nothing.
        ''' </summary>
        Private orderDateField As Date
        
        Private paidField As Boolean
        
        ''' <summary>
        ''' The getter returns the stored array itself, not a copy, so changing an element through
        ''' the returned array also changes this order.
        ''' </summary>
        Public Property Positions() As LastOrderPositionItem()
            Get
                Return Me.positionsField
            End Get
            Set
                Me.positionsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Positions carry only Text and Count, with no amount, so TotalPrice is the only price on
        ''' the order. Nothing here computes it from the positions.
        ''' </summary>
        Public Property TotalPrice() As Decimal
            Get
                Return Me.totalPriceField
            End Get
            Set
                Me.totalPriceField = value
            End Set
        End Property
        
        Public Property OrderDate() As Date
            Get
                Return Me.orderDateField
            End Get
            Set
                Me.orderDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Defaults to false, so an order read from XML that lacks this element looks unpaid.
        ''' </summary>
        Public Property Paid() As Boolean
            Get
                Return Me.paidField
            End Get
            Set
                Me.paidField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Items starts as Nothing, so a category read from a response may have no item array at all.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class OrderItemKategory
        
        Private idField As Long
        
        Private kategoryTextField As String
        
        ''' <summary>
        ''' Each OrderItem also carries its own KategoryID besides being nested here, and nothing
        ''' checks that the two agree.
        ''' </summary>
        Private itemsField() As OrderItem
        
        ''' <summary>
        ''' Holds 0 when never set, because a Long cannot be Nothing.
        ''' </summary>
        Public Property ID() As Long
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property KategoryText() As String
            Get
                Return Me.kategoryTextField
            End Get
            Set
                Me.kategoryTextField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the stored array reference, so edits made through it change this category.
        ''' Setting Nothing leaves the element out of the XML.
        ''' </summary>
        Public Property Items() As OrderItem()
            Get
                Return Me.itemsField
            End Get
            Set
                Me.itemsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Preis and PreisMonatlich are both Decimal value types. They are always sent, and a price
    ''' that was never set goes out as 0, not as missing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class OrderItem
        
        ''' <summary>
        ''' The four Long identifiers that follow are separate. None is checked against or derived
        ''' from another, and each reads 0 when unset.
        ''' </summary>
        Private idField As Long
        
        Private angebotIDField As Long
        
        Private sectionIDField As Long
        
        Private kategoryIDField As Long
        
        ''' <summary>
        ''' Text and HTMLText are stored separately, and neither is derived from the other.
        ''' </summary>
        Private textField As String
        
        ''' <summary>
        ''' HTMLText is a plain string. The serializer escapes any markup in it, so the markup
        ''' travels as character data rather than as XML elements.
        ''' </summary>
        Private hTMLTextField As String
        
        Private preisField As Decimal
        
        Private preisMonatlichField As Decimal
        
        Private asUsualField As Boolean
        
        Public Property ID() As Long
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property AngebotID() As Long
            Get
                Return Me.angebotIDField
            End Get
            Set
                Me.angebotIDField = value
            End Set
        End Property
        
        Public Property SectionID() As Long
            Get
                Return Me.sectionIDField
            End Get
            Set
                Me.sectionIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Only the number is kept. This type holds no reference to an OrderItemKategory, and
        ''' nothing here checks that the number matches one.
        ''' </summary>
        Public Property KategoryID() As Long
            Get
                Return Me.kategoryIDField
            End Get
            Set
                Me.kategoryIDField = value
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
        
        Public Property HTMLText() As String
            Get
                Return Me.hTMLTextField
            End Get
            Set
                Me.hTMLTextField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Preis and PreisMonatlich are separate amounts. Nothing here adds or compares them, and
        ''' either may be negative.
        ''' </summary>
        Public Property Preis() As Decimal
            Get
                Return Me.preisField
            End Get
            Set
                Me.preisField = value
            End Set
        End Property
        
        Public Property PreisMonatlich() As Decimal
            Get
                Return Me.preisMonatlichField
            End Get
            Set
                Me.preisMonatlichField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A plain flag that is false both when unset and when the element is missing from the XML.
        ''' </summary>
        Public Property AsUsual() As Boolean
            Get
                Return Me.asUsualField
            End Get
            Set
                Me.asUsualField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Unknown is declared first with no explicit value, so it is 0 and is what an unset field or a
    ''' Nothing conversion yields. XmlSerializer writes enum members by name, so renaming Privat or
    ''' Gewerblich changes the text sent, and reading a name not declared here throws.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum EnumCustomerType
        
        Unknown
        
        Privat
        
        Gewerblich
    End Enum
    
    ''' <summary>
    ''' Only Unknown (0) and Ordered (1) exist, so a state name from the service other than these
    ''' two cannot be read into this type. Renaming either member changes its XML text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum EnumOrderState
        
        Unknown
        
        Ordered
    End Enum
    
    ''' <summary>
    ''' Holds the raw results array of a finished asynchronous call. Element 0 is the operation's
    ''' return value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class OrderOnlineAktiveCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results exactly as handed to the constructor, of which Result reads only element 0.
        ''' An empty array would make Result throw IndexOutOfRangeException once the error check has
        ''' passed.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code inside this assembly can build these arguments; callers just
        ''' receive them in the completion event.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps exception, cancelled and userState and exposes them as Error,
            ' Cancelled and UserState, which RaiseExceptionIfNecessary inspects before any result
            ' is read.
            MyBase.New(exception, cancelled, userState)
            ' Keeps the caller's array reference, and nothing is copied.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws InvalidOperationException if the call was cancelled, or
                ' TargetInvocationException wrapping Error if it failed. The line below therefore
                ' reads results only after a successful call.
                Me.RaiseExceptionIfNecessary
                ' Option Strict Off lets CType unbox the Object directly. A Nothing entry becomes
                ' False, not an exception.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as the OrderOnlineAktive arguments: the base class carries the outcome, and
    ''' element 0 of results carries a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class OrderNewCustomerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Result throws if the call failed or was cancelled, so check Error and Cancelled first
        ''' when only the outcome is needed.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' A boxed Boolean unboxes directly. A Nothing entry also gives False, so False
                ' alone does not show whether the service returned a value.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for a finished GetCustomerType call. Result converts element 0 to EnumCustomerType
    ''' after the error check.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCustomerTypeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' CType converts the boxed value to the enum. A Nothing entry becomes the enum member with
        ''' value 0.
        ''' </summary>
        Public ReadOnly Property Result() As EnumCustomerType
            Get
                Me.RaiseExceptionIfNecessary
                ' Because Unknown is the enum's 0 member, a missing value and an explicit Unknown
                ' from the service look the same here.
                Return CType(Me.results(0),EnumCustomerType)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the category array from a finished GetOrderItems call in element 0 of results.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetOrderItemsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The array and each category's Items can be Nothing, so test both before looping.
        ''' </summary>
        Public ReadOnly Property Result() As OrderItemKategory()
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast to the array type passes Nothing through as Nothing, and throws
                ' InvalidCastException if element 0 holds an object of another type.
                Return CType(Me.results(0),OrderItemKategory())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for GetOrderState. Result yields an EnumOrderState after the same cancellation and
    ''' error check as the other argument classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetOrderStateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Same unboxing as GetCustomerType. A Nothing entry yields the EnumOrderState value 0.
        ''' </summary>
        Public ReadOnly Property Result() As EnumOrderState
            Get
                Me.RaiseExceptionIfNecessary
                ' An Unknown sent by the service and a missing entry both come out as Unknown, so
                ' Unknown cannot be taken as proof that the service sent a state.
                Return CType(Me.results(0),EnumOrderState)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Identical in shape to GetOrderStateCompletedEventArgs but a separate type, so each of the
    ''' two handler delegates accepts only its own class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetReOrderStateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As EnumOrderState
            Get
                Me.RaiseExceptionIfNecessary
                ' Converts the same way as GetOrderState, so code that handles EnumOrderState
                ' values can serve both results.
                Return CType(Me.results(0),EnumOrderState)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Wraps a single LastOrderItem in element 0 of results.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetLastOrderCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The returned LastOrderItem can be Nothing, so callers must test it before reading
        ''' TotalPrice or Positions.
        ''' </summary>
        Public ReadOnly Property Result() As LastOrderItem
            Get
                Me.RaiseExceptionIfNecessary
                ' A plain reference cast: every read of Result returns the same LastOrderItem
                ' object, not a copy, so a change made through one read is seen by the next.
                Return CType(Me.results(0),LastOrderItem)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the Date from a finished FirstDateOfTest call in element 0 of results. Date is a
    ''' value type, so Result never returns Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FirstDateOfTestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A Nothing entry converts to Date.MinValue, so compare against that to detect a missing
        ''' date.
        ''' </summary>
        Public ReadOnly Property Result() As Date
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Date)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Boolean outcome of ReOrder, read and guarded the same way as the OrderNewCustomer result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReOrderCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Each completion delegate takes its own argument class, so a handler reads a typed Result
    ''' without casting. A handler for one operation cannot be used where another operation's
    ''' delegate is required.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
    Public Delegate Sub OrderOnlineAktiveCompletedEventHandler(ByVal sender As Object, ByVal e As OrderOnlineAktiveCompletedEventArgs)
    
    ''' <summary>
    ''' Handlers receive OrderNewCustomerCompletedEventArgs, whose Result is the Boolean from that
    ''' call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
    Public Delegate Sub OrderNewCustomerCompletedEventHandler(ByVal sender As Object, ByVal e As OrderNewCustomerCompletedEventArgs)
    
    ''' <summary>
    ''' Handlers should test e.Error and e.Cancelled before e.Result, because reading Result after a
    ''' failure throws instead of returning Unknown.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
    Public Delegate Sub GetCustomerTypeCompletedEventHandler(ByVal sender As Object, ByVal e As GetCustomerTypeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
    Public Delegate Sub GetOrderItemsCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrderItemsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
    Public Delegate Sub GetOrderStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrderStateCompletedEventArgs)
    
    ''' <summary>
    ''' Has the same parameter layout as GetOrderStateCompletedEventHandler but a different argument
    ''' type, so the two are not interchangeable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
    Public Delegate Sub GetReOrderStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetReOrderStateCompletedEventArgs)
    
    ''' <summary>
    ''' Handlers receive the LastOrderItem through e.Result only after the call succeeded. A failed
    ''' or cancelled call throws on that read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
    Public Delegate Sub GetLastOrderCompletedEventHandler(ByVal sender As Object, ByVal e As GetLastOrderCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
    Public Delegate Sub FirstDateOfTestCompletedEventHandler(ByVal sender As Object, ByVal e As FirstDateOfTestCompletedEventArgs)
    
    ''' <summary>
    ''' Handlers read the ReOrder Boolean from e.Result. As with the other Boolean results, a
    ''' Nothing entry in results shows up as False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
    Public Delegate Sub ReOrderCompletedEventHandler(ByVal sender As Object, ByVal e As ReOrderCompletedEventArgs)
End Namespace
