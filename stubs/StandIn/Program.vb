' The stand-in for the FenvoNix back end (not the real service): serves the proxies of the parts
' on http://localhost:8080/<ProxyClassName>.asmx, or on the port given as first argument.
Module Program

    Sub Main(args As String())
        Dim port = If(args.Length > 0, Integer.Parse(args(0)), 8080)
        Dim server As New Host(port)
        server.Start()
        Console.WriteLine("Stand-in for the FenvoNix back end listening on http://localhost:{0}/", port)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
