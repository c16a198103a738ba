' Stand-in for SQL Server, not the real server: see TdsServer.vb.
' Usage: SqlServerStandIn.exe PORT DATABASE-FILE SCHEMA-SCRIPT
Module Program

    Sub Main(ByVal args() As String)
        If args.Length < 3 Then
            Console.Error.WriteLine("usage: SqlServerStandIn.exe PORT DATABASE-FILE SCHEMA-SCRIPT")
            Environment.Exit(2)
        End If
        Dim server As New TdsServer(Integer.Parse(args(0)), args(1), args(2))
        server.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & args(0) & ", data in " & args(1))
        System.Threading.Thread.Sleep(System.Threading.Timeout.Infinite)
    End Sub
End Module
