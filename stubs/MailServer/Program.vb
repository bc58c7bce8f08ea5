' Stand-in for the mail server (SMTP with STARTTLS and a login) that EmailMessanger sends through, for
' this project. It listens on 127.0.0.1, takes EHLO/HELO, STARTTLS with the certificate the start
' script makes, AUTH PLAIN or LOGIN checked against the accounts in its settings file, then
' MAIL/RCPT/DATA, and stores each message as it came, after two envelope lines (X-Envelope-From,
' X-Envelope-To), in <run folder>/mail/<time>-<n>.eml.
' Usage: MailServerStandIn <settings file> <run folder> <certificate .pem> <key .pem>
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Threading

Module Program
    Dim Port As Integer
    ReadOnly Accounts As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Dim MailFolder As String
    Dim Certificate As X509Certificate2
    Dim Count As Integer

    Function Main(args As String()) As Integer
        For Each L In File.ReadAllLines(args(0))
            If L.StartsWith("port=") Then Port = Integer.Parse(L.Substring(5).Trim)
            If L.StartsWith("account=") Then
                Dim A = L.Substring(8).Trim.Split(" "c, 2)
                Accounts(A(0)) = A(1).Trim
            End If
        Next
        MailFolder = Path.Combine(args(1), "mail")
        Directory.CreateDirectory(MailFolder)
        ' The key is taken out of PEM form into PKCS#12, which SslStream wants for a server on Linux.
        Dim Pem = X509Certificate2.CreateFromPemFile(args(2), args(3))
        Certificate = X509CertificateLoader.LoadPkcs12(Pem.Export(X509ContentType.Pkcs12), Nothing)
        Dim Listener As New TcpListener(IPAddress.Loopback, Port)
        Listener.Start()
        Console.WriteLine("Mail server stand-in on 127.0.0.1:" & Port & ", mail in " & MailFolder)
        Do
            Dim Client = Listener.AcceptTcpClient()
            Dim T As New Thread(Sub() Serve(Client)) With {.IsBackground = True}
            T.Start()
        Loop
    End Function

    Sub Serve(client As TcpClient)
        Using client
            Dim S As Stream = client.GetStream()
            Dim Reader As New StreamReader(S, Encoding.Latin1)
            Dim Send = Sub(text As String)
                           Dim B = Encoding.ASCII.GetBytes(text & vbCrLf)
                           S.Write(B, 0, B.Length)
                       End Sub
            Dim Tls = False, LoggedIn = False, From As String = Nothing
            Dim Rcpt As New List(Of String)
            Try
                Send("220 localhost ESMTP mail server stand-in")
                Do
                    Dim Line = Reader.ReadLine()
                    If Line Is Nothing Then Exit Do
                    Dim Verb = Line.Split(" "c)(0).ToUpperInvariant
                    Dim Arg = If(Line.Length > Verb.Length, Line.Substring(Verb.Length + 1).Trim, "")
                    Select Case Verb
                        Case "EHLO"
                            Send("250-localhost")
                            If Tls Then Send("250-AUTH PLAIN LOGIN") Else Send("250-STARTTLS")
                            Send("250 8BITMIME")
                        Case "HELO" : Send("250 localhost")
                        Case "STARTTLS"
                            If Tls Then Send("503 5.5.1 TLS already active") : Continue Do
                            Send("220 2.0.0 Ready to start TLS")
                            Dim Ssl As New SslStream(S)
                            ' Mono's SmtpClient offers TLS 1.0 only, so the old versions are let in here.
#Disable Warning SYSLIB0039
                            Ssl.AuthenticateAsServer(Certificate, False, System.Security.Authentication.SslProtocols.Tls Or System.Security.Authentication.SslProtocols.Tls11 Or System.Security.Authentication.SslProtocols.Tls12, False)
#Enable Warning SYSLIB0039
                            S = Ssl : Reader = New StreamReader(S, Encoding.Latin1)
                            Tls = True : LoggedIn = False : From = Nothing : Rcpt.Clear()
                        Case "AUTH"
                            If Not Tls Then Send("538 5.7.11 Encryption required") : Continue Do
                            Dim A = Arg.Split(" "c)
                            Dim User As String, Pass As String
                            If A(0).ToUpperInvariant = "PLAIN" Then
                                If A.Length < 2 Then Send("334 ") : A = {"PLAIN", Reader.ReadLine()}
                                Dim P = Decode(A(1)).Split(ChrW(0))
                                If P.Length < 3 Then Send("501 5.5.2 Bad AUTH PLAIN") : Continue Do
                                ' The first NUL-separated field (the authorization identity) is
                                ' ignored here, where SMTP AUTH PLAIN has the server check that
                                ' the logged-in user may act as it.
                                User = P(1) : Pass = P(2)
                            ElseIf A(0).ToUpperInvariant = "LOGIN" Then
                                If A.Length < 2 Then Send("334 VXNlcm5hbWU6") : A = {"LOGIN", Reader.ReadLine()}
                                User = Decode(A(1))
                                Send("334 UGFzc3dvcmQ6")
                                Pass = Decode(Reader.ReadLine())
                            Else
                                Send("504 5.5.4 Unrecognised authentication type") : Continue Do
                            End If
                            Dim Wanted As String = Nothing
                            LoggedIn = Accounts.TryGetValue(User, Wanted) AndAlso Wanted = Pass
                            Console.WriteLine("AUTH " & User & If(LoggedIn, " accepted", " refused"))
                            Send(If(LoggedIn, "235 2.7.0 Authentication successful", "535 5.7.8 Authentication credentials invalid"))
                        Case "MAIL"
                            If Not LoggedIn Then Send("530 5.7.0 Authentication required") : Continue Do
                            ' Parameters after the address, such as SIZE=, are dropped and the
                            ' address's form is never checked; an SMTP server refuses a malformed
                            ' path instead.
                            From = Address(Arg) : Rcpt.Clear() : Send("250 2.1.0 Ok")
                        Case "RCPT"
                            If From Is Nothing Then Send("503 5.5.1 MAIL first") : Continue Do
                            Rcpt.Add(Address(Arg)) : Send("250 2.1.5 Ok")
                        Case "DATA"
                            If Rcpt.Count = 0 Then Send("503 5.5.1 RCPT first") : Continue Do
                            Send("354 End data with <CR><LF>.<CR><LF>")
                            Dim Msg As New StringBuilder
                            Msg.Append("X-Envelope-From: " & From & vbCrLf & "X-Envelope-To: " & String.Join(", ", Rcpt) & vbCrLf)
                            Do
                                Dim D = Reader.ReadLine()
                                ' A stream that ends before the lone dot still stores the lines
                                ' read so far as a message; under SMTP a message is accepted only
                                ' once that dot arrives, and a dropped connection abandons it.
                                If D Is Nothing OrElse D = "." Then Exit Do
                                Msg.Append(If(D.StartsWith(".."), D.Substring(1), D) & vbCrLf)
                            Loop
                            Dim Name = Date.Now.ToString("yyyyMMdd-HHmmss") & "-" & Interlocked.Increment(Count) & ".eml"
                            File.WriteAllText(Path.Combine(MailFolder, Name), Msg.ToString, Encoding.Latin1)
                            Console.WriteLine("stored " & Name & " from " & From & " to " & String.Join(", ", Rcpt))
                            From = Nothing : Rcpt.Clear()
                            Send("250 2.0.0 Ok: queued as " & Name)
                        Case "RSET" : From = Nothing : Rcpt.Clear() : Send("250 2.0.0 Ok")
                        Case "NOOP" : Send("250 2.0.0 Ok")
                        Case "QUIT" : Send("221 2.0.0 Bye") : Exit Do
                        Case Else : Send("502 5.5.2 Command not recognised")
                    End Select
                Loop
            Catch ex As Exception
                Console.WriteLine("error: " & ex.Message)
            End Try
        End Using
    End Sub

    Function Decode(b64 As String) As String
        Try
            Return Encoding.UTF8.GetString(Convert.FromBase64String(If(b64, "").Trim))
        Catch ex As FormatException
            Return ""
        End Try
    End Function

    ''' <summary>The address in "FROM:&lt;a@b&gt; SIZE=1" or "TO:&lt;a@b&gt;".</summary>
    Function Address(arg As String) As String
        Dim A = arg.Substring(arg.IndexOf(":"c) + 1).Trim
        If A.StartsWith("<") Then A = A.Substring(1, Math.Max(0, A.IndexOf(">"c) - 1))
        Return A
    End Function
End Module
