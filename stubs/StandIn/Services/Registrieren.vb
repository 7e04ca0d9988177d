' Part of the stand-in for the FenvoNix back end (not the real service): registration, which
' makes the accounts and keeps the users' address data.
Imports FenvoNix.Net.Api.Registrieren

Public Class Registrieren

    Private ReadOnly store As Store

    Public Sub New(store As Store)
        Me.store = store
    End Sub

    Public Function CreateDemoAccount(DID As String, email As String, password As String, hash As String) As Integer
        If String.IsNullOrEmpty(email) OrElse String.IsNullOrEmpty(password) Then Throw Store.Refusal("email and password are needed")
        If store.Accounts.ContainsKey(email) Then Throw Store.Refusal("There is an account for " & email)
        Return store.AddAccount(email, password).Number
    End Function

    Public Sub Registriere(user As UserItem, hash As String)
        If user Is Nothing OrElse String.IsNullOrEmpty(user.Email) Then Throw Store.Refusal("Email is empty")
        store.Registrations(user.Email) = user
    End Sub
End Class
