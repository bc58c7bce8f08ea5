' Stand-in for SQL Server for this project: TDS data types, read from RPC parameters and written in result sets.
Imports System.IO
Imports System.Text

Public Module TdsValues
    Private ReadOnly Epoch1900 As New DateTime(1900, 1, 1)
    Private ReadOnly Latin As Encoding = Encoding.GetEncoding(1252)

    ' ---- RPC parameters: TYPE_INFO then the value; typeName gets the SQL Server type when sp_executesql declares none

    Public Function ReadValue(r As BinaryReader, ByRef typeName As String) As Object
        Dim t = r.ReadByte()
        Select Case t
            Case &H30 : typeName = "tinyint" : Return r.ReadByte()
            Case &H32 : typeName = "bit" : Return r.ReadByte() <> 0
            Case &H34 : typeName = "smallint" : Return r.ReadInt16()
            Case &H38 : typeName = "int" : Return r.ReadInt32()
            Case &H7F : typeName = "bigint" : Return r.ReadInt64()
            Case &H3B : typeName = "real" : Return r.ReadSingle()
            Case &H3E : typeName = "float" : Return r.ReadDouble()
            Case &H3D : typeName = "datetime" : Return ReadFixed(r, t, 8)
            Case &H3A : typeName = "smalldatetime" : Return ReadFixed(r, t, 4)
            Case &H3C : typeName = "money" : Return ReadFixed(r, t, 8)
            Case &H7A : typeName = "smallmoney" : Return ReadFixed(r, t, 4)
            Case &H26, &H68, &H6D, &H6F, &H6E, &H24        ' INTN, BITN, FLTN, DATETIMN, MONEYN, GUID
                Dim max = r.ReadByte(), len = r.ReadByte()
                typeName = NameOf1(t, max)
                If len = 0 Then Return DBNull.Value
                Return ReadFixed(r, t, len)
            Case &H6A, &H6C                                ' DECIMALN, NUMERICN
                r.ReadByte() : r.ReadByte()
                Dim scale = r.ReadByte(), len = r.ReadByte()
                typeName = If(t = &H6A, "decimal", "numeric")
                If len = 0 Then Return DBNull.Value
                Dim positive = r.ReadByte() = 1
                Dim m(3) As Integer
                For i = 0 To len - 2 Step 4 : m(i \ 4) = r.ReadInt32() : Next
                Return New Decimal(m(0), m(1), m(2), Not positive, scale)
            Case &H28                                      ' DATEN
                typeName = "date"
                If r.ReadByte() = 0 Then Return DBNull.Value
                Return DateTime.MinValue.AddDays(ReadUInt(r, 3))
            Case &H29, &H2A, &H2B                          ' TIMEN, DATETIME2N, DATETIMEOFFSETN
                Dim scale = r.ReadByte(), len = r.ReadByte()
                typeName = If(t = &H29, "time", If(t = &H2A, "datetime2", "datetimeoffset"))
                If len = 0 Then Return DBNull.Value
                Dim timeLen = If(scale <= 2, 3, If(scale <= 4, 4, 5))
                Dim time = TimeSpan.FromTicks(ReadUInt(r, timeLen) * CLng(10 ^ (7 - scale)))
                If t = &H29 Then Return time
                Dim d = DateTime.MinValue.AddDays(ReadUInt(r, 3)).Add(time)
                ' Only the shifted DateTime is returned and the offset itself is dropped, unlike
                ' SQL Server, where a datetimeoffset keeps its offset.
                If t = &H2B Then d = d.AddMinutes(r.ReadInt16())   ' wall-clock time at the given offset
                Return d
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD        ' NVARCHAR, NCHAR, VARCHAR, CHAR, VARBINARY, BINARY
                Dim max = r.ReadUInt16()
                ' The collation bytes sent for char, varchar, nchar and nvarchar are skipped, and
                ' char and varchar text is always decoded with code page 1252, whereas SQL Server
                ' decodes it with the code page of the collation the client sent.
                If t <> &HA5 AndAlso t <> &HAD Then r.ReadBytes(5)
                typeName = NameOf1(t, 0)
                Dim bytes As Byte()
                If max = &HFFFF Then bytes = ReadPlp(r) Else bytes = ReadCounted(r, r.ReadUInt16(), &HFFFF)
                Return Decode(t, bytes)
            Case &H23, &H63, &H22                          ' TEXT, NTEXT, IMAGE
                r.ReadInt32()
                If t <> &H22 Then r.ReadBytes(5)
                typeName = If(t = &H23, "text", If(t = &H63, "ntext", "image"))
                Return Decode(If(t = &H23, &HA7, If(t = &H63, &HE7, &HA5)), ReadCounted(r, r.ReadUInt32(), &HFFFFFFFFUI))
            Case Else
                ' Types not listed here, such as xml or table-valued parameters, are rejected,
                ' though SQL Server accepts them.
                Throw New StandInSqlException("Parameter type 0x" & t.ToString("X2") & " is not supported by the stand-in.")
        End Select
    End Function

    Private Function NameOf1(t As Byte, size As Integer) As String
        Select Case t
            Case &H26 : Return If(size = 1, "tinyint", If(size = 2, "smallint", If(size = 8, "bigint", "int")))
            Case &H68 : Return "bit"
            Case &H6D : Return If(size = 4, "real", "float")
            Case &H6F : Return If(size = 4, "smalldatetime", "datetime")
            Case &H6E : Return If(size = 4, "smallmoney", "money")
            Case &H24 : Return "uniqueidentifier"
            Case &HE7 : Return "nvarchar"
            Case &HEF : Return "nchar"
            Case &HA7 : Return "varchar"
            Case &HAF : Return "char"
            Case &HA5 : Return "varbinary"
            Case Else : Return "binary"
        End Select
    End Function

    Private Function ReadFixed(r As BinaryReader, t As Byte, len As Integer) As Object
        Select Case t
            Case &H26, &H30, &H34, &H38, &H7F
                Return If(len = 1, CObj(r.ReadByte()), If(len = 2, CObj(r.ReadInt16()), If(len = 4, CObj(r.ReadInt32()), CObj(r.ReadInt64()))))
            Case &H68 : Return r.ReadByte() <> 0
            Case &H6D : Return If(len = 4, CDbl(r.ReadSingle()), r.ReadDouble())
            Case &H24 : Return New Guid(r.ReadBytes(16))
            Case &H6E, &H3C, &H7A                          ' money: high half first
                If len = 4 Then Return r.ReadInt32() / 10000D
                Dim hi = r.ReadInt32(), lo = r.ReadUInt32()
                Return (CLng(hi) << 32 Or lo) / 10000D
            Case Else                                      ' DATETIME: days since 1900 and 1/300 s; SMALLDATETIME: days and minutes
                If len = 4 Then Return Epoch1900.AddDays(r.ReadUInt16()).AddMinutes(r.ReadUInt16())
                Dim days = r.ReadInt32(), ticks = r.ReadUInt32()
                Return Epoch1900.AddDays(days).AddTicks(CLng(Math.Round(ticks * 10000000.0 / 300)))
        End Select
    End Function

    Private Function ReadUInt(r As BinaryReader, n As Integer) As Long
        Dim v As Long = 0
        For i = 0 To n - 1 : v = v Or CLng(r.ReadByte()) << (8 * i) : Next
        Return v
    End Function

    Private Function ReadCounted(r As BinaryReader, len As Long, nullLen As Long) As Byte()
        If len = nullLen Then Return Nothing
        Return r.ReadBytes(CInt(len))
    End Function

    Private Function ReadPlp(r As BinaryReader) As Byte()
        If r.ReadUInt64() = &HFFFFFFFFFFFFFFFFUL Then Return Nothing
        Dim ms As New MemoryStream()
        Do
            Dim chunk = r.ReadInt32()
            If chunk = 0 Then Return ms.ToArray()
            ms.Write(r.ReadBytes(chunk), 0, chunk)
        Loop
    End Function

    Private Function Decode(t As Byte, bytes As Byte()) As Object
        If bytes Is Nothing Then Return DBNull.Value
        If t = &HE7 OrElse t = &HEF Then Return Encoding.Unicode.GetString(bytes)
        If t = &HA7 OrElse t = &HAF Then Return Latin.GetString(bytes)
        Return bytes
    End Function

    ' ---- result sets: COLMETADATA then one ROW per row

    Public Sub WriteResultSet(w As BinaryWriter, res As StatementResult, keyInfo As Boolean)
        Dim n = res.Columns.Count
        Dim kinds(n - 1) As Type, scales(n - 1) As Byte, plp(n - 1) As Boolean
        w.Write(CByte(&H81)) : w.Write(CUShort(n))
        For c = 0 To n - 1
            Dim k = If(res.Columns(c).ClrType, GetType(String))
            If Not {GetType(Int32), GetType(Int64), GetType(Int16), GetType(Byte), GetType(Boolean), GetType(Double), GetType(Single),
                    GetType(Decimal), GetType(DateTime), GetType(Byte()), GetType(TimeSpan), GetType(Guid)}.Contains(k) Then k = GetType(String)
            kinds(c) = k
            For Each row In res.Rows
                Dim v = row(c)
                If v Is DBNull.Value OrElse v Is Nothing Then Continue For
                If k Is GetType(Decimal) Then scales(c) = Math.Max(scales(c), CByte((Decimal.GetBits(CDec(v))(3) >> 16) And 255))
                If k Is GetType(String) AndAlso Convert.ToString(v).Length > 4000 Then plp(c) = True
                If k Is GetType(Byte()) AndAlso CType(v, Byte()).Length > 8000 Then plp(c) = True
            Next
            ' Every column is flagged nullable whatever its values, while SQL Server reports each
            ' column's real nullability.
            w.Write(0) : w.Write(CUShort(9))        ' user type; flags: nullable, updatable unknown
            Select Case k
                Case GetType(Int32), GetType(Int64), GetType(Int16), GetType(Byte)
                    w.Write(CByte(&H26)) : w.Write(CByte(Size(k)))
                Case GetType(Boolean) : w.Write(New Byte() {&H68, 1})
                Case GetType(Double), GetType(Single) : w.Write(CByte(&H6D)) : w.Write(CByte(Size(k)))
                ' Precision is always 38, and the scale is the largest one among the values (0
                ' when there are no rows). SQL Server sends the column's declared precision and
                ' scale instead.
                Case GetType(Decimal) : w.Write(New Byte() {&H6A, 17, 38, scales(c)})
                ' Every DateTime column goes out as datetime. Date and datetime2 columns therefore
                ' lose their own type and are rounded to 1/300 second, unlike in SQL Server.
                Case GetType(DateTime) : w.Write(New Byte() {&H6F, 8})
                Case GetType(TimeSpan) : w.Write(New Byte() {&H29, 7})
                Case GetType(Guid) : w.Write(New Byte() {&H24, 16})
                Case GetType(Byte()) : w.Write(CByte(&HA5)) : w.Write(CUShort(If(plp(c), &HFFFF, 8000)))
                ' A string column is described as nvarchar(4000), or as nvarchar(max) once any
                ' value passes 4000 characters, and binary columns likewise as varbinary(8000) or
                ' max. SQL Server sends the declared type and length instead.
                Case Else : w.Write(CByte(&HE7)) : w.Write(CUShort(If(plp(c), &HFFFF, 8000))) : w.Write(TdsConnection.Collation)
            End Select
            TdsConnection.WriteBVarChar(w, If(res.Columns(c).Name, ""))
        Next
        If keyInfo Then WriteKeyInfo(w, res.Columns)
        For Each row In res.Rows
            w.Write(CByte(&HD1))
            For c = 0 To n - 1
                WriteValue(w, kinds(c), scales(c), plp(c), row(c))
            Next
        Next
    End Sub

    ' TABNAME (the base tables, one part each) and COLINFO (table number and key flag of each column)
    Private Sub WriteKeyInfo(w As BinaryWriter, cols As List(Of ResultColumn))
        Dim tables = cols.Where(Function(c) c.BaseTable IsNot Nothing).Select(Function(c) c.BaseTable).Distinct().ToList()
        w.Write(CByte(&HA4)) : w.Write(CUShort(tables.Sum(Function(t) 3 + t.Length * 2)))
        For Each t In tables
            w.Write(CByte(1)) : w.Write(CUShort(t.Length)) : w.Write(Encoding.Unicode.GetBytes(t))
        Next
        w.Write(CByte(&HA5)) : w.Write(CUShort(cols.Count * 3))
        For c = 0 To cols.Count - 1
            Dim table = tables.IndexOf(cols(c).BaseTable) + 1
            w.Write(CByte(c + 1)) : w.Write(CByte(table)) : w.Write(CByte(If(table = 0, 4, If(cols(c).IsKey, 8, 0))))
        Next
    End Sub

    Private Function Size(k As Type) As Integer
        If k Is GetType(Int64) OrElse k Is GetType(Double) Then Return 8
        If k Is GetType(Int32) OrElse k Is GetType(Single) Then Return 4
        Return If(k Is GetType(Int16), 2, 1)
    End Function

    Private Sub WriteValue(w As BinaryWriter, k As Type, scale As Byte, plp As Boolean, v As Object)
        Dim isNull = v Is Nothing OrElse v Is DBNull.Value
        If k Is GetType(String) OrElse k Is GetType(Byte()) Then
            Dim bytes = If(isNull, Nothing, If(k Is GetType(String), Encoding.Unicode.GetBytes(Convert.ToString(v)), CType(v, Byte())))
            If Not plp Then
                w.Write(CUShort(If(isNull, &HFFFF, bytes.Length)))
                If Not isNull Then w.Write(bytes)
            ElseIf isNull Then
                w.Write(&HFFFFFFFFFFFFFFFFUL)
            Else
                w.Write(CULng(bytes.Length))
                If bytes.Length > 0 Then w.Write(bytes.Length) : w.Write(bytes)
                w.Write(0)
            End If
            Return
        End If
        If isNull Then w.Write(CByte(0)) : Return
        Select Case k
            Case GetType(Int32) : w.Write(CByte(4)) : w.Write(Convert.ToInt32(v))
            Case GetType(Int64) : w.Write(CByte(8)) : w.Write(Convert.ToInt64(v))
            Case GetType(Int16) : w.Write(CByte(2)) : w.Write(Convert.ToInt16(v))
            Case GetType(Byte) : w.Write(CByte(1)) : w.Write(Convert.ToByte(v))
            Case GetType(Boolean) : w.Write(CByte(1)) : w.Write(CByte(If(Convert.ToBoolean(v), 1, 0)))
            Case GetType(Double) : w.Write(CByte(8)) : w.Write(Convert.ToDouble(v))
            Case GetType(Single) : w.Write(CByte(4)) : w.Write(Convert.ToSingle(v))
            Case GetType(Decimal)
                Dim d = Convert.ToDecimal(v) + New Decimal(0, 0, 0, False, scale)   ' brings the value to the column's scale
                Dim bits = Decimal.GetBits(d)
                w.Write(CByte(17)) : w.Write(CByte(If(d < 0, 0, 1))) : w.Write(bits(0)) : w.Write(bits(1)) : w.Write(bits(2)) : w.Write(0)
            Case GetType(DateTime)
                Dim d = Convert.ToDateTime(v)
                Dim days = CInt((d.Date - Epoch1900).TotalDays), ticks = CLng(Math.Round(d.TimeOfDay.Ticks * 300.0 / 10000000))
                If ticks >= 25920000 Then days += 1 : ticks = 0
                w.Write(CByte(8)) : w.Write(days) : w.Write(CUInt(ticks))
            Case GetType(TimeSpan)
                Dim t = CType(v, TimeSpan).Ticks
                w.Write(CByte(5)) : w.Write(CInt(t And &HFFFFFFFFL)) : w.Write(CByte((t >> 32) And 255))
            Case GetType(Guid) : w.Write(CByte(16)) : w.Write(CType(v, Guid).ToByteArray())
        End Select
    End Sub
End Module
