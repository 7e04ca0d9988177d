' Part of the stand-in for the FenvoNix back end (not the real service): error reports and
' settings uploads, kept in memory.
Imports FenvoNix.Net.Api.SettingsReport

Public Class ErrorReportManager

    ''' <summary>Every report received: the operation's name, then its fields in order.</summary>
    Public ReadOnly Reports As New List(Of String())()

    Public Sub TransferCustomerReport(kundenNummer As String, errorReport As String, Hash As String)
        If String.IsNullOrEmpty(errorReport) Then Throw Store.Refusal("errorReport is empty")
        Reports.Add({"TransferCustomerReport", kundenNummer, errorReport, Hash})
    End Sub

    Public Sub AddSystemException(Section As String, [class] As String, [function] As String, exeption As String, customText As String, Hash As String)
        Add("AddSystemException", Section, [class], [function], exeption, customText, Hash)
    End Sub

    Public Sub AddWebException(Section As String, [class] As String, [function] As String, exeption As String, customText As String, Hash As String)
        Add("AddWebException", Section, [class], [function], exeption, customText, Hash)
    End Sub

    Private Sub Add(operation As String, Section As String, [class] As String, [function] As String, exeption As String, customText As String, Hash As String)
        If String.IsNullOrEmpty(exeption) Then Throw Store.Refusal("exeption is empty")
        Reports.Add({operation, Section, [class], [function], exeption, customText, Hash})
    End Sub
End Class

Public Class SettingsReport

    Private ReadOnly store As Store

    ''' <summary>The uploaded files' bytes, by user name and then by file name.</summary>
    Public ReadOnly Files As New Dictionary(Of String, Dictionary(Of String, Byte()))()

    Public Sub New(store As Store)
        Me.store = store
    End Sub

    Public Sub UploadSettings(Benutzername As String, Passwort As String, files As SettingsReportItem())
        store.Login(Benutzername, Passwort)
        If files Is Nothing Then Return
        If files.Any(Function(f) String.IsNullOrEmpty(f.Name)) Then Throw Store.Refusal("A file has no Name")
        If Not Me.Files.ContainsKey(Benutzername) Then Me.Files.Add(Benutzername, New Dictionary(Of String, Byte())())
        For Each f In files
            Me.Files(Benutzername)(f.Name) = f.Buffer
        Next
    End Sub
End Class
