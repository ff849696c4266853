' Stand-in for SQL Server written for this project (SAV72Pedidos): not SQL Server itself.
' mono SqlServer.exe <port> <sqlite-file> <script.sql>
' Listens on 127.0.0.1:<port>, speaks TDS and runs the SQL on SQLite. A missing <sqlite-file> is made from
' <script.sql> (T-SQL). Any login is accepted. Set SQLSERVER_STANDIN_LOG=1 to see the SQL on stderr.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program
    Function Main(args As String()) As Integer
        If args.Length < 3 Then
            Console.Error.WriteLine("usage: mono SqlServer.exe <port> <sqlite-file> <script.sql>")
            Return 2
        End If
        Dim port = Integer.Parse(args(0))
        Dim db As New Database
        Try
            db.Open(args(1), args(2))
        Catch ex As Exception
            Console.Error.WriteLine("cannot open the database: " & ex.Message)
            Return 1
        End Try
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        Try
            listener.Start()
        Catch ex As SocketException
            Console.Error.WriteLine("cannot listen on 127.0.0.1:" & port & ": " & ex.Message)
            Return 1
        End Try
        Console.WriteLine("listening on 127.0.0.1:" & port)
        Console.Out.Flush()
        Dim spid = 50
        Do
            Dim client = listener.AcceptTcpClient()
            client.NoDelay = True
            spid += 1
            Dim session As New TdsSession(client, db, spid)
            Dim th As New Thread(AddressOf session.Run) With {.IsBackground = True}
            th.Start()
        Loop
    End Function
End Module
