' Stand-in for SQL Server: the command line that starts the TDS server on loopback.
Module Program

    ' SqlServer.exe DATAFILE USER [PASSWORD] [PORT]: the password is empty and the port 1433 when not given.
    Sub Main(args As String())
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: SqlServer.exe DATAFILE USER [PASSWORD] [PORT]")
            Environment.Exit(2)
        End If
        Dim server As New TdsServer(args(0), args(1), If(args.Length > 2, args(2), ""), If(args.Length > 3, CInt(args(3)), 1433))
        server.Start()
        Console.WriteLine("SQL Server stand-in on loopback port " & server.Port & ", serving " & args(0))
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module
