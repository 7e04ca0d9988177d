' Carries the outcome of asynchronous web service calls to the handlers that subscribe to their
' completion events. Each completion class keeps the raw results array handed over when its call
' finishes, along with the error, cancellation flag and caller state that the base class stores.
' Reading Result first lets the base class throw if the call failed or was cancelled, and only
' then converts the first array element to the type that call returns. The delegates fix the
' signature each completion event is raised with.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' The debugger steps over this class's members, and design tools open it as code rather than in a
''' visual designer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class BetaCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the call's return values in order; Result reads only the element at index 0.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend keeps creation inside this assembly. The array is stored as given, so a Nothing or
    ''' empty array surfaces only later, as an exception when Result reads index 0.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As BaseUpdateItem
        Get
            ' If an error was recorded, this throws a TargetInvocationException wrapping it;
            ' otherwise, if the call was cancelled, it throws an InvalidOperationException. A
            ' failed or cancelled call therefore never yields a value.
            Me.RaiseExceptionIfNecessary
            ' Nothing at index 0 comes back as Nothing, while an object of another type throws
            ' InvalidCastException here.
            Return CType(Me.results(0),BaseUpdateItem)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetBetaFileCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Byte()
        Get
            Me.RaiseExceptionIfNecessary
            ' The same array reference is returned, not a copy, so changes one handler makes are
            ' seen by any other handler reading this event.
            Return CType(Me.results(0),Byte())
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CurrentVersionInternalCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Nothing at index 0 is returned as Nothing rather than as an empty string.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UpdateSizeInternalCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' The boxed value is unboxed here, and Nothing converts to 0, so a Nothing result
            ' reads the same as a real zero.
            Return CType(Me.results(0),Integer)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetUpdateFileInternalCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Byte()
        Get
            Me.RaiseExceptionIfNecessary
            ' Follows the same path as the other byte array result: raise on failure, then return
            ' the array at index 0 as received.
            Return CType(Me.results(0),Byte())
        End Get
    End Property
End Class

''' <summary>
''' Subscribers receive the sending object and the completion arguments, and must check Error or
''' Cancelled, or catch the exception, before reading Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub GetReleaseFileCompletedEventHandler(ByVal sender As Object, ByVal e As GetReleaseFileCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub GetBetaFileCompletedEventHandler(ByVal sender As Object, ByVal e As GetBetaFileCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub CurrentVersionInternalCompletedEventHandler(ByVal sender As Object, ByVal e As CurrentVersionInternalCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub UpdateSizeInternalCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateSizeInternalCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub GetUpdateFileInternalCompletedEventHandler(ByVal sender As Object, ByVal e As GetUpdateFileInternalCompletedEventArgs)

''' <summary>
''' Handlers of this event get their BaseUpdateItem through BetaCompletedEventArgs.Result, which
''' throws if the call failed.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub BetaCompletedEventHandler(ByVal sender As Object, ByVal e As BetaCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub ReleaseRolloutCompletedEventHandler(ByVal sender As Object, ByVal e As ReleaseRolloutCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub ReleaseCompletedEventHandler(ByVal sender As Object, ByVal e As ReleaseCompletedEventArgs)
