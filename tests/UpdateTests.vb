Imports System.IO
Imports System.Security.Cryptography
Imports System.Web.Services.Protocols
Imports FenvoNix.Net.Update.UpdateOnline
Imports Xunit
Imports Fixture = FenvoNix.Tests.StandInFixture

''' <summary>
''' Exercises the UpdateManager proxy against the host started by the shared collection fixture. It
''' covers release and beta metadata, chunked and async downloads, and the internal update that
''' needs an account. Expected sizes and MD5 hashes come from files in the data folder beside the
''' test binaries, so those files must match what the host serves.
''' </summary>
<Collection("stand-in")>
Public Class UpdateTests

    Private Shared Function DataFile(pattern As String) As Byte()
        ' Exactly one file in the data folder must match the pattern, because Single throws when
        ' there are none or several.
        Return File.ReadAllBytes(Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data"), pattern).Single())
    End Function

    Private Shared Function Md5Hex(bytes As Byte()) As String
        ' Gives the hash as uppercase hex without dashes, e.g. bytes 0A 1B become 0A1B, which is
        ' the form compared with release.Hash.
        Return BitConverter.ToString(MD5.Create().ComputeHash(bytes)).Replace("-", "")
    End Function

    <Fact>
    Public Sub U1_ReleaseAndRolloutGiveTheReleaseItem()
        Dim update As New UpdateManager()
        Dim release = update.Release(1)
        Assert.Equal("2.4.1", release.Version)
        Assert.Equal(DataFile("Release-*").Length, release.FileSize)
        Assert.Equal(Md5Hex(DataFile("Release-*")), release.Hash)
        ' For client version 2.3.0 the release is offered. For 2.4.1 itself, Nothing comes back.
        Assert.Equal("2.4.1", update.ReleaseRollout(1, "2.3.0").Version)
        Assert.Null(update.ReleaseRollout(1, "2.4.1"))
        ' The async rollout for version 2.0 must return the same release, identified by its hash.
        Dim e = Fixture.Completed(Of ReleaseRolloutCompletedEventArgs)(Sub(done)
                                                                          AddHandler update.ReleaseRolloutCompleted, AddressOf done.Invoke
                                                                          update.ReleaseRolloutAsync(1, "2.0")
                                                                      End Sub)
        Assert.Equal(release.Hash, e.Result.Hash)
    End Sub

    <Fact>
    Public Sub U2_ReleaseFileComesInChunks()
        Dim update As New UpdateManager()
        Dim release = update.Release(1)
        Dim received As New List(Of Byte)()
        ' Requests 100 bytes at the current offset until FileSize is reached, so the last chunk is
        ' shorter. A 250-byte file, for example, yields 100, 100 and then 50 bytes.
        While received.Count < release.FileSize
            Dim chunk = update.GetReleaseFile(1, received.Count, 100)
            Assert.Equal(Math.Min(100, release.FileSize - received.Count), chunk.Length)
            received.AddRange(chunk)
        End While
        ' Hashing the reassembled bytes shows the chunks neither overlap nor leave gaps.
        Assert.Equal(release.Hash, Md5Hex(received.ToArray()))
    End Sub

    <Fact>
    Public Sub U3_BetaItemAndFile()
        Dim update As New UpdateManager()
        Dim beta = update.Beta(1)
        Assert.Equal("2.5.0", beta.Version)
        Dim e = Fixture.Completed(Of GetBetaFileCompletedEventArgs)(Sub(done)
                                                                       AddHandler update.GetBetaFileCompleted, AddressOf done.Invoke
                                                                       ' Requests the whole beta file in one async call.
                                                                       ' FileSize is converted with CInt, so the size must
                                                                       ' fit in an Integer.
                                                                       update.GetBetaFileAsync(1, 0, CInt(beta.FileSize))
                                                                   End Sub)
        Assert.Equal(DataFile("Beta-*"), e.Result)
    End Sub

    <Fact>
    Public Sub U4_InternalUpdateNeedsTheAccount()
        Dim user = Fixture.NewAccount()
        Dim update As New UpdateManager()
        ' The new account's password pw unlocks the internal version and file, while the size
        ' query takes only the key.
        Assert.Equal("2.5.0.17", update.CurrentVersionInternal("key", user, "pw"))
        Dim size = update.UpdateSizeInternal("key")
        Assert.Equal(DataFile("Internal-*").Length, size)
        ' Starting 10 bytes before the end and asking for 50 returns just those last 10 bytes, so
        ' the count is cut at the file end.
        Assert.Equal(DataFile("Internal-*").Skip(size - 10).ToArray(), update.GetUpdateFileInternal("key", user, "pw", size - 10, 50))
        ' A wrong password is refused with a SoapException.
        Assert.Throws(Of SoapException)(Function() update.GetUpdateFileInternal("key", user, "wrong", 0, 10))
    End Sub
End Class
