' Defines the data carried by an asynchronous auction web service interface: a points-account
' entry, its entry-type enum, the completion event-argument classes and the matching handler
' delegates. PunkteKontoItem and EnumPunkteKontoEintragType are shaped for XmlSerializer, so their
' public properties and enum member names map directly onto XML elements and text. Each
' CompletedEventArgs class is built from a results array plus the error, cancellation flag and
' user state of one finished call. Its Result property checks for failure first and only then
' casts slot 0 of that array to the call's return type. Each delegate types a handler to one of
' these argument classes.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Auktionator
    
    ''' <summary>
    ''' Every property reads and writes its backing field directly, with no validation.
    ''' XmlSerializer therefore writes one element per public property, named after the property and
    ''' placed in the namespace given by XmlTypeAttribute. SerializableAttribute also allows the
    ''' private fields to be serialized by formatters that work on fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class PunkteKontoItem
        
        ''' <summary>
        ''' Stays at Unknown until set, because an enum field defaults to its zero member.
        ''' </summary>
        Private eintragTypeField As EnumPunkteKontoEintragType
        
        ''' <summary>
        ''' Holds Date.MinValue until set, because Date is a value type.
        ''' </summary>
        Private datumField As Date
        
        ''' <summary>
        ''' Plain Integer, so an unset value reads as 0 and no sign rule is enforced here.
        ''' </summary>
        Private punkteField As Integer
        
        ''' <summary>
        ''' The three nullable fields are paired with IsNullable:=true on their properties. A
        ''' Nothing value is therefore written as an empty element marked xsi:nil="true" instead of
        ''' being left out, and such an element reads back as Nothing.
        ''' </summary>
        Private auktionIDField As System.Nullable(Of Integer)
        
        Private gebotTypField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' The string properties have no IsNullable setting. A Nothing string is therefore omitted
        ''' from the XML, and a missing element leaves the field Nothing after deserialization.
        ''' </summary>
        Private fahrzeugHerstellerField As String
        
        Private fahrzeugModellField As String
        
        ''' <summary>
        ''' Nullable like AuktionID, so a price of Nothing is kept distinct from a price of 0.
        ''' </summary>
        Private fahrzeugPreisField As System.Nullable(Of Integer)
        
        Private fahrzeugKontaktField As String
        
        ''' <summary>
        ''' Stored as a plain string, with no URL parsing or format check.
        ''' </summary>
        Private fahrzeugHttpLinkField As String
        
        '''<remarks/>
        Public Property EintragType() As EnumPunkteKontoEintragType
            Get
                Return Me.eintragTypeField
            End Get
            Set
                Me.eintragTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Datum() As Date
            Get
                Return Me.datumField
            End Get
            Set
                Me.datumField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Punkte() As Integer
            Get
                Return Me.punkteField
            End Get
            Set
                Me.punkteField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property AuktionID() As System.Nullable(Of Integer)
            Get
                Return Me.auktionIDField
            End Get
            Set
                Me.auktionIDField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property GebotTyp() As System.Nullable(Of Integer)
            Get
                Return Me.gebotTypField
            End Get
            Set
                Me.gebotTypField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FahrzeugHersteller() As String
            Get
                Return Me.fahrzeugHerstellerField
            End Get
            Set
                Me.fahrzeugHerstellerField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FahrzeugModell() As String
            Get
                Return Me.fahrzeugModellField
            End Get
            Set
                Me.fahrzeugModellField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property FahrzeugPreis() As System.Nullable(Of Integer)
            Get
                Return Me.fahrzeugPreisField
            End Get
            Set
                Me.fahrzeugPreisField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FahrzeugKontakt() As String
            Get
                Return Me.fahrzeugKontaktField
            End Get
            Set
                Me.fahrzeugKontaktField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FahrzeugHttpLink() As String
            Get
                Return Me.fahrzeugHttpLinkField
            End Get
            Set
                Me.fahrzeugHttpLinkField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' XmlSerializer writes and reads these members by name rather than by number. An incoming
    ''' value that is not one of the three names makes deserialization throw.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum EnumPunkteKontoEintragType
        
        ''' <summary>
        ''' Implicitly 0, then 1 and 2 for the next two members, so it is the value every
        ''' uninitialized field of this type holds.
        ''' </summary>
        Unknown
        
        Gutschrift
        
        Kauf
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SofortKaufCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The array is kept as passed in, not copied. Only index 0 is ever read, and it holds the
        ''' call's return value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in the same assembly can build these arguments. The base
        ''' constructor stores exception, cancelled and userState, which back Error, Cancelled and
        ''' UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As AuktionatorAntwort
            Get
                ' RaiseExceptionIfNecessary throws a TargetInvocationException wrapping Error when
                ' one was stored, or an InvalidOperationException when Cancelled is True. Reading
                ' Result after a failed or cancelled call therefore throws instead of returning a
                ' value.
                Me.RaiseExceptionIfNecessary
                ' CType on Object returns Nothing when slot 0 is Nothing. It throws
                ' InvalidCastException when slot 0 holds another type, and the indexing throws if
                ' results is Nothing or empty.
                Return CType(Me.results(0),AuktionatorAntwort)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GebotCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Same pattern as the other argument classes: the base class keeps the outcome and
            ' this class keeps only the raw results.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As AuktionatorAntwort
            Get
                ' Checked first so that no cast is attempted on a results array from a failed
                ' call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),AuktionatorAntwort)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class KaufNachAblaufCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As AuktionatorAntwort
            Get
                ' With the same check, a handler can test Error and Cancelled itself and read
                ' Result only when both show success.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),AuktionatorAntwort)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AuktionStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As AuktionatorAntwort
            Get
                ' The error check runs on every read of Result, not just the first.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),AuktionatorAntwort)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UserStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As AuktionatorAntwort
            Get
                ' A cancelled call throws here even when results does hold a value.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),AuktionatorAntwort)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PunkteKontoVerlaufCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As PunkteKontoItem()
            Get
                ' This class differs from the others because slot 0 holds an array of entries
                ' rather than a single answer object.
                Me.RaiseExceptionIfNecessary
                ' An array cast, so an empty array comes back as an empty array. A Nothing in slot
                ' 0 comes back as Nothing, so callers must handle both.
                Return CType(Me.results(0),PunkteKontoItem())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ExklusivKaufNachKaufCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As AuktionatorAntwort
            Get
                ' The same failure check comes before the cast in every Result getter here.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),AuktionatorAntwort)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DG_UsersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String()
            Get
                ' After the failure check, slot 0 is expected to hold a string array.
                Me.RaiseExceptionIfNecessary
                ' Each element is whatever string the deserialized response carried, and Nothing
                ' entries are possible.
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Each delegate fixes the handler signature for one completion event, with the raiser as
    ''' sender and the typed argument class as e. A handler can then read Result without casting.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub SofortKaufCompletedEventHandler(ByVal sender As Object, ByVal e As SofortKaufCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub GebotCompletedEventHandler(ByVal sender As Object, ByVal e As GebotCompletedEventArgs)
    
    ''' <summary>
    ''' Pairs with KaufNachAblaufCompletedEventArgs and follows the same sender and e signature as
    ''' the others.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub KaufNachAblaufCompletedEventHandler(ByVal sender As Object, ByVal e As KaufNachAblaufCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub AuktionStatusCompletedEventHandler(ByVal sender As Object, ByVal e As AuktionStatusCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub UserStatusCompletedEventHandler(ByVal sender As Object, ByVal e As UserStatusCompletedEventArgs)
    
    ''' <summary>
    ''' Handlers of this type get an e whose Result is the PunkteKontoItem array, not an
    ''' AuktionatorAntwort.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub PunkteKontoVerlaufCompletedEventHandler(ByVal sender As Object, ByVal e As PunkteKontoVerlaufCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub ExklusivKaufNachKaufCompletedEventHandler(ByVal sender As Object, ByVal e As ExklusivKaufNachKaufCompletedEventArgs)
    
    ''' <summary>
    ''' Handlers of this type get an e whose Result is a String array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub DG_UsersCompletedEventHandler(ByVal sender As Object, ByVal e As DG_UsersCompletedEventArgs)
End Namespace
