' Stand-in for Microsoft SQL Server: the listening side of the server. Options:
'   --address 127.0.0.1  --port 49512  --pg "<Npgsql connection string>"  --schema <folder of *.sql>
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program
    Public PgConnectionString As String = "Host=127.0.0.1;Port=5432;Username=postgres;Password=postgres"

    Function Main(args As String()) As Integer
        Dim address = "127.0.0.1", port = 49512
        For i = 0 To args.Length - 2 Step 2
            Select Case args(i)
                Case "--address" : address = args(i + 1)
                Case "--port" : port = CInt(args(i + 1))
                Case "--pg" : PgConnectionString = args(i + 1)
                Case "--schema" : Environment.SetEnvironmentVariable("LIGHTERP_SCHEMA_DIR", IO.Path.GetFullPath(args(i + 1)))
                Case Else : Console.Error.WriteLine("unknown option " & args(i)) : Return 2
            End Select
        Next
        If args.Length Mod 2 <> 0 Then Console.Error.WriteLine("usage: SqlServerStandIn [--address a] [--port n] [--pg connstr] [--schema dir]") : Return 2
        Text.Encoding.RegisterProvider(Text.CodePagesEncodingProvider.Instance)
        ' The program's database is made ready (created from the schema when missing) before any client can log in.
        Try
            SessionFactory.Open("LIGHTERP", PgConnectionString).Close()
        Catch ex As Exception
            Console.Error.WriteLine("database LIGHTERP: " & ex.Message)
        End Try
        Dim listener As New TcpListener(IPAddress.Parse(address), port)
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on " & address & ":" & port)
        Dim spid = 50
        Do
            Dim client = listener.AcceptTcpClient()
            spid += 1
            Dim conn As New TdsConnection(client, spid)
            Dim t As New Thread(AddressOf conn.Run) With {.IsBackground = True}
            t.Start()
        Loop
    End Function
End Module
