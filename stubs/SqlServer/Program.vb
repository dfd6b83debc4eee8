' Stand-in for Microsoft SQL Server, which can't be had on these machines. It listens for TDS 7.4,
' the part that System.Data.SqlClient uses (pre-login, login, stored-procedure calls), and hands
' every call on to MariaDB, which does the real work: the login goes to MariaDB with the user name,
' password and database the client sent, and each procedure is CALLed there with the sent values.
' Usage: SqlServer [port, default 1433] [MariaDB host:port, default 127.0.0.1:3306]
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program
    Sub Main(args As String())
        Dim nPort As Integer = If(args.Length > 0, CInt(args(0)), 1433)
        Dim sMaria() As String = If(args.Length > 1, args(1), "127.0.0.1:3306").Split(":"c)
        Dim nMariaPort As Integer = If(sMaria.Length > 1, CInt(sMaria(1)), 3306)

        Dim oListener As New TcpListener(IPAddress.Loopback, nPort)
        oListener.Start()
        Console.WriteLine($"SQL Server stand-in on 127.0.0.1:{nPort}, handing calls to MariaDB at {sMaria(0)}:{nMariaPort}")
        Do
            Dim oSession As New TdsSession(oListener.AcceptTcpClient(), sMaria(0), nMariaPort)
            Dim oThread As New Thread(AddressOf oSession.Run) With {.IsBackground = True}
            oThread.Start()
        Loop
    End Sub
End Module
