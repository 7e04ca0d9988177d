Imports System.Threading
Imports Xunit

''' <summary>Starts the stand-in back end in-process on the address the parts' settings name.</summary>
Public Class StandInFixture
    Implements IDisposable

    Public Shared Host As StandIn.Host

    Public Sub New()
        Host = New StandIn.Host(8080)
        Host.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Host.Stop()
    End Sub

    ''' <summary>A new account, made through the Registrieren proxy; its password is "pw".</summary>
    Public Shared Function NewAccount() As String
        Dim email = Guid.NewGuid().ToString("N") & "@example.org"
        Call New FenvoNix.Net.Api.Registrieren.Registrieren().CreateDemoAccount("device", email, "pw", "")
        Return email
    End Function

    ''' <summary>Starts an async call and waits for its completed event's arguments.</summary>
    Public Shared Function Completed(Of T)(start As Action(Of Action(Of Object, T))) As T
        Dim result As T = Nothing
        Dim done As New ManualResetEventSlim()
        start(Sub(sender, e)
                  result = e
                  done.Set()
              End Sub)
        Assert.True(done.Wait(20000), "no completed event")
        Return result
    End Function
End Class

<CollectionDefinition("stand-in")>
Public Class StandInCollection
    Implements ICollectionFixture(Of StandInFixture)
End Class
