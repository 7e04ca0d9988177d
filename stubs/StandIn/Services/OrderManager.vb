' Part of the stand-in for the FenvoNix back end (not the real service): orders from the
' catalogue in data/. Billing is a stand-in too: nothing is ever paid here.
Imports FenvoNix.Net.Api.OrderManager

Public Class OrderManager

    Private ReadOnly store As Store
    Private ReadOnly catalogue As OrderItemKategory()

    Public Sub New(store As Store)
        Me.store = store
        catalogue = store.ReadXml(Of OrderItemKategory())("OrderItems.xml")
    End Sub

    Private Function LastOrder(username As String) As Order
        Return store.Orders.LastOrDefault(Function(o) o.Account = username)
    End Function

    Public Function GetOrderItems() As OrderItemKategory()
        Return catalogue
    End Function

    Public Function OrderNewCustomer(order As OrderNewCustomerItem, item As OrderItem, username As String, password As String, mNumber As String, hash As String) As Boolean
        If store.Accounts.ContainsKey(username) Then store.Login(username, password)
        Dim found = catalogue.SelectMany(Function(k) If(k.Items, {})).FirstOrDefault(Function(i) item IsNot Nothing AndAlso i.ID = item.ID)
        If found Is Nothing Then Return False
        If Not store.Accounts.ContainsKey(username) Then store.AddAccount(username, password)
        store.Orders.Add(New Order With {.Account = username, .Data = order, .Item = found, .Datum = Date.Now})
        Return True
    End Function

    Public Function GetOrderState(kNumber As String, email As String, mNumber As String, hash As String) As EnumOrderState
        Dim ordered = store.Orders.Any(Function(o) o.Data IsNot Nothing AndAlso o.Data.KundenID.ToString() = kNumber AndAlso o.Data.Email = email)
        Return If(ordered, EnumOrderState.Ordered, EnumOrderState.Unknown)
    End Function

    Public Function GetCustomerType(username As String, password As String, mNumber As String, hash As String) As EnumCustomerType
        store.Login(username, password)
        Dim last = LastOrder(username)
        If last Is Nothing Then Return EnumCustomerType.Unknown
        Return If(last.Data.Gewerblich, EnumCustomerType.Gewerblich, EnumCustomerType.Privat)
    End Function

    Public Function OrderOnlineAktive(username As String, password As String) As Boolean
        store.Login(username, password)
        Return LastOrder(username) IsNot Nothing
    End Function

    Public Function FirstDateOfTest(username As String, password As String) As Date
        Return store.Login(username, password).Created
    End Function

    Public Function GetLastOrder(username As String, password As String) As LastOrderItem
        store.Login(username, password)
        Dim last = LastOrder(username)
        If last Is Nothing Then Return Nothing
        Return New LastOrderItem With {.Positions = {New LastOrderPositionItem With {.Text = last.Item.Text, .Count = 1}},
            .TotalPrice = last.Item.Preis, .OrderDate = last.Datum, .Paid = False}
    End Function

    Public Function ReOrder(username As String, password As String) As Boolean
        store.Login(username, password)
        Dim last = LastOrder(username)
        If last Is Nothing Then Return False
        store.Orders.Add(New Order With {.Account = username, .Data = last.Data, .Item = last.Item, .Datum = Date.Now, .ReOrder = True})
        Return True
    End Function

    Public Function GetReOrderState(username As String, password As String) As EnumOrderState
        store.Login(username, password)
        Return If(store.Orders.Any(Function(o) o.Account = username AndAlso o.ReOrder), EnumOrderState.Ordered, EnumOrderState.Unknown)
    End Function
End Class
