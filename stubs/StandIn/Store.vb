' Part of the stand-in for the FenvoNix back end (not the real service): the accounts, orders and
' registrations the services share, kept in memory, and the starting data under data/.
Imports System.IO
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports FenvoNix.Net.Api.OrderManager
Imports FenvoNix.Net.Api.Registrieren

Public Class Account
    Public Password As String
    Public Number As Integer
    Public Created As Date
End Class

Public Class Order
    Public Account As String
    Public Data As OrderNewCustomerItem
    Public Item As OrderItem
    Public Datum As Date
    Public ReOrder As Boolean
    Public Printed As Boolean
End Class

Public Class Store

    Public ReadOnly DataDir As String
    Public ReadOnly Accounts As New Dictionary(Of String, Account)()

    ''' <summary>The address data given to Registriere, by Email.</summary>
    Public ReadOnly Registrations As New Dictionary(Of String, UserItem)()

    ''' <summary>All orders, oldest first. Nothing is ever paid here.</summary>
    Public ReadOnly Orders As New List(Of Order)()

    Public Sub New(dataDir As String)
        Me.DataDir = dataDir
    End Sub

    Public Function AddAccount(name As String, password As String) As Account
        Dim account As New Account With {.Password = password, .Number = Accounts.Count + 1, .Created = Date.Now}
        Accounts.Add(name, account)
        Return account
    End Function

    ''' <summary>The account of this user name and password; a fault when the pair matches none.</summary>
    Public Function Login(name As String, password As String) As Account
        Dim account As Account = Nothing
        If name Is Nothing OrElse Not Accounts.TryGetValue(name, account) OrElse account.Password <> password Then
            Throw Refusal("Unknown user name or wrong password")
        End If
        Return account
    End Function

    Public Shared Function Refusal(message As String) As SoapException
        Return New SoapException(message, SoapException.ClientFaultCode)
    End Function

    Public Function File(name As String) As String
        Return Path.Combine(DataDir, name)
    End Function

    ''' <summary>Reads a data file written as XML in the namespace of the part's own type.</summary>
    Public Function ReadXml(Of T)(name As String) As T
        Dim item = If(GetType(T).IsArray, GetType(T).GetElementType(), GetType(T))
        Dim ns = CType(Attribute.GetCustomAttribute(item, GetType(XmlTypeAttribute)), XmlTypeAttribute).Namespace
        Using reader = System.IO.File.OpenRead(File(name))
            Return CType(New XmlSerializer(GetType(T), ns).Deserialize(reader), T)
        End Using
    End Function
End Class
