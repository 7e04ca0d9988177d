' Part of the stand-in for the FenvoNix back end (not the real service): the update service,
' serving the release, beta and internal update files in data/ (the version is in the file name).
Imports System.IO
Imports FenvoNix.Net.Update.UpdateOnline

Public Class UpdateManager

    Private ReadOnly store As Store
    Private ReadOnly releaseFile, betaFile, internalFile As String

    Public Sub New(store As Store)
        Me.store = store
        releaseFile = Directory.GetFiles(store.DataDir, "Release-*").Single()
        betaFile = Directory.GetFiles(store.DataDir, "Beta-*").Single()
        internalFile = Directory.GetFiles(store.DataDir, "Internal-*").Single()
    End Sub

    Private Shared Function Version(file As String) As String
        Dim name = Path.GetFileNameWithoutExtension(file)
        Return name.Substring(name.IndexOf("-"c) + 1)
    End Function

    Private Shared Function Item(file As String) As BaseUpdateItem
        Dim bytes = System.IO.File.ReadAllBytes(file)
        Using md5 = System.Security.Cryptography.MD5.Create()
            Return New BaseUpdateItem With {.Version = Version(file), .FileSize = bytes.Length,
                .Hash = BitConverter.ToString(md5.ComputeHash(bytes)).Replace("-", "")}
        End Using
    End Function

    Private Shared Function Chunk(file As String, readFrom As Integer, length As Integer) As Byte()
        Dim bytes = System.IO.File.ReadAllBytes(file)
        If readFrom < 0 OrElse readFrom >= bytes.Length Then Throw Store.Refusal("readFrom lies outside the file")
        Return bytes.Skip(readFrom).Take(length).ToArray()
    End Function

    Public Function Release(key As Integer) As BaseUpdateItem
        Return Item(releaseFile)
    End Function

    Public Function ReleaseRollout(key As Integer, currentVersionString As String) As BaseUpdateItem
        Return If(currentVersionString = Version(releaseFile), Nothing, Item(releaseFile))
    End Function

    Public Function GetReleaseFile(key As Integer, readFrom As Integer, length As Integer) As Byte()
        Return Chunk(releaseFile, readFrom, length)
    End Function

    Public Function Beta(key As Integer) As BaseUpdateItem
        Return Item(betaFile)
    End Function

    Public Function GetBetaFile(key As Integer, readFrom As Integer, length As Integer) As Byte()
        Return Chunk(betaFile, readFrom, length)
    End Function

    Public Function CurrentVersionInternal(key As String, username As String, password As String) As String
        store.Login(username, password)
        Return Version(internalFile)
    End Function

    Public Function UpdateSizeInternal(key As String) As Integer
        Return CInt(New FileInfo(internalFile).Length)
    End Function

    Public Function GetUpdateFileInternal(key As String, username As String, password As String, readFrom As Integer, length As Integer) As Byte()
        store.Login(username, password)
        Return Chunk(internalFile, readFrom, length)
    End Function
End Class
