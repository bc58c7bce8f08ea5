' Stand-in for SQL Server for this project: starts the TDS listener on 127.0.0.1, or loads a db/ script (--load).
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program
    Public PgConnectionString As String = "Host=127.0.0.1;Port=54329;Username=postgres;Database=itdept"
    Public BackupFolder As String = "backups"         ' where a Windows drive path of BACKUP/RESTORE (D:\x\y.bak) is kept
    Public PgBin As String = "/usr/lib/postgresql/15/bin"

    Function Main(args As String()) As Integer
        System.Text.Encoding.RegisterProvider(System.Text.CodePagesEncodingProvider.Instance)
        Dim port = 1433, loadDb As String = Nothing, loadFile As String = Nothing
        Dim i = 0
        While i < args.Length
            Select Case args(i)
                Case "--pg" : i += 1 : PgConnectionString = args(i)
                Case "--backups" : i += 1 : BackupFolder = args(i)
                Case "--pgbin" : i += 1 : PgBin = args(i)
                Case "--load" : loadDb = args(i + 1) : loadFile = args(i + 2) : i += 2
                Case Else : port = Integer.Parse(args(i))
            End Select
            i += 1
        End While
        If loadDb IsNot Nothing Then
            Try
                Session.LoadScript(PgConnectionString, loadDb, File.ReadAllText(loadFile))
                Return 0
            Catch ex As Exception
                Console.Error.WriteLine(loadFile & ": " & ex.Message)
                Return 1
            End Try
        End If
        ' Binds only to the loopback address, so other machines cannot connect, unlike SQL Server,
        ' whose TCP listener can accept remote clients.
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & port)
        Do
            Dim client = listener.AcceptTcpClient()
            Dim t As New Thread(Sub() Call New TdsConnection(client).Run())
            t.IsBackground = True
            t.Start()
        Loop
    End Function
End Module
