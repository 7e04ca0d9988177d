' Part of the stand-in for the FenvoNix back end (not the real service): client and company
' information and the car list, answered from the files in data/.
Imports System.IO
Imports FenvoNix.Net.Api.CCManager
Imports FenvoNix.Net.Api.CompanyInfo

Public Class ClientInfo

    Private ReadOnly store As Store

    Public Sub New(store As Store)
        Me.store = store
    End Sub

    Public Function ClientMinimalVersion() As String
        Return File.ReadAllText(store.File("ClientMinimalVersion.txt")).Trim()
    End Function
End Class

Public Class CompanyInfo

    Private ReadOnly store As Store

    Public Sub New(store As Store)
        Me.store = store
    End Sub

    Public Function Info() As CompanyInfoItem
        Return store.ReadXml(Of CompanyInfoItem)("CompanyInfo.xml")
    End Function

    Public Function BankData() As BankDataItem
        Return store.ReadXml(Of BankDataItem)("BankData.xml")
    End Function
End Class

Public Class CCManager

    Private ReadOnly cars As String()

    Public Sub New(store As Store)
        cars = File.ReadAllLines(store.File("Cars.txt")).Where(Function(l) l.Trim() <> "").ToArray()
    End Sub

    ''' <summary>The cars containing every string of f, matches from..to-1; hh is not used.</summary>
    Public Function GetCars(f As String(), hh As Integer, from As Integer, [to] As Integer) As CCResponse
        Dim matches = cars.Where(Function(c) If(f, {}).All(Function(s) c.Contains(s))).ToArray()
        Return New CCResponse With {.Cars = matches.Skip(from).Take([to] - from).ToArray(), .FromNumber = from, .Count = matches.Length}
    End Function
End Class
