' Servers: a stand-in for the program's servers.
' Usage: mono Servers.exe PORT
' Starts ProxyServer on 127.0.0.1:PORT with the data folder beside the exe and runs until killed.
Imports System.Threading

Module Program

    Function Main(args As String()) As Integer
        Dim port As Integer
        If args.Length < 1 OrElse Not Integer.TryParse(args(0), port) OrElse port < 0 OrElse port > 65535 Then
            Console.Error.WriteLine("usage: Servers.exe PORT")
            Return 2
        End If
        Dim server As New ProxyServer(ProxyServer.DefaultDataFolder)
        server.Start(port)
        Console.WriteLine("Servers: stand-in for the program's servers, HTTP proxy on 127.0.0.1:{0}, data {1}", server.Port, server.DataFolder)
        Thread.Sleep(Timeout.Infinite)
        Return 0
    End Function

End Module
