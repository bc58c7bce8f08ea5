' Stand-in for SQL Server for this project: one client connection speaking TDS 7.4 (pre-login, login, SQL batch,
' RPC sp_executesql, transaction manager requests, attention); the statements go to a Session (Executor.vb).
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports System.Text.RegularExpressions

Public Class TdsConnection
    Private Const DONE As Byte = &HFD, DONEPROC As Byte = &HFE, DONEINPROC As Byte = &HFF
    Private Const DONE_MORE = 1, DONE_ERROR = 2, DONE_COUNT = &H10, DONE_ATTN = &H20
    Public Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}   ' SQL_Latin1_General_CP1_CI_AS
    Private Shared lastTransaction As Long

    Private ReadOnly client As TcpClient
    Private ReadOnly net As NetworkStream
    Private session As Session
    Private loginDatabase As String
    Private packetSize As Integer = 4096
    Private transactionId As Long

    Public Sub New(client As TcpClient)
        Me.client = client
        net = client.GetStream()
    End Sub

    Public Sub Run()
        Try
            Do
                Dim type As Byte, status As Byte
                Dim msg = ReadMessage(type, status)
                If msg Is Nothing Then Exit Do
                If (status And &H18) <> 0 AndAlso session IsNot Nothing Then    ' pooled connection reused: reset it
                    ' A reset here only ends an open transaction and restores the login database,
                    ' while SQL Server's reset also clears session state such as SET options and
                    ' temporary tables.
                    If session.InTransaction AndAlso (status And &H10) = 0 Then session.Rollback()
                    session.Database = loginDatabase
                End If
                Dim r As New BinaryReader(New MemoryStream(msg), Encoding.Unicode)
                Select Case type
                    Case &H12 : Send(PreLoginAnswer())
                    Case &H10 : If Not Login(r) Then Exit Do
                    Case 1 : SkipHeaders(r) : Send(Execute(Encoding.Unicode.GetString(msg, CInt(r.BaseStream.Position), msg.Length - CInt(r.BaseStream.Position)), New List(Of SqlParam), False))
                    Case 3 : SkipHeaders(r) : Send(Rpc(r))
                    Case &HE : SkipHeaders(r) : Send(Transaction(r))
                    Case 6 : Send(Tokens(Sub(w) WriteDone(w, DONE, DONE_ATTN, 0, 0)))
                    Case Else : Exit Do
                End Select
            Loop
        Catch ex As IOException
        Catch ex As Exception
            Console.Error.WriteLine(ex)
        Finally
            If session IsNot Nothing Then session.Dispose()
            client.Close()
        End Try
    End Sub

    ' ---- packets

    Private Function ReadExact(n As Integer) As Byte()
        Dim b(n - 1) As Byte, got = 0
        While got < n
            Dim k = net.Read(b, got, n - got)
            If k = 0 Then Return Nothing
            got += k
        End While
        Return b
    End Function

    Private Function ReadMessage(ByRef type As Byte, ByRef status As Byte) As Byte()
        Dim ms As New MemoryStream()
        status = 0
        Do
            Dim h = ReadExact(8)
            If h Is Nothing Then Return Nothing
            type = h(0)
            status = status Or h(1)
            Dim body = ReadExact(h(2) * 256 + h(3) - 8)
            If body Is Nothing Then Return Nothing
            ms.Write(body, 0, body.Length)
            If (h(1) And 1) <> 0 Then Return ms.ToArray()
        Loop
    End Function

    Private Sub Send(data As Byte())
        Dim pos = 0, id = 1
        Do
            Dim n = Math.Min(packetSize - 8, data.Length - pos)
            Dim last = pos + n >= data.Length
            ' The SPID bytes of the header are fixed, so every connection reports the same session
            ' id, unlike SQL Server, which gives each session its own.
            Dim h As Byte() = {4, CByte(If(last, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And 255), 0, 52, CByte(id And 255), 0}
            net.Write(h, 0, 8)
            net.Write(data, pos, n)
            pos += n : id += 1
            If last Then Exit Do
        Loop
    End Sub

    Private Shared Function Tokens(write As Action(Of BinaryWriter)) As Byte()
        Dim ms As New MemoryStream()
        write(New BinaryWriter(ms, Encoding.Unicode))
        Return ms.ToArray()
    End Function

    Private Shared Sub SkipHeaders(r As BinaryReader)
        Dim total = r.ReadInt32()
        r.BaseStream.Position += total - 4
    End Sub

    ' ---- pre-login and login

    Private Function PreLoginAnswer() As Byte()
        ' VERSION 15.0.2000, ENCRYPTION = NOT_SUP, INSTOPT = 0, MARS = off
        Dim data As Byte()() = {New Byte() {15, 0, 7, &HD0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0}}
        Dim tokens As Byte() = {0, 1, 2, 4}
        Dim ms As New MemoryStream(), offset = tokens.Length * 5 + 1
        For i = 0 To tokens.Length - 1
            ms.Write(New Byte() {tokens(i), CByte(offset >> 8), CByte(offset And 255), 0, CByte(data(i).Length)}, 0, 5)
            offset += data(i).Length
        Next
        ms.WriteByte(&HFF)
        For Each d In data : ms.Write(d, 0, d.Length) : Next
        Return ms.ToArray()
    End Function

    Private Function Login(r As BinaryReader) As Boolean
        Dim msg = CType(r.BaseStream, MemoryStream).ToArray()
        ' The user name and password in the login packet are never read, so any login succeeds,
        ' unlike SQL Server, which refuses an unknown login with error 18456.
        Dim requested = BitConverter.ToInt32(msg, 8)
        loginDatabase = Encoding.Unicode.GetString(msg, BitConverter.ToUInt16(msg, 68), BitConverter.ToUInt16(msg, 70) * 2)
        If loginDatabase = "" Then loginDatabase = "master"
        Try
            session = New Session(PgConnectionString, loginDatabase)
        Catch ex As Exception
            Send(Tokens(Sub(w)
                            WriteError(w, 4060, "Cannot open database """ & loginDatabase & """ requested by the login. The login failed. " & ex.Message)
                            WriteDone(w, DONE, DONE_ERROR, 0, 0)
                        End Sub))
            Return False
        End Try
        If requested >= 512 AndAlso requested <= 32767 Then packetSize = requested
        Send(Tokens(Sub(w)
                        WriteEnvChange(w, 1, loginDatabase, "master")
                        WriteEnvChange(w, 2, "us_english", "")
                        w.Write(CByte(&HE3)) : w.Write(CUShort(8)) : w.Write(CByte(7)) : w.Write(CByte(5)) : w.Write(Collation) : w.Write(CByte(0))
                        Dim name = "SqlServerStandIn"
                        w.Write(CByte(&HAD)) : w.Write(CUShort(10 + name.Length * 2))
                        w.Write(New Byte() {1, &H74, 0, 0, 4}) : WriteBVarChar(w, name) : w.Write(New Byte() {15, 0, 7, &HD0})
                        WriteEnvChange(w, 4, packetSize.ToString(), "4096")
                        WriteDone(w, DONE, 0, 0, 0)
                    End Sub))
        Return True
    End Function

    ' ---- requests

    Private Function Rpc(r As BinaryReader) As Byte()
        Dim nameLength = r.ReadUInt16()
        Dim proc = If(nameLength = &HFFFF, "#" & r.ReadUInt16(), Encoding.Unicode.GetString(r.ReadBytes(nameLength * 2)))
        r.ReadUInt16()   ' option flags
        Dim params As New List(Of SqlParam)
        Dim ms = r.BaseStream
        ' Any further RPCs in the same request are dropped, whereas SQL Server runs each of them.
        While ms.Position < ms.Length
            If ms.ReadByte() >= &H80 Then Exit While   ' the next RPC of a batch: not sent by this program
            ms.Position -= 1
            Dim p As New SqlParam With {.Name = Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte() * 2))}
            r.ReadByte()  ' status flags
            p.Value = TdsValues.ReadValue(r, p.SqlTypeName)
            params.Add(p)
        End While
        ' Only sp_executesql is run; SQL Server also serves other procedure ids and named
        ' procedures such as sp_prepare and sp_execute.
        If Not (proc = "#10" OrElse proc.EndsWith("sp_executesql", StringComparison.OrdinalIgnoreCase)) OrElse params.Count = 0 Then
            Return Tokens(Sub(w)
                              WriteError(w, 2812, "Could not find stored procedure '" & proc & "'.")
                              WriteDone(w, DONEPROC, DONE_ERROR, 0, 0)
                          End Sub)
        End If
        Dim sql = CStr(params(0).Value)
        Dim args = params.Skip(2).ToList()
        If params.Count > 1 Then   ' declared types, "@A nvarchar(10),@B decimal(18,2)"
            For Each m As Match In Regex.Matches(CStr(params(1).Value), "(@\w+)\s+(\w+)")
                For Each p In args.Where(Function(a) String.Equals(a.Name, m.Groups(1).Value, StringComparison.OrdinalIgnoreCase))
                    p.SqlTypeName = m.Groups(2).Value.ToLowerInvariant()
                Next
            Next
        End If
        Return Execute(sql, args, True)
    End Function

    Private Function Transaction(r As BinaryReader) As Byte()
        Dim request = r.ReadUInt16()
        Try
            Dim envType As Byte, id As Long
            Select Case request
                Case 5 : session.BeginTransaction() : transactionId = Threading.Interlocked.Increment(lastTransaction) : envType = 8 : id = transactionId
                Case 7 : session.Commit() : envType = 9 : id = transactionId
                Case 8 : session.Rollback() : envType = 10 : id = transactionId
                ' Save-point and distributed transaction requests land here and fail, while SQL
                ' Server supports them.
                Case Else : Throw New StandInSqlException("Transaction request " & request & " is not supported.")
            End Select
            Return Tokens(Sub(w)
                              w.Write(CByte(&HE3)) : w.Write(CUShort(11)) : w.Write(envType)
                              If envType = 8 Then w.Write(CByte(8)) : w.Write(id) : w.Write(CByte(0)) Else w.Write(CByte(0)) : w.Write(CByte(8)) : w.Write(id)
                              WriteDone(w, DONE, 0, 0, 0)
                          End Sub)
        Catch ex As Exception
            Return Tokens(Sub(w)
                              WriteError(w, If(TypeOf ex Is StandInSqlException, CType(ex, StandInSqlException).Number, 50000), ex.Message)
                              WriteDone(w, DONE, DONE_ERROR, 0, 0)
                          End Sub)
        End Try
    End Function

    Private Function Execute(sql As String, params As List(Of SqlParam), inProc As Boolean) As Byte()
        Dim doneToken = If(inProc, DONEINPROC, DONE)
        Dim keyInfo = Regex.IsMatch(sql, "SET\s+NO_BROWSETABLE\s+ON", RegexOptions.IgnoreCase)
        Return Tokens(Sub(w)
                          Dim failed = False
                          Try
                              Dim database = session.Database
                              Dim results = If(TdsBackup.TryRun(sql, params), session.Execute(sql, params))
                              If session.Database <> database Then WriteEnvChange(w, 1, session.Database, database)
                              For Each res In results
                                  If res.IsQuery Then
                                      TdsValues.WriteResultSet(w, res, keyInfo)
                                      WriteDone(w, doneToken, DONE_MORE Or DONE_COUNT, &HC1, res.Rows.Count)
                                  ElseIf res.RowCount >= 0 Then
                                      WriteDone(w, doneToken, DONE_MORE Or DONE_COUNT, &HC3, res.RowCount)
                                  End If
                              Next
                          Catch ex As Exception
                              Dim number = If(TypeOf ex Is StandInSqlException, CType(ex, StandInSqlException).Number, 50000)
                              WriteError(w, number, ex.Message)
                              failed = True
                          End Try
                          ' Only a zero return status follows and no RETURNVALUE tokens are sent,
                          ' so output parameters never come back, unlike SQL Server.
                          If inProc Then w.Write(CByte(&H79)) : w.Write(0)
                          WriteDone(w, If(inProc, DONEPROC, DONE), If(failed, DONE_ERROR, 0), 0, 0)
                      End Sub)
    End Function

    ' ---- tokens

    Public Shared Sub WriteBVarChar(w As BinaryWriter, s As String)
        If s.Length > 255 Then s = s.Substring(0, 255)
        w.Write(CByte(s.Length)) : w.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Private Shared Sub WriteEnvChange(w As BinaryWriter, type As Byte, newValue As String, oldValue As String)
        w.Write(CByte(&HE3)) : w.Write(CUShort(3 + (newValue.Length + oldValue.Length) * 2)) : w.Write(type)
        WriteBVarChar(w, newValue) : WriteBVarChar(w, oldValue)
    End Sub

    Private Shared Sub WriteDone(w As BinaryWriter, token As Byte, status As Integer, curCmd As Integer, count As Long)
        w.Write(token) : w.Write(CUShort(status)) : w.Write(CUShort(curCmd)) : w.Write(count)
    End Sub

    Private Shared Sub WriteError(w As BinaryWriter, number As Integer, message As String)
        If message.Length > 4000 Then message = message.Substring(0, 4000)
        Dim server = "STANDIN"
        w.Write(CByte(&HAA)) : w.Write(CUShort(4 + 1 + 1 + 2 + message.Length * 2 + 1 + server.Length * 2 + 1 + 4))
        ' Every error goes out with state 1 and severity 16 whatever its number, whereas SQL
        ' Server's severity depends on the error.
        w.Write(number) : w.Write(CByte(1)) : w.Write(CByte(16))
        w.Write(CUShort(message.Length)) : w.Write(Encoding.Unicode.GetBytes(message))
        WriteBVarChar(w, server) : w.Write(CByte(0)) : w.Write(1)
    End Sub
End Class
