Imports System.Web.Services.Protocols
Imports FenvoNix.Net.Api.Auktionator
Imports Xunit
Imports Fixture = FenvoNix.Tests.StandInFixture

' Auctions of the stand-in's data: 1, 2 and 4 run, 3 and 5 are over.
<Collection("stand-in")>
Public Class AuktionatorTests

    ''' <summary>A new account with these points, credited by the stand-in (it sells none).</summary>
    Private Shared Function Bidder(punkte As Integer) As String
        ' Gutschrift is called on the hosted instance directly because it is the only place that
        ' credits points. Every purchase books a negative entry, and the balance is the sum of all
        ' entries.
        Dim user = Fixture.NewAccount()
        Fixture.Host.Service(Of StandIn.Auktionator)().Gutschrift(user, punkte)
        Return user
    End Function

    <Fact>
    Public Sub K1_Bidding()
        Dim user = Bidder(1000)
        Dim auktion As New Auktionator()
        ' The bid on auction 1 stays on the hosted service between calls, so the new bid is built
        ' on top of it. Gebot refuses any price not above the current bid, and a missing bid
        ' counts as 0.
        Dim current = If(auktion.AuktionStatus(user, "pw", 1).AktuellerGebot, 0)
        Dim e = Fixture.Completed(Of GebotCompletedEventArgs)(Sub(done)
                                                                 AddHandler auktion.GebotCompleted, AddressOf done.Invoke
                                                                 auktion.GebotAsync(user, "pw", 1, current + 10)
                                                             End Sub)
        Assert.Equal(EnumResponse.OK, e.Result.Response)
        Assert.Equal(current + 10, e.Result.AktuellerGebot)
        Assert.True(e.Result.Höchstbietender)
        ' A bid books nothing; it only has to stay within the balance, so the 1000 points are
        ' unchanged.
        Assert.Equal(1000, e.Result.PunkteKonto)
    End Sub

    <Fact>
    Public Sub K2_Buying()
        Dim user = Bidder(100)
        Dim auktion As New Auktionator()
        ' Auction 2 is still running and not exclusive, so SofortKauf takes 30 of the 100 points,
        ' leaving 70. It also adds the user to the buyers, which makes the phone numbers visible.
        Dim bought = auktion.SofortKauf(user, "pw", 2, 30)
        Assert.Equal((EnumResponse.OK, 70, "0341 222222, 0170 333333"), (bought.Response, bought.PunkteKonto, bought.PhoneNumbers))
        ' Auction 3 is over, so only KaufNachAblauf may buy it; the balance drops to 50.
        Assert.Equal(EnumResponse.OK, auktion.KaufNachAblauf(user, "pw", 3, 20, False).Response)
        ' ExklusivKaufNachKauf is allowed only for an earlier buyer of the auction, hence the
        ' purchase above. It takes 20 more points (30 left) and marks the auction exclusive, so
        ' KaufMöglich turns false.
        Dim exclusive = auktion.ExklusivKaufNachKauf(user, "pw", 3, 20)
        Assert.Equal((EnumResponse.OK, 30, False), (exclusive.Response, exclusive.PunkteKonto, exclusive.KaufMöglich))
        ' Once auction 3 is exclusive, every later purchase of it is refused, even from a new
        ' bidder with enough points. This lasts as long as the host runs.
        Assert.Equal(EnumResponse.Abgelehnt, auktion.KaufNachAblauf(Bidder(100), "pw", 3, 20, False).Response)
    End Sub

    <Fact>
    Public Sub K3_Status()
        Dim user = Bidder(50)
        Dim auktion As New Auktionator()
        ' Auction 5 is over, so the purchase after expiry is allowed, and 50 - 15 leaves 35.
        Assert.Equal(EnumResponse.OK, auktion.KaufNachAblauf(user, "pw", 5, 15, False).Response)
        Dim status = auktion.AuktionStatus(user, "pw", 5)
        Assert.Equal((EnumAuktionStatus.Beendet, 35, "040 666666"), (status.AuktionStatus, status.PunkteKonto, status.PhoneNumbers))
        Assert.Equal(EnumAuktionStatus.Aktiv, auktion.AuktionStatus(user, "pw", 4).AuktionStatus)
        ' The user bought nothing on auction 4, so its phone numbers are withheld.
        Assert.Null(auktion.AuktionStatus(user, "pw", 4).PhoneNumbers)
        ' No auction has id 99, so the answer carries the balance but never sets the status. The
        ' status keeps its default, which the test expects to be Unknown.
        Assert.Equal(EnumAuktionStatus.Unknown, auktion.AuktionStatus(user, "pw", 99).AuktionStatus)
        Assert.Equal(35, auktion.UserStatus(user, "pw").PunkteKonto)
        Dim entries = auktion.PunkteKontoVerlauf(user, "pw")
        ' Entries come in booking order: first the credit from Bidder, then the purchase.
        Assert.Equal({"Gutschrift", "Kauf"}, entries.Select(Function(p) p.EintragType.ToString()))
        ' The purchase entry holds the negative price paid. FahrzeugPreis copies the auction's own
        ' price from the data file, not the 15 points.
        Assert.Equal((-15, 5, "Ford", 10500), (entries(1).Punkte, entries(1).AuktionID.Value, entries(1).FahrzeugHersteller, entries(1).FahrzeugPreis.Value))
        Assert.Contains(user, auktion.DG_Users(user, "pw"))
    End Sub

    <Fact>
    Public Sub RefusedBidsAndPurchases()
        Dim user = Bidder(100)
        Dim auktion As New Auktionator()
        ' The login check runs before the bid is looked at, so a wrong password gives a fault
        ' rather than an Abgelehnt answer.
        Assert.Throws(Of SoapException)(Function() auktion.Gebot(user, "wrong", 4, 1))
        Dim current = If(auktion.AuktionStatus(user, "pw", 4).AktuellerGebot, 0)
        ' No bid is set when the data is loaded, and only this test bids on auction 4, so current
        ' + 1 stays within the 100 points.
        Assert.Equal(EnumResponse.OK, auktion.Gebot(user, "pw", 4, current + 1).Response)
        ' An equal bid is refused, because the price must be above the current bid.
        Assert.Equal(EnumResponse.Abgelehnt, auktion.Gebot(Bidder(100), "pw", 4, current + 1).Response)
        ' 1000 points exceed the balance of 100, so this bid is refused even though it is higher.
        Assert.Equal(EnumResponse.Abgelehnt, auktion.Gebot(user, "pw", 4, 1000).Response)
        Assert.Equal(EnumResponse.Abgelehnt, auktion.SofortKauf(user, "pw", 4, 1000).Response)
        ' Auction 5 is over, so SofortKauf is not allowed.
        Assert.Equal(EnumResponse.Abgelehnt, auktion.SofortKauf(user, "pw", 5, 10).Response)
        ' Auction 4 still runs, so a purchase after expiry is not allowed.
        Assert.Equal(EnumResponse.Abgelehnt, auktion.KaufNachAblauf(user, "pw", 4, 10, False).Response)
        ' Neither the accepted bid nor the refusals booked anything.
        Assert.Equal(100, auktion.UserStatus(user, "pw").PunkteKonto)
    End Sub
End Class
