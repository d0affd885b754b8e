' Stand-in for SQL Server, which cannot be had here: a small TDS server that Mono's SqlClient
' talks to over TCP on 127.0.0.1, running the T-SQL it is sent on SQLite.
' Usage: SqlServer <port> <database file> <schema file>...
' A new database file gets the schema files (GO-separated T-SQL) loaded; an existing one is kept.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program
    Sub Main(args As String())
        Dim port = Integer.Parse(args(0))
        Dim db As New Database(args(1), args.Skip(2).ToArray())
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine($"SqlServer stand-in listening on 127.0.0.1:{port}")
        Do
            Dim client = listener.AcceptTcpClient()
            Dim worker As New Thread(Sub() Call New TdsSession(client, db).Run()) With {.IsBackground = True}
            worker.Start()
        Loop
    End Sub
End Module
