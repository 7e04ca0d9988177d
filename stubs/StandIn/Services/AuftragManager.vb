' Part of the stand-in for the FenvoNix back end (not the real service): the invoices, which are
' the account's orders, numbered 1, 2, ... in order.
Imports System.IO
Imports FenvoNix.Net.Api.AuftragManager

Public Class AuftragManager

    Private ReadOnly store As Store

    Public Sub New(store As Store)
        Me.store = store
    End Sub

    Private Function Orders(Benutzername As String, Passwort As String) As Order()
        store.Login(Benutzername, Passwort)
        Return store.Orders.Where(Function(o) o.Account = Benutzername).ToArray()
    End Function

    Private Function Invoice(order As Order, nummer As Integer) As AuftragItem
        Dim registered As FenvoNix.Net.Api.Registrieren.UserItem = Nothing
        ' Name and address from the registration of that email, else from the order.
        Dim address As Object = If(store.Registrations.TryGetValue(order.Account, registered), registered, CObj(order.Data))
        Return New AuftragItem With {.AuftragsArt = "Rechnung", .Nummer = nummer, .Datum = order.Datum,
            .Status = If(order.Printed, "gedruckt", "offen"), .KundenNummer = store.Accounts(order.Account).Number.ToString(),
            .Firma = address?.Firmenname, .Name = address?.Name, .Vorname = address?.Vorname, .Strasse = address?.Strasse,
            .Plz = address?.Plz, .Ort = address?.Ort, .Land = address?.Land, .GesammtBrutto = order.Item.Preis,
            .Positionen = {New PositionItem With {.ArtNr = order.Item.ID.ToString(), .Menge = 1, .Text = order.Item.Text,
                .Preis = order.Item.Preis, .Gesammt = order.Item.Preis}}}
    End Function

    Public Function AlleRechnungen(Benutzername As String, Passwort As String) As AuftragItem()
        Return Orders(Benutzername, Passwort).Select(Function(o, i) Invoice(o, i + 1)).ToArray()
    End Function

    Public Function LetzteOffene(Benutzername As String, Passwort As String) As AuftragItem
        Return AlleRechnungen(Benutzername, Passwort).LastOrDefault(Function(a) a.Status = "offen")
    End Function

    Public Sub AuftragAusgedruckt(Benutzername As String, Passwort As String, Auftragsart As String, nummer As Long)
        Dim orders = Me.Orders(Benutzername, Passwort)
        If Auftragsart <> "Rechnung" OrElse nummer < 1 OrElse nummer > orders.Length Then Throw Store.Refusal("There is no " & Auftragsart & " " & nummer)
        orders(CInt(nummer) - 1).Printed = True
    End Sub

    Public Function GetInvoiceTemplate(Benutzername As String, Passwort As String) As Byte()
        store.Login(Benutzername, Passwort)
        Return File.ReadAllBytes(store.File("InvoiceTemplate.html"))
    End Function
End Class
