Imports System.IO
Imports System.Web.Services.Protocols
Imports FenvoNix.Net.Api.AuftragManager
Imports FenvoNix.Net.Api.OrderManager
Imports Xunit
Imports Fixture = FenvoNix.Tests.StandInFixture

<Collection("stand-in")>
Public Class OrderTests

    ''' <summary>A new customer's order of the catalogue item with this ID; the password is "pw".</summary>
    Private Shared Function NewCustomer(itemId As Long, Optional gewerblich As Boolean = False) As String
        ' No account of this fresh address exists yet, so OrderNewCustomer skips the login and
        ' creates the account with "pw".
        Dim email = Guid.NewGuid().ToString("N") & "@example.org"
        ' GetOrderState matches KundenID 4711, as text, together with the email.
        Dim order As New OrderNewCustomerItem With {.Email = email, .Name = "Kunde", .Ort = "Halle", .KundenID = 4711, .Gewerblich = gewerblich}
        ' The item is looked up by ID in the catalogue, and the call gives False when no item has
        ' that ID. The ID must therefore exist in OrderItems.xml.
        Assert.True(New OrderManager().OrderNewCustomer(order, New OrderItem With {.ID = itemId}, email, "pw", "m", ""))
        Return email
    End Function

    <Fact>
    Public Sub O1_OrderCatalogue()
        Dim orders As New OrderManager()
        Dim e = Fixture.Completed(Of GetOrderItemsCompletedEventArgs)(Sub(done)
                                                                         AddHandler orders.GetOrderItemsCompleted, AddressOf done.Invoke
                                                                         orders.GetOrderItemsAsync()
                                                                     End Sub)
        ' The catalogue is read once from OrderItems.xml when the service starts and is returned
        ' unchanged.
        Assert.Equal({"Lizenzen", "Zusatzmodule"}, e.Result.Select(Function(k) k.KategoryText))
        Assert.Equal(239D, e.Result(0).Items(1).Preis)
    End Sub

    <Fact>
    Public Sub O2_NewCustomerOrdersAndTheOrderStateFollows()
        Dim email = NewCustomer(12)
        Dim orders As New OrderManager()
        Assert.Equal(EnumOrderState.Ordered, orders.GetOrderState("4711", email, "m", ""))
        ' Both KundenID and email must match, and no order has 4712.
        Assert.Equal(EnumOrderState.Unknown, orders.GetOrderState("4712", email, "m", ""))
        Assert.False(orders.OrderNewCustomer(New OrderNewCustomerItem(), New OrderItem With {.ID = 99}, "x@example.org", "pw", "m", ""))
        ' The account exists, so its password is checked first, and the fault comes back even
        ' though item 12 is valid.
        Assert.Throws(Of SoapException)(Function() orders.OrderNewCustomer(New OrderNewCustomerItem(), New OrderItem With {.ID = 12}, email, "wrong", "m", ""))
    End Sub

    <Fact>
    Public Sub O3_AccountStatus()
        Dim customer = NewCustomer(11, gewerblich:=True)
        Dim demo = Fixture.NewAccount()
        Dim orders As New OrderManager()
        ' Any order of the account makes it active; a demo account from Fixture.NewAccount has
        ' none.
        Assert.True(orders.OrderOnlineAktive(customer, "pw"))
        Assert.False(orders.OrderOnlineAktive(demo, "pw"))
        ' The type comes from the Gewerblich flag of the account's latest order.
        Assert.Equal(EnumCustomerType.Gewerblich, orders.GetCustomerType(customer, "pw", "m", ""))
        Assert.Equal(EnumCustomerType.Unknown, orders.GetCustomerType(demo, "pw", "m", ""))
        ' The date is when the account was added, taken from Date.Now, so it lies within the last
        ' few minutes.
        Assert.InRange(orders.FirstDateOfTest(demo, "pw"), Date.Now.AddMinutes(-5), Date.Now)
    End Sub

    <Fact>
    Public Sub O4_LastOrderAndReOrder()
        Dim customer = NewCustomer(21)
        Dim orders As New OrderManager()
        ' Only ReOrder adds orders flagged as reorders, so a first order alone leaves the state
        ' Unknown.
        Assert.Equal(EnumOrderState.Unknown, orders.GetReOrderState(customer, "pw"))
        Dim last = orders.GetLastOrder(customer, "pw")
        ' The last order gives a single position with count 1, priced at the catalogue item's
        ' Preis. The service sets Paid to False in every case.
        Assert.Equal("Mobil-Modul", last.Positions.Single().Text)
        Assert.Equal(49D, last.TotalPrice)
        Assert.False(last.Paid)
        ' ReOrder copies the last order's data and item into a new order flagged as a reorder.
        Assert.True(orders.ReOrder(customer, "pw"))
        Assert.Equal(EnumOrderState.Ordered, orders.GetReOrderState(customer, "pw"))

        Dim demo = Fixture.NewAccount()
        ' With no order, GetLastOrder gives Nothing and ReOrder gives False without adding
        ' anything.
        Assert.Null(orders.GetLastOrder(demo, "pw"))
        Assert.False(orders.ReOrder(demo, "pw"))
    End Sub

    <Fact>
    Public Sub A1_InvoicesOfTheAccount()
        Dim customer = NewCustomer(11)
        ' The reorder gives the account a second order, and the test expects one invoice per
        ' order, numbered 1 and 2.
        Assert.True(New OrderManager().ReOrder(customer, "pw"))
        Dim invoices As New AuftragManager()
        Dim all = invoices.AlleRechnungen(customer, "pw")
        Assert.Equal({1L, 2L}, all.Select(Function(a) a.Nummer))
        Assert.All(all, Sub(a) Assert.Equal(("Rechnung", "offen", 119D, "Halle"), (a.AuftragsArt, a.Status, a.GesammtBrutto, a.Ort)))
        Assert.Equal("Einsteiger-Lizenz", all(0).Positionen.Single().Text)
        Assert.Equal(2L, invoices.LetzteOffene(customer, "pw").Nummer)
    End Sub

    <Fact>
    Public Sub A2_InvoiceIsMarkedPrinted()
        Dim customer = NewCustomer(11)
        Assert.True(New OrderManager().ReOrder(customer, "pw"))
        Dim invoices As New AuftragManager()
        ' Once invoice 2 is marked printed, the test expects invoice 1 to be the latest open one.
        invoices.AuftragAusgedruckt(customer, "pw", "Rechnung", 2)
        Assert.Equal({"offen", "gedruckt"}, invoices.AlleRechnungen(customer, "pw").Select(Function(a) a.Status))
        Assert.Equal(1L, invoices.LetzteOffene(customer, "pw").Nummer)
        ' The account has no invoice 3, and the test expects a fault for it.
        Assert.Throws(Of SoapException)(Sub() invoices.AuftragAusgedruckt(customer, "pw", "Rechnung", 3))
    End Sub

    <Fact>
    Public Sub A3_InvoiceTemplate()
        Dim template = New AuftragManager().GetInvoiceTemplate(Fixture.NewAccount(), "pw")
        ' The template must equal the bytes of data/InvoiceTemplate.html beside the test binaries.
        Assert.Equal(File.ReadAllBytes(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "InvoiceTemplate.html")), template)
    End Sub

    <Fact>
    Public Sub R2_RegisteredAddressIsOnLaterInvoices()
        Dim customer = NewCustomer(11)
        ' Registriere keeps the user data by Email. The test expects invoices to take Name and Ort
        ' from it, not from the Kunde and Halle given with the order.
        Call New FenvoNix.Net.Api.Registrieren.Registrieren().Registriere(
            New FenvoNix.Net.Api.Registrieren.UserItem With {.Email = customer, .Name = "Muster", .Ort = "Leipzig"}, "")
        ' Single holds because NewCustomer made the account's only order.
        Dim invoice = New AuftragManager().AlleRechnungen(customer, "pw").Single()
        Assert.Equal(("Muster", "Leipzig"), (invoice.Name, invoice.Ort))
    End Sub
End Class
