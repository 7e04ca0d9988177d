Imports System.Reflection
Imports System.Web.Services.Protocols
Imports FenvoNix.Net.Update.UpdateOnline
Imports Xunit
Imports Fixture = FenvoNix.Tests.StandInFixture

''' <summary>
''' Checks rules shared by every SOAP client proxy class found by reflection, and how the update
''' proxy reports a refused call. The class joins the collection whose fixture starts the host on
''' port 8080 once before these tests run.
''' </summary>
<Collection("stand-in")>
Public Class RuleTests

    ''' <summary>
    ''' Gathers every SoapHttpClientProtocol subclass in the OrderManager assembly. UpdateManager
    ''' lives in another assembly, so it is appended before the Where filter runs.
    ''' </summary>
    Private Shared ReadOnly Proxies As Type() =
        GetType(FenvoNix.Net.Api.OrderManager.OrderManager).Assembly.GetTypes().
            Concat({GetType(UpdateManager)}).Where(Function(t) t.IsSubclassOf(GetType(SoapHttpClientProtocol))).ToArray()

    <Fact>
    Public Sub AddressComesFromSettingsAndLocalAddressSwitchesDefaultCredentials()
        ' Pins the size of the proxy set, so adding or removing a proxy class fails here until the
        ' number is changed.
        Assert.Equal(10, Proxies.Length)
        For Each t In Proxies
            Dim proxy As Object = Activator.CreateInstance(t)
            Assert.Equal("http://localhost:8080/" & t.Name & ".asmx", proxy.Url)
            Assert.True(proxy.UseDefaultCredentials)
            ' Changing only the port keeps a local host, so default credentials stay on. Moving to
            ' another host turns them off.
            proxy.Url = "http://localhost:9090/" & t.Name & ".asmx"
            Assert.True(proxy.UseDefaultCredentials)
            proxy.Url = "http://example.org/" & t.Name & ".asmx"
            Assert.False(proxy.UseDefaultCredentials)

            ' A fresh instance shows that once UseDefaultCredentials is assigned explicitly, a
            ' later non-local Url no longer clears it.
            Dim chosen As Object = Activator.CreateInstance(t)
            chosen.UseDefaultCredentials = True
            chosen.Url = "http://example.org/" & t.Name & ".asmx"
            Assert.True(chosen.UseDefaultCredentials)
        Next
    End Sub

    <Fact>
    Public Sub RefusalRaisesSoapExceptionAndAsyncHandsItOn()
        Dim update As New UpdateManager()
        ' The service refuses a read at position 1000000, and the synchronous call surfaces that
        ' refusal as a SoapException.
        Assert.Throws(Of SoapException)(Function() update.GetReleaseFile(1, 1000000, 10))
        ' The async form with offset -1 reports the fault through the completed event's Error
        ' instead of throwing. Reading Result then throws TargetInvocationException.
        Dim e = Fixture.Completed(Of GetReleaseFileCompletedEventArgs)(Sub(done)
                                                                          AddHandler update.GetReleaseFileCompleted, AddressOf done.Invoke
                                                                          update.GetReleaseFileAsync(1, -1, 10)
                                                                      End Sub)
        Assert.IsType(Of SoapException)(e.Error)
        Assert.Throws(Of TargetInvocationException)(Function() e.Result)
    End Sub
End Class
