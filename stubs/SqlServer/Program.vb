' Stand-in for Microsoft SQL Server, which can't be had here. It listens on 127.0.0.1 at the port
' of its settings (14330 unless told), speaks TDS 7.4 (the public MS-TDS specification) to the
' framework's own SqlClient, and hands every statement on to MariaDB through MySqlConnector,
' answering with MariaDB's own results and errors. server.sh beside it starts and stops both.
Imports System.Configuration
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program
    Sub Main()
        Dim port As String = If(ConfigurationManager.AppSettings("port"), "14330")
        Dim mariadb As String = ConfigurationManager.AppSettings("mariadb")
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(port))
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1," & port)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim session As New Session(client, mariadb)
            Dim t As New Thread(AddressOf session.Run) With {.IsBackground = True}
            t.Start()
        Loop
    End Sub
End Module
