' A caller of the parts: creates proxies (addresses from their settings), calls a few
' operations of 002 and 003 against the running back end and prints what comes back.
Imports System.Threading
Imports FenvoNix.Net.Api
Imports FenvoNix.Net.Update.UpdateOnline

Module Program

    Sub Main()
        Dim info As New ClientInfo.ClientInfo()
        Console.WriteLine("Address:            " & info.Url)
        Console.WriteLine("Minimal version:    " & info.ClientMinimalVersion())

        Dim company = New CompanyInfo.CompanyInfo().Info()
        Console.WriteLine("Company:            {0}, {1} {2}", company.Street, company.Zip, company.Ort)

        Dim cars = New CCManager.CCManager().GetCars({"Kombi", "Diesel"}, 0, 0, 3)
        ' Count and the length of Cars are printed apart, one as the number found and the other as
        ' how many came back.
        Console.WriteLine("Cars (Kombi Diesel): {0} found, first {1}:", cars.Count, cars.Cars.Length)
        For Each car In cars.Cars
            Console.WriteLine("  " & car)
        Next

        ' The current ticks make the address new on each run, and the same address and password
        ' are used again for CurrentVersionInternal below.
        Dim email = "demo" & DateTime.Now.Ticks & "@example.org"
        Console.WriteLine("Demo account:       #{0} {1}", New Registrieren.Registrieren().CreateDemoAccount("device-1", email, "secret", ""), email)

        Dim update As New UpdateManager()
        Dim release = update.Release(1)
        Console.WriteLine("Release:            {0}, {1} bytes, MD5 {2}", release.Version, release.FileSize, release.Hash)
        Console.WriteLine("Internal version:   " & update.CurrentVersionInternal("key", email, "secret"))

        ' The async form: the result comes with the completed event.
        Dim done As New ManualResetEvent(False)
        ' The handler is attached before BetaAsync starts the call, so the completed event cannot
        ' fire unseen, and it sets done only after printing.
        AddHandler update.BetaCompleted,
            Sub(sender, e)
                Console.WriteLine("Beta (async):       {0}, {1} bytes", e.Result.Version, e.Result.FileSize)
                done.Set()
            End Sub
        update.BetaAsync(1)
        ' Main blocks here until the handler has run, so the program cannot end before the beta
        ' result is printed.
        done.WaitOne()

        Try
            ' Only a SoapException is caught, so any other failure ends the program.
            update.CurrentVersionInternal("key", email, "wrong")
        Catch ex As System.Web.Services.Protocols.SoapException
            Console.WriteLine("Wrong password:     refused (" & ex.Message & ")")
        End Try
    End Sub
End Module
