' Part of the stand-in for the FenvoNix back end (not the real service): the auctions in data/.
' Points are bought with money, so this stand-in sells none: every balance starts at 0, and only
' a test's own call to Gutschrift credits points.
Imports System.IO
Imports FenvoNix.Net.Api.Auktionator

Public Class Auktionator

    Private Class Auction
        Public Id, Preis As Integer
        Public Ende As Date
        Public Hersteller, Modell, Kontakt, Link, Phones As String
        Public Gebot As Integer?
        Public Bieter As String
        Public ReadOnly Käufer As New List(Of String)()
        Public Exklusiv As Boolean
    End Class

    Private ReadOnly store As Store
    Private ReadOnly auctions As New Dictionary(Of Integer, Auction)()
    Private ReadOnly konten As New Dictionary(Of String, List(Of PunkteKontoItem))()

    Public Sub New(store As Store)
        Me.store = store
        ' One auction a line: id;end in minutes from now (negative = over);maker;model;price;contact;link;phone numbers
        For Each line In File.ReadAllLines(store.File("Auctions.txt")).Where(Function(l) l.Trim() <> "")
            Dim f = line.Split(";"c)
            auctions.Add(CInt(f(0)), New Auction With {.Id = CInt(f(0)), .Ende = Date.Now.AddMinutes(CInt(f(1))), .Hersteller = f(2),
                .Modell = f(3), .Preis = CInt(f(4)), .Kontakt = f(5), .Link = f(6), .Phones = f(7)})
        Next
    End Sub

    ''' <summary>Credits points to an account, booked as a Gutschrift entry. No operation of the service calls it.</summary>
    Public Sub Gutschrift(username As String, punkte As Integer)
        Book(username, New PunkteKontoItem With {.EintragType = EnumPunkteKontoEintragType.Gutschrift, .Punkte = punkte})
    End Sub

    Private Sub Book(username As String, entry As PunkteKontoItem)
        entry.Datum = Date.Now
        If Not konten.ContainsKey(username) Then konten.Add(username, New List(Of PunkteKontoItem)())
        konten(username).Add(entry)
    End Sub

    Private Function Balance(username As String) As Integer
        Return If(konten.ContainsKey(username), konten(username).Sum(Function(e) e.Punkte), 0)
    End Function

    Private Function Find(auktionId As Integer) As Auction
        Dim a As Auction = Nothing
        auctions.TryGetValue(auktionId, a)
        Return a
    End Function

    Private Function Antwort(username As String, a As Auction, Optional response As EnumResponse = EnumResponse.Unknown) As AuktionatorAntwort
        Dim r As New AuktionatorAntwort With {.CurrentTime = Date.Now, .PunkteKonto = Balance(username), .Response = response}
        If a Is Nothing Then Return r
        r.AuktionStatus = If(a.Ende > Date.Now, EnumAuktionStatus.Aktiv, EnumAuktionStatus.Beendet)
        r.AktuellerGebot = a.Gebot
        r.Höchstbietender = a.Gebot.HasValue AndAlso a.Bieter = username
        r.KaufMöglich = Not a.Exklusiv
        r.PhoneNumbers = If(a.Käufer.Contains(username), a.Phones, Nothing)
        Return r
    End Function

    ''' <summary>Buys the auction when allowed and the balance covers preis: preis debited, booked as a Kauf entry.</summary>
    Private Function Kaufe(username As String, a As Auction, preis As Integer, allowed As Boolean, exklusiv As Boolean) As AuktionatorAntwort
        If Not allowed OrElse preis > Balance(username) Then Return Antwort(username, a, EnumResponse.Abgelehnt)
        If Not a.Käufer.Contains(username) Then a.Käufer.Add(username)
        a.Exklusiv = a.Exklusiv OrElse exklusiv
        Book(username, New PunkteKontoItem With {.EintragType = EnumPunkteKontoEintragType.Kauf, .Punkte = -preis, .AuktionID = a.Id,
            .FahrzeugHersteller = a.Hersteller, .FahrzeugModell = a.Modell, .FahrzeugPreis = a.Preis, .FahrzeugKontakt = a.Kontakt, .FahrzeugHttpLink = a.Link})
        Return Antwort(username, a, EnumResponse.OK)
    End Function

    Public Function Gebot(username As String, password As String, auktionId As Integer, preis As Integer) As AuktionatorAntwort
        store.Login(username, password)
        Dim a = Find(auktionId)
        If a Is Nothing OrElse a.Ende <= Date.Now OrElse preis <= If(a.Gebot, 0) OrElse preis > Balance(username) Then
            Return Antwort(username, a, EnumResponse.Abgelehnt)
        End If
        a.Gebot = preis
        a.Bieter = username
        Return Antwort(username, a, EnumResponse.OK)
    End Function

    Public Function SofortKauf(username As String, password As String, auktionId As Integer, preis As Integer) As AuktionatorAntwort
        store.Login(username, password)
        Dim a = Find(auktionId)
        Return Kaufe(username, a, preis, a IsNot Nothing AndAlso a.Ende > Date.Now AndAlso Not a.Exklusiv, False)
    End Function

    Public Function KaufNachAblauf(username As String, password As String, auktionId As Integer, preis As Integer, exclusiv As Boolean) As AuktionatorAntwort
        store.Login(username, password)
        Dim a = Find(auktionId)
        Return Kaufe(username, a, preis, a IsNot Nothing AndAlso a.Ende <= Date.Now AndAlso Not a.Exklusiv, exclusiv)
    End Function

    Public Function ExklusivKaufNachKauf(username As String, password As String, auktionId As Integer, preis As Integer) As AuktionatorAntwort
        store.Login(username, password)
        Dim a = Find(auktionId)
        Return Kaufe(username, a, preis, a IsNot Nothing AndAlso a.Käufer.Contains(username) AndAlso Not a.Exklusiv, True)
    End Function

    Public Function AuktionStatus(username As String, password As String, auktionId As Integer) As AuktionatorAntwort
        store.Login(username, password)
        Return Antwort(username, Find(auktionId))
    End Function

    Public Function UserStatus(username As String, password As String) As AuktionatorAntwort
        store.Login(username, password)
        Return New AuktionatorAntwort With {.CurrentTime = Date.Now, .PunkteKonto = Balance(username)}
    End Function

    Public Function PunkteKontoVerlauf(username As String, password As String) As PunkteKontoItem()
        store.Login(username, password)
        Return If(konten.ContainsKey(username), konten(username).ToArray(), {})
    End Function

    Public Function DG_Users(username As String, password As String) As String()
        store.Login(username, password)
        Return store.Accounts.Keys.ToArray()
    End Function
End Class
