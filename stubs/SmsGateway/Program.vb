' Stand-in for the SMS gateway (sms.mobile-media.in) for this project. It listens on 127.0.0.1 as the
' HTTP proxy that the program's proxy setting (or http_proxy) names, and answers the gateway's own
' calls itself: on "port" it asks the proxy login, on "direct_port" (the open way out that http_proxy
' names when the program's proxy setting is off) none. api/sendsms.php records the message and
' answers "Transaction ID: <id>"; api/querystatus.php answers that message's status; a bad login, a
' missing number or text, an unknown id get an error line. Messages go to <run folder>/sms/messages.tsv,
' one a line: id, time, status, number, sender id, gateway, text.
' Usage: SmsGatewayStandIn <settings file> <run folder>
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module Program
    Dim Settings As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Dim LogFile As String
    ReadOnly FileLock As New Object

    Function Main(args As String()) As Integer
        For Each L In File.ReadAllLines(args(0))
            Dim I = L.IndexOf("="c)
            If I > 0 AndAlso Not L.TrimStart.StartsWith("#") Then Settings(L.Substring(0, I).Trim) = L.Substring(I + 1).Trim
        Next
        Directory.CreateDirectory(Path.Combine(args(1), "sms"))
        LogFile = Path.Combine(args(1), "sms", "messages.tsv")
        Dim Direct As New Thread(Sub() Listen(Integer.Parse(Setting("direct_port")), False)) With {.IsBackground = True}
        Direct.Start()
        Console.WriteLine("SMS gateway stand-in on 127.0.0.1:" & Setting("port") & " and :" & Setting("direct_port") & ", messages in " & LogFile)
        Listen(Integer.Parse(Setting("port")), Setting("proxy_user") <> "")
        Return 0
    End Function

    Sub Listen(port As Integer, askLogin As Boolean)
        Dim Listener As New TcpListener(IPAddress.Loopback, port)
        Listener.Start()
        Do
            Dim Client = Listener.AcceptTcpClient()
            Dim T As New Thread(Sub() Serve(Client, askLogin)) With {.IsBackground = True}
            T.Start()
        Loop
    End Sub

    Function Setting(name As String) As String
        Dim V As String = Nothing
        Return If(Settings.TryGetValue(name, V), V, "")
    End Function

    ''' <summary>One request a connection: read it, answer it, close.</summary>
    Sub Serve(client As TcpClient, askLogin As Boolean)
        Using client
            Try
                Dim Stream = client.GetStream()
                Dim Reader As New StreamReader(Stream, Encoding.Latin1)
                Dim RequestLine = Reader.ReadLine()
                If RequestLine Is Nothing Then Exit Sub
                Dim Headers As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                Do
                    Dim H = Reader.ReadLine()
                    If String.IsNullOrEmpty(H) Then Exit Do
                    Dim C = H.IndexOf(":"c)
                    If C > 0 Then Headers(H.Substring(0, C).Trim) = H.Substring(C + 1).Trim
                Loop
                Dim Parts = RequestLine.Split(" "c)
                Dim Status As Integer = 200, Extra As String = "", Body As String
                If Parts.Length < 3 Then
                    Status = 400 : Body = "Bad request"
                Else
                    Body = Handle(Parts(1), Headers, askLogin, Status, Extra)
                End If
                Console.WriteLine(RequestLine & " -> " & Status & " " & Body)
                Dim Bytes = Encoding.UTF8.GetBytes(Body & vbCrLf)
                Dim Head = "HTTP/1.1 " & Status & " " & ReasonText(Status) & vbCrLf & Extra &
                           "Content-Type: text/plain; charset=utf-8" & vbCrLf & "Content-Length: " & Bytes.Length & vbCrLf &
                           "Connection: close" & vbCrLf & "Proxy-Connection: close" & vbCrLf & vbCrLf
                Stream.Write(Encoding.ASCII.GetBytes(Head))
                Stream.Write(Bytes)
            Catch ex As Exception
                Console.WriteLine("error: " & ex.Message)
            End Try
        End Using
    End Sub

    Function ReasonText(status As Integer) As String
        Select Case status
            Case 200 : Return "OK"
            Case 404 : Return "Not Found"
            Case 407 : Return "Proxy Authentication Required"
            Case 502 : Return "Bad Gateway"
            Case Else : Return "Bad Request"
        End Select
    End Function

    ''' <summary>The answer to one request for target (absolute through the proxy, or a plain path).</summary>
    Function Handle(target As String, headers As Dictionary(Of String, String), askLogin As Boolean, ByRef status As Integer, ByRef extra As String) As String
        Dim PathAndQuery = target
        If target.StartsWith("http://", StringComparison.OrdinalIgnoreCase) Then
            If askLogin Then
                Dim Given As String = Nothing
                headers.TryGetValue("Proxy-Authorization", Given)
                Dim Wanted = "Basic " & Convert.ToBase64String(Encoding.UTF8.GetBytes(Setting("proxy_user") & ":" & Setting("proxy_pass")))
                ' The header must equal the expected text exactly, so a scheme written as "basic"
                ' or with extra spaces is refused, though HTTP reads authentication scheme names
                ' without regard to case.
                If Given <> Wanted Then
                    status = 407 : extra = "Proxy-Authenticate: Basic realm=""proxy""" & vbCrLf
                    Return "Proxy login required"
                End If
            End If
            Dim U As New Uri(target)
            ' Only the host named by the "host" setting is answered; any other host gets 502,
            ' where a real HTTP proxy would forward the request to it.
            If Not String.Equals(U.Host, Setting("host"), StringComparison.OrdinalIgnoreCase) Then
                status = 502 : Return "No route to " & U.Host & " from this machine"
            End If
            PathAndQuery = U.PathAndQuery
        End If
        Dim Q = ParseQuery(PathAndQuery)
        Dim PagePath = PathAndQuery.Split("?"c)(0).ToLowerInvariant
        If PagePath <> "/api/sendsms.php" AndAlso PagePath <> "/api/querystatus.php" Then status = 404 : Return "Not found"
        If Q("usr") <> Setting("sms_user") OrElse Q("pass") <> Setting("sms_pass") Then Return "Error: Invalid username or password"
        SyncLock FileLock
            Dim Lines = If(File.Exists(LogFile), File.ReadAllLines(LogFile), New String() {})
            If PagePath = "/api/querystatus.php" Then
                For Each L In Lines
                    Dim F = L.Split(vbTab)
                    If F(0) = Q("msgid").Trim Then Return F(2) & " to " & F(3) & " at " & F(1)
                Next
                Return "Error: Invalid message id"
            End If
            If Q("msisdn") = "" Then Return "Error: Mobile number missing"
            If Not Q("msisdn").All(AddressOf Char.IsDigit) Then Return "Error: Invalid mobile number " & Q("msisdn")
            If Q("msg") = "" Then Return "Error: Message text missing"
            Dim Id = (Lines.Length + 1).ToString
            Dim Row = String.Join(vbTab, {Id, Date.Now.ToString("yyyy-MM-dd HH:mm:ss"), "SUBMITTED", Q("msisdn"), Q("sid"), Q("gw"),
                                          Q("msg").Replace(vbTab, " ").Replace(vbCr, " ").Replace(vbLf, " ")})
            File.AppendAllLines(LogFile, {Row})
            Return "Transaction ID: " & Id
        End SyncLock
    End Function

    ''' <summary>The query's values, unescaped; a missing name gives "".</summary>
    Function ParseQuery(pathAndQuery As String) As Dictionary(Of String, String)
        Dim Q As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each N In {"usr", "pass", "msisdn", "sid", "gw", "msg", "msgid"}
            Q(N) = ""
        Next
        Dim At = pathAndQuery.IndexOf("?"c)
        If At < 0 Then Return Q
        For Each Pair In pathAndQuery.Substring(At + 1).Split("&"c)
            Dim E = Pair.IndexOf("="c)
            If E > 0 Then Q(Pair.Substring(0, E)) = Uri.UnescapeDataString(Pair.Substring(E + 1).Replace("+", " "))
        Next
        Return Q
    End Function
End Module
