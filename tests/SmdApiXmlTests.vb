Imports System.IO
Imports System.Xml.Serialization
Imports FenvoNix.Net.smdApi.ServerMobileDevice
Imports Xunit

''' <summary>
''' Checks that the ServerMobileDevice data classes convert to and from the service's XML with
''' XmlSerializer. Write and Read wrap the serializer with the service's default namespace. M1
''' writes a filled FilterItem, reads it back and writes it again. M2 reads literal service XML into
''' Car, GetNewCarsResult and DeviceLinkInfo.
''' </summary>
Public Class SmdApiXmlTests

    ''' <summary>
    ''' Passed as the default namespace to every serializer, so written root elements carry xmlns
    ''' equal to this value, the same form the literal XML below uses.
    ''' </summary>
    Private Const Ns As String = "smdApi.fenvonix.net.ServerMobileDevice"

    Private Shared Function Write(value As Object) As String
        Dim w As New StringWriter()
        ' Serializes by runtime type, so a FilterItem passed as Object is written as a FilterItem
        ' element.
        Dim s As New XmlSerializer(value.GetType(), Ns)
        s.Serialize(w, value)
        Return w.ToString()
    End Function

    Private Shared Function Read(Of T)(xml As String) As T
        ' Uses the same namespace as Write. A root element in any other namespace would not be
        ' recognised and deserialization would throw.
        Return CType(New XmlSerializer(GetType(T), Ns).Deserialize(New StringReader(xml)), T)
    End Function

    <Fact>
    Public Sub M1_FilterItemIsWrittenAndReadBackAsTheServiceXml()
        Dim f As New FilterItem With {
            .ID = 7, .Filtername = "Kombi Diesel", .Hersteller = "VW", .Modells = {"Golf", "Passat"},
            .Preis = New VonBis With {.Von = 1000, .Bis = 5000},
            .Erstzulassung = New VonBisDatum With {.Von = New FirstRegistrationItem With {.Monat = 3, .Jahr = 2012}},
            .AnzTüren = EnumDoors.Türen_4_5, .SellerTypes = {EnumSellerType.Dealer, EnumSellerType.Private},
            .Umkreissuche = New UmkreissucheItem With {.Plz = "01067", .Umkreis_KM = 50},
            .VolltextSuche = New VolltextsucheItem With {.Suchen = {"AHK"}, .UNDSuchen = True},
            .Besonderheiten = New BooleanBesonderheiten With {.Sitzheizung = True},
            .Status = New StatusItem(), .Umweltplakette = EnumUmweltplakette.Any,
            .ResultPageIDs = {New PriceIDItem With {.Price = 4500, .ID = 11}}, .RatingTotal = 4.5F}
        Dim xml = Write(f)
        ' Pins the root element exactly, including the xsd and xsi prefixes the serializer adds
        ' and their order before the default namespace.
        Assert.Contains("<FilterItem xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns=""" & Ns & """>", xml)
        ' Enum values are written by member name, so Türen_4_5 appears with its umlaut and
        ' underscores rather than as a number.
        Assert.Contains("<AnzTüren>Türen_4_5</AnzTüren>", xml)

        Dim back = Read(Of FilterItem)(xml)
        ' Comparing the whole re-written string shows nothing is lost or reordered in the round
        ' trip, including fields not asserted below.
        Assert.Equal(xml, Write(back))
        Assert.Equal({"Golf", "Passat"}, back.Modells)
        Assert.Equal(5000, back.Preis.Bis)
        Assert.Equal(CShort(2012), back.Erstzulassung.Von.Jahr)
        Assert.Equal(EnumSellerType.Private, back.SellerTypes(1))
        Assert.Equal("01067", back.Umkreissuche.Plz)
        Assert.True(back.Besonderheiten.Sitzheizung)
    End Sub

    <Fact>
    Public Sub M2_CarUserAndNewCarsAreReadFromTheServiceXml()
        ' Only some Car elements are given, and the others keep their defaults. Farbe nests an
        ' element also named Farbe, and Telefon is a list whose items are TelefonItem elements.
        Dim car = Read(Of Car)(
            "<Car xmlns=""" & Ns & """><ID>42</ID><Hersteller>BMW</Hersteller><Preis>12900</Preis>" &
            "<Doors>Türen_2_3</Doors><Farbe><Farbe>blau</Farbe><Mettalic>true</Mettalic></Farbe>" &
            "<Erstzulassung><Monat>5</Monat><Jahr>2015</Jahr></Erstzulassung>" &
            "<Adresse><Name>Autohaus</Name><PLZ>01234</PLZ></Adresse>" &
            "<Telefon><TelefonItem><Typ>Any</Typ><Vorwahl>030</Vorwahl><Nummer>123</Nummer></TelefonItem></Telefon>" &
            "<Hubraum>5.7</Hubraum><Umweltplakette>Any</Umweltplakette></Car>")
        Assert.Equal(42L, car.ID)
        Assert.Equal(EnumDoors.Türen_2_3, car.Doors)
        Assert.True(car.Farbe.Mettalic)
        Assert.Equal(CShort(2015), car.Erstzulassung.Jahr)
        Assert.Equal("01234", car.Adresse.PLZ)
        Assert.Equal("030", car.Telefon(0).Vorwahl)
        ' The text 5.7 is read as an XML decimal, so the result does not depend on the current
        ' culture.
        Assert.Equal(5.7D, car.Hubraum)

        ' Cars is a string array whose items are string elements. Kundennummer stays a string, so
        ' the leading zeros of 007 survive.
        Dim result = Read(Of GetNewCarsResult)(
            "<GetNewCarsResult xmlns=""" & Ns & """><Cars><string>a</string><string>b</string></Cars>" &
            "<User><Kundennummer>007</Kundennummer><LicenseType>Professional</LicenseType></User>" &
            "<OtherClientOnline>true</OtherClientOnline></GetNewCarsResult>")
        Assert.Equal({"a", "b"}, result.Cars)
        Assert.Equal("007", result.User.Kundennummer)
        Assert.Equal(ClientTyp.Professional, result.User.LicenseType)
        Assert.True(result.OtherClientOnline)

        Dim link = Read(Of DeviceLinkInfo)(
            "<DeviceLinkInfo xmlns=""" & Ns & """><Username>u@x.de</Username><PayTo>2027-01-31T00:00:00</PayTo></DeviceLinkInfo>")
        Assert.Equal("u@x.de", link.Username)
        Assert.Equal(New Date(2027, 1, 31), link.PayTo)
    End Sub
End Class
