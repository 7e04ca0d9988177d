Imports System.ComponentModel
Imports System.Web.Services.Protocols
Imports FenvoNix.Net.Api
Imports Xunit
Imports Fixture = FenvoNix.Tests.StandInFixture

<Collection("stand-in")>
Public Class ApiTests

    <Fact>
    Public Sub E1_CustomerReportReachesTheBackEnd()
        Dim reports As New ErrorReportManager.ErrorReportManager()
        ' The StandIn ErrorReportManager keeps each report as an array: the operation name first,
        ' then the arguments in call order. The proxy call is therefore checked against exactly
        ' these four strings.
        reports.TransferCustomerReport("K-17", "Druck bricht ab", "h")
        Assert.Equal({"TransferCustomerReport", "K-17", "Druck bricht ab", "h"}, Fixture.Host.Service(Of StandIn.ErrorReportManager)().Reports.Last())
        ' An empty errorReport is refused on the service side, and the refusal reaches the proxy
        ' as a SoapException.
        Assert.Throws(Of SoapException)(Sub() reports.TransferCustomerReport("K-17", "", "h"))
    End Sub

    <Fact>
    Public Sub E2_ExceptionsAreLogged()
        Dim reports As New ErrorReportManager.ErrorReportManager()
        reports.AddSystemException("Druck", "Rechnung", "Drucke", "NullReferenceException", "beim Drucken", "h")
        Assert.Equal({"AddSystemException", "Druck", "Rechnung", "Drucke", "NullReferenceException", "beim Drucken", "h"},
                     Fixture.Host.Service(Of StandIn.ErrorReportManager)().Reports.Last())
        ' The handler is attached before the Async call starts, so the Completed event cannot fire
        ' before anything listens. Fixture.Completed gives back the event arguments that were
        ' passed to done.
        Dim e = Fixture.Completed(Of AsyncCompletedEventArgs)(Sub(done)
                                                                 AddHandler reports.AddWebExceptionCompleted, AddressOf done.Invoke
                                                                 reports.AddWebExceptionAsync("Update", "Online", "Lade", "WebException: timeout", "", "h")
                                                             End Sub)
        ' Error stays null when the asynchronous call ends without a fault.
        Assert.Null(e.Error)
        ' Index 4 is the exeption argument: after the operation name come Section, class and
        ' function.
        Assert.Equal("WebException: timeout", Fixture.Host.Service(Of StandIn.ErrorReportManager)().Reports.Last()(4))
    End Sub

    <Fact>
    Public Sub I1_ClientMinimalVersion()
        Dim info As New ClientInfo.ClientInfo()
        ' The service returns the trimmed text of ClientMinimalVersion.txt in its data folder, so
        ' this value has to match that file; the async call below must give the same.
        Assert.Equal("2.3.0", info.ClientMinimalVersion())
        Dim e = Fixture.Completed(Of ClientInfo.ClientMinimalVersionCompletedEventArgs)(Sub(done)
                                                                                           AddHandler info.ClientMinimalVersionCompleted, AddressOf done.Invoke
                                                                                           info.ClientMinimalVersionAsync()
                                                                                       End Sub)
        Assert.Equal("2.3.0", e.Result)
    End Sub

    <Fact>
    Public Sub I2_CompanyInfoAndBankData()
        Dim company As New CompanyInfo.CompanyInfo()
        Dim info = company.Info()
        ' Both items are deserialized from CompanyInfo.xml and BankData.xml in the data folder, so
        ' these expectations follow that data.
        Assert.Equal("01067", info.Zip)
        Assert.Equal("Erika Mustermann", info.Geschäftsführer)
        Assert.Equal("MUSTDEXXXXX", company.BankData().BIC)
    End Sub

    <Fact>
    Public Sub C1_FilteredPageOfCars()
        ' Every line of Cars.txt that holds both Kombi and Diesel counts as a match. With from 1
        ' and to 3, the page is Skip(1).Take(3 - 1), so it holds the second and third matches.
        ' Count still gives all six matches, and hh (0) is not read.
        Dim page = New CCManager.CCManager().GetCars({"Kombi", "Diesel"}, 0, 1, 3)
        Assert.Equal(6L, page.Count)
        Assert.Equal(1L, page.FromNumber)
        Assert.Equal(2, page.Cars.Length)
        Assert.StartsWith("VW Passat", page.Cars(0))
        ' This check is stricter than the filter, which only needs both words somewhere in the
        ' line. It also requires the data to have them side by side.
        Assert.All(page.Cars, Sub(c) Assert.Contains("Kombi Diesel", c))
    End Sub

    <Fact>
    Public Sub S1_SettingsFilesAreUploaded()
        Dim user = Fixture.NewAccount()
        Dim settings As New SettingsReport.SettingsReport()
        settings.UploadSettings(user, "pw", {New SettingsReport.SettingsReportItem With {.Name = "user.config", .Buffer = {1, 2, 3}}})
        ' Files are stored by user name and then by file name, holding the buffer exactly as sent.
        Assert.Equal(New Byte() {1, 2, 3}, Fixture.Host.Service(Of StandIn.SettingsReport)().Files(user)("user.config"))
        ' An empty array under the right password would be accepted silently. The refusal can
        ' therefore only come from the Login check on the wrong password.
        Assert.Throws(Of SoapException)(Sub() settings.UploadSettings(user, "wrong", {}))
        ' An item without Name makes the service refuse the whole upload after login.
        Assert.Throws(Of SoapException)(Sub() settings.UploadSettings(user, "pw", {New SettingsReport.SettingsReportItem With {.Buffer = {1}}}))
    End Sub

    <Fact>
    Public Sub R1_DemoAccountIsCreatedAndCanLogIn()
        ' A fresh address each run keeps this account apart from the accounts other tests leave in
        ' the shared host.
        Dim email = Guid.NewGuid().ToString("N") & "@example.org"
        Dim registration As New Registrieren.Registrieren()
        ' The account number is the count of accounts after adding, so it is at least 1.
        Assert.True(registration.CreateDemoAccount("device", email, "pw", "") > 0)
        ' The same email a second time is refused because an account for it already exists.
        Assert.Throws(Of SoapException)(Function() registration.CreateDemoAccount("device", email, "pw", ""))
        ' The update service shares the accounts made by registration, so the new login works
        ' there. The version is the text after the first hyphen in the name of the single
        ' Internal-* data file, without its extension.
        Assert.Equal("2.5.0.17", New FenvoNix.Net.Update.UpdateOnline.UpdateManager().CurrentVersionInternal("key", email, "pw"))
    End Sub
End Class
