' Stand-in for Microsoft.Office.Interop.Excel (Excel's COM automation) for the ITDepartment project:
' Excel can't be had here. It holds only what src/ uses. Workbooks are kept in memory; SaveAs (and
' Close(True) of a saved workbook) writes a real .xlsx file (Office Open XML, written by hand:
' values, bold and font size, column widths, merged cells), whatever the file name's extension or
' the FileFormat asked for. Formatting a whole row formats the cells it holds so far. As Excel does
' with typed text, a string that reads as a number is stored as a number. Workbooks.Open reads the
' sheet names of an .xlsx file (no caller reads its cells; an .xls file is refused). Nothing is
' shown on screen. Application has the ProgId Excel.Application, so CreateObject("Excel.Application")
' makes one. Its objects are not COM objects: Marshal.ReleaseComObject refuses them.
Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Globalization
Imports System.IO
Imports System.IO.Compression
Imports System.Linq
Imports System.Runtime.InteropServices
Imports System.Xml.Linq
Imports <xmlns="http://schemas.openxmlformats.org/spreadsheetml/2006/main">
Imports <xmlns:r="http://schemas.openxmlformats.org/officeDocument/2006/relationships">

Namespace Microsoft.Office.Interop.Excel

    Public Enum XlFileFormat
        xlWorkbookNormal = -4143
        xlOpenXMLWorkbook = 51
        xlExcel8 = 56
    End Enum

    Public Enum XlSaveAsAccessMode
        xlNoChange = 1
    End Enum

    <ProgId("Excel.Application")>
    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks
        ' Nothing is shown on screen, so there are no alerts to turn off.
        Public Property DisplayAlerts As Boolean = True

        ' Closes every open workbook without saving.
        Public Sub Quit()
            Workbooks.Close()
        End Sub
    End Class

    Public Class Workbooks
        Friend ReadOnly Items As New List(Of Workbook)

        ' A new workbook with one empty sheet, Sheet1.
        Public Function Add(Optional ByVal Template As Object = Nothing) As Workbook
            ' Template is ignored and the workbook always starts with exactly one sheet. Excel
            ' would base the workbook on Template and, without one, give it as many sheets as its
            ' SheetsInNewWorkbook setting asks.
            Dim wb As New Workbook(Me)
            wb.Worksheets.Items.Add(New Worksheet("Sheet1"))
            Items.Add(wb)
            Return wb
        End Function

        Public Function Open(ByVal Filename As String) As Workbook
            Dim wb As New Workbook(Me)
            wb.FullName = Filename
            Try
                Using fs As FileStream = File.OpenRead(Filename), zip As New ZipArchive(fs, ZipArchiveMode.Read)
                    Dim part As ZipArchiveEntry = zip.GetEntry("xl/workbook.xml")
                    If part Is Nothing Then Throw New InvalidDataException("No xl/workbook.xml part.")
                    For Each s As XElement In XDocument.Load(part.Open()).Descendants(Xlsx.Main + "sheet")
                        wb.Worksheets.Items.Add(New Worksheet(s.Attribute("name").Value))
                    Next
                End Using
            Catch ex As InvalidDataException
                Throw New COMException("The Excel stand-in reads only .xlsx workbooks: " & Filename, ex)
            End Try
            Items.Add(wb)
            Return wb
        End Function

        ' Closes every open workbook without saving.
        Public Sub Close()
            Items.Clear()
        End Sub
    End Class

    Public Class Workbook
        Private ReadOnly Owner As Workbooks
        Friend FullName As String = ""
        Public ReadOnly Property Worksheets As New Sheets

        Friend Sub New(ByVal owner As Workbooks)
            Me.Owner = owner
        End Sub

        Public ReadOnly Property Sheets As Sheets
            Get
                Return Worksheets
            End Get
        End Property

        ' Writes .xlsx whatever FileFormat asks; the other settings (no caller sets one) are not used.
        Public Sub SaveAs(Optional ByVal Filename As Object = Nothing, Optional ByVal FileFormat As Object = Nothing,
                          Optional ByVal Password As Object = Nothing, Optional ByVal WriteResPassword As Object = Nothing,
                          Optional ByVal ReadOnlyRecommended As Object = Nothing, Optional ByVal CreateBackup As Object = Nothing,
                          Optional ByVal AccessMode As XlSaveAsAccessMode = XlSaveAsAccessMode.xlNoChange,
                          Optional ByVal ConflictResolution As Object = Nothing, Optional ByVal AddToMru As Object = Nothing,
                          Optional ByVal TextCodepage As Object = Nothing, Optional ByVal TextVisualLayout As Object = Nothing,
                          Optional ByVal Local As Object = Nothing)
            FullName = CStr(Filename)
            Xlsx.Write(FullName, Worksheets.Items)
        End Sub

        ' SaveChanges True saves to Filename if given, else where the workbook was saved or opened.
        Public Sub Close(Optional ByVal SaveChanges As Object = Nothing, Optional ByVal Filename As Object = Nothing, Optional ByVal RouteWorkbook As Object = Nothing)
            ' An omitted SaveChanges discards changes silently here, whereas Excel asks the user
            ' whether to save a changed workbook.
            If TypeOf SaveChanges Is Boolean AndAlso CBool(SaveChanges) Then
                If TypeOf Filename Is String Then FullName = CStr(Filename)
                ' With True but no file name ever given, the workbook is closed unsaved here,
                ' where Excel would ask the user for a file name.
                If FullName <> "" Then Xlsx.Write(FullName, Worksheets.Items)
            End If
            Owner.Items.Remove(Me)
        End Sub
    End Class

    Public Class Sheets
        Implements IEnumerable
        Friend ReadOnly Items As New List(Of Worksheet)

        ' By name (any case) or by 1-based position, as Excel does.
        Default Public ReadOnly Property Item(ByVal Index As Object) As Object
            Get
                Dim ws As Worksheet
                If TypeOf Index Is String Then
                    ws = Items.FirstOrDefault(Function(s) String.Equals(s.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                Else
                    ws = Items.ElementAtOrDefault(CInt(Index) - 1)
                End If
                If ws Is Nothing Then Throw New COMException("Invalid index.", &H8002000B)
                Return ws
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Items.GetEnumerator()
        End Function
    End Class

    Friend Class Cell
        Public Value As Object
        Public Bold As Boolean
        Public Size As Double = 11
    End Class

    Public Class Worksheet
        Friend Const MaxRow As Integer = 1048576, MaxColumn As Integer = 16384
        Friend ReadOnly CellMap As New Dictionary(Of Tuple(Of Integer, Integer), Cell)
        Friend ReadOnly Widths As New SortedDictionary(Of Integer, Double)
        Friend ReadOnly Merges As New List(Of String)

        Public Property Name As String
        Public ReadOnly Property Cells As Range
        Public ReadOnly Property Columns As Range
        Public ReadOnly Property Rows As Range

        Friend Sub New(ByVal name As String)
            Me.Name = name
            Cells = New Range(Me, 1, 1, MaxRow, MaxColumn, RangeKind.Cells)
            Columns = New Range(Me, 1, 1, MaxRow, MaxColumn, RangeKind.Columns)
            Rows = New Range(Me, 1, 1, MaxRow, MaxColumn, RangeKind.Rows)
        End Sub

        ' An A1-style address such as "A1" or "A4:C12".
        Public ReadOnly Property Range(ByVal Cell1 As Object) As Range
            Get
                ' Excel's Range also takes a second corner argument and defined names. This stub
                ' reads one A1 string only, so a defined name makes ParseRef fail on an empty row
                ' number.
                Dim parts As String() = CStr(Cell1).ToUpperInvariant().Split(":"c)
                Dim a As Integer() = Xlsx.ParseRef(parts(0)), b As Integer() = Xlsx.ParseRef(parts(parts.Length - 1))
                Return New Range(Me, Math.Min(a(0), b(0)), Math.Min(a(1), b(1)), Math.Max(a(0), b(0)), Math.Max(a(1), b(1)), RangeKind.Cells)
            End Get
        End Property

        Friend Function GetCell(ByVal row As Integer, ByVal col As Integer) As Cell
            Dim key As Tuple(Of Integer, Integer) = Tuple.Create(row, col)
            Dim c As Cell = Nothing
            If Not CellMap.TryGetValue(key, c) Then
                c = New Cell
                CellMap(key) = c
            End If
            Return c
        End Function
    End Class

    Friend Enum RangeKind
        Cells
        Columns
        Rows
    End Enum

    Public Class Range
        Friend ReadOnly Sheet As Worksheet
        Friend ReadOnly Row1, Col1, Row2, Col2 As Integer
        Private ReadOnly Kind As RangeKind

        Friend Sub New(ByVal sheet As Worksheet, ByVal row1 As Integer, ByVal col1 As Integer, ByVal row2 As Integer, ByVal col2 As Integer, ByVal kind As RangeKind)
            Me.Sheet = sheet : Me.Row1 = row1 : Me.Col1 = col1 : Me.Row2 = row2 : Me.Col2 = col2 : Me.Kind = kind
        End Sub

        ' Item(row, column) is one cell, counted from the range's top left; on Columns or Rows, Item(n)
        ' is the n-th column or row. Setting it sets the value of the cells it names.
        Default Public Property Item(ByVal RowIndex As Object, Optional ByVal ColumnIndex As Object = Nothing) As Object
            Get
                Dim n As Integer = CInt(RowIndex) - 1
                If ColumnIndex IsNot Nothing Then
                    Dim c As Integer = Col1 + CInt(ColumnIndex) - 1
                    Return New Range(Sheet, Row1 + n, c, Row1 + n, c, RangeKind.Cells)
                ElseIf Kind = RangeKind.Columns Then
                    Return New Range(Sheet, Row1, Col1 + n, Row2, Col1 + n, RangeKind.Cells)
                ElseIf Kind = RangeKind.Rows Then
                    Return New Range(Sheet, Row1 + n, Col1, Row1 + n, Col2, RangeKind.Cells)
                End If
                ' On a plain range, Excel's Item with one index returns the n-th cell, counting
                ' across each row in turn; this stub throws instead.
                Throw New COMException("The Excel stand-in takes Item(n) only on Rows or Columns.")
            End Get
            Set(ByVal value As Object)
                Dim target As Range = CType(Item(RowIndex, ColumnIndex), Range)
                For Each cell As Cell In target.EachCell()
                    cell.Value = If(TypeOf value Is DBNull, Nothing, value)
                Next
            End Set
        End Property

        Public ReadOnly Property Font As Font
            Get
                Return New Font(Me)
            End Get
        End Property

        ''' <summary>
        ''' MergeCells, ColumnWidth and Font's Bold and Size can only be set in this stub; in Excel
        ''' they can also be read back.
        ''' </summary>
        Public WriteOnly Property MergeCells As Object
            Set(ByVal value As Object)
                Sheet.Merges.Remove(Address)
                If CBool(value) AndAlso (Row1 <> Row2 OrElse Col1 <> Col2) Then Sheet.Merges.Add(Address)
            End Set
        End Property

        ' In characters of the default font, as Excel counts it.
        Public WriteOnly Property ColumnWidth As Object
            Set(ByVal value As Object)
                For c As Integer = Col1 To Col2
                    Sheet.Widths(c) = CDbl(value)
                Next
            End Set
        End Property

        Friend ReadOnly Property Address As String
            Get
                Return Xlsx.Ref(Row1, Col1) & ":" & Xlsx.Ref(Row2, Col2)
            End Get
        End Property

        ' The cells of the range; of a whole row or column, the cells it holds so far.
        Friend Iterator Function EachCell() As IEnumerable(Of Cell)
            If Row2 = Worksheet.MaxRow OrElse Col2 = Worksheet.MaxColumn Then
                For Each kv In Sheet.CellMap.Where(Function(x) x.Key.Item1 >= Row1 AndAlso x.Key.Item1 <= Row2 AndAlso x.Key.Item2 >= Col1 AndAlso x.Key.Item2 <= Col2).ToList()
                    Yield kv.Value
                Next
                Return
            End If
            For r As Integer = Row1 To Row2
                For c As Integer = Col1 To Col2
                    Yield Sheet.GetCell(r, c)
                Next
            Next
        End Function
    End Class

    Public Class Font
        Private ReadOnly Owner As Range

        Friend Sub New(ByVal owner As Range)
            Me.Owner = owner
        End Sub

        Public WriteOnly Property Bold As Object
            Set(ByVal value As Object)
                For Each c As Cell In Owner.EachCell()
                    c.Bold = CBool(value)
                Next
            End Set
        End Property

        Public WriteOnly Property Size As Object
            Set(ByVal value As Object)
                For Each c As Cell In Owner.EachCell()
                    c.Size = CDbl(value)
                Next
            End Set
        End Property
    End Class

    ' Reads and writes the parts of an .xlsx package that the classes above need.
    Friend Module Xlsx
        Friend ReadOnly Main As XNamespace = "http://schemas.openxmlformats.org/spreadsheetml/2006/main"
        Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

        Friend Function Ref(ByVal row As Integer, ByVal col As Integer) As String
            Dim s As String = ""
            While col > 0
                s = ChrW(AscW("A"c) + (col - 1) Mod 26) & s
                col = (col - 1) \ 26
            End While
            Return s & row.ToString(Inv)
        End Function

        ' {row, column} of a reference such as "C12".
        Friend Function ParseRef(ByVal a1 As String) As Integer()
            Dim col As Integer = 0, i As Integer = 0
            a1 = a1.Replace("$", "").Trim()
            While i < a1.Length AndAlso Char.IsLetter(a1(i))
                col = col * 26 + (AscW(a1(i)) - AscW("A"c) + 1)
                i += 1
            End While
            Return New Integer() {Integer.Parse(a1.Substring(i), Inv), col}
        End Function

        Friend Sub Write(ByVal path As String, ByVal sheets As List(Of Worksheet))
            ' Each distinct (bold, size, date) look is one cell format; format 0 is the plain one.
            Dim looks As New List(Of Tuple(Of Boolean, Double, Boolean)) From {Tuple.Create(False, 11.0, False)}
            Dim sheetDocs As New List(Of XElement)
            For Each ws As Worksheet In sheets
                Dim rows As XElement = <sheetData/>
                For Each rowCells In ws.CellMap.GroupBy(Function(kv) kv.Key.Item1).OrderBy(Function(g) g.Key)
                    Dim row As XElement = <row r=<%= rowCells.Key %>/>
                    For Each kv In rowCells.OrderBy(Function(x) x.Key.Item2)
                        Dim v As Object = kv.Value.Value, number As Double
                        If TypeOf v Is String AndAlso Double.TryParse(CStr(v), NumberStyles.Float Or NumberStyles.AllowThousands, CultureInfo.CurrentCulture, number) AndAlso
                            Not Double.IsNaN(number) AndAlso Not Double.IsInfinity(number) Then v = number
                        Dim look = Tuple.Create(kv.Value.Bold, kv.Value.Size, TypeOf v Is Date)
                        If Not looks.Contains(look) Then looks.Add(look)
                        Dim c As XElement = <c r=<%= Ref(kv.Key.Item1, kv.Key.Item2) %>/>
                        If looks.IndexOf(look) > 0 Then c.@s = looks.IndexOf(look).ToString(Inv)
                        Select Case Convert.GetTypeCode(v)
                            Case TypeCode.Empty, TypeCode.DBNull
                            Case TypeCode.Boolean
                                c.@t = "b" : c.Add(<v><%= If(CBool(v), 1, 0) %></v>)
                            Case TypeCode.DateTime
                                c.Add(<v><%= CDate(v).ToOADate().ToString("R", Inv) %></v>)
                            Case TypeCode.SByte To TypeCode.Decimal
                                c.Add(<v><%= Convert.ToString(v, Inv) %></v>)
                            Case Else
                                c.@t = "inlineStr" : c.Add(<is><t xml:space="preserve"><%= Convert.ToString(v) %></t></is>)
                        End Select
                        row.Add(c)
                    Next
                    rows.Add(row)
                Next
                sheetDocs.Add(<worksheet>
                                                <%= If(ws.Widths.Count = 0, Nothing, <cols><%= From w In ws.Widths Select <col min=<%= w.Key %> max=<%= w.Key %> width=<%= w.Value.ToString("0.##", Inv) %> customWidth="1"/> %></cols>) %>
                                                <%= rows %>
                                                <%= If(ws.Merges.Count = 0, Nothing, <mergeCells count=<%= ws.Merges.Count %>><%= From m In ws.Merges Select <mergeCell ref=<%= m %>/> %></mergeCells>) %>
                                            </worksheet>)
            Next
            Dim fonts = looks.Select(Function(l) Tuple.Create(l.Item1, l.Item2)).Distinct().ToList()
            Dim styles = <styleSheet>
                             <fonts count=<%= fonts.Count %>><%= From f In fonts Select <font><%= If(f.Item1, <b/>, Nothing) %><sz val=<%= f.Item2.ToString(Inv) %>/><name val="Calibri"/></font> %></fonts>
                             <fills count="2"><fill><patternFill patternType="none"/></fill><fill><patternFill patternType="gray125"/></fill></fills>
                             <borders count="1"><border/></borders>
                             <cellStyleXfs count="1"><xf numFmtId="0" fontId="0" fillId="0" borderId="0"/></cellStyleXfs>
                             <cellXfs count=<%= looks.Count %>><%= From l In looks Select <xf numFmtId=<%= If(l.Item3, 14, 0) %> fontId=<%= fonts.IndexOf(Tuple.Create(l.Item1, l.Item2)) %> fillId="0" borderId="0" xfId="0" applyFont="1" applyNumberFormat="1"/> %></cellXfs>
                             <cellStyles count="1"><cellStyle name="Normal" xfId="0" builtinId="0"/></cellStyles>
                         </styleSheet>
            Dim n As Integer = sheets.Count
            Dim ids = Enumerable.Range(1, n)
            Dim workbook = <workbook>
                               <sheets><%= From i In ids Select <sheet name=<%= sheets(i - 1).Name %> sheetId=<%= i %> r:id=<%= "rId" & i %>/> %></sheets>
                           </workbook>
            Const Rel As String = "http://schemas.openxmlformats.org/officeDocument/2006/relationships/"
            Dim workbookRels = <Relationships xmlns="http://schemas.openxmlformats.org/package/2006/relationships">
                                   <%= From i In ids Select <Relationship xmlns="http://schemas.openxmlformats.org/package/2006/relationships" Id=<%= "rId" & i %> Type=<%= Rel & "worksheet" %> Target=<%= "worksheets/sheet" & i & ".xml" %>/> %>
                                   <Relationship Id=<%= "rId" & (n + 1) %> Type=<%= Rel & "styles" %> Target="styles.xml"/>
                               </Relationships>
            Dim rootRels = <Relationships xmlns="http://schemas.openxmlformats.org/package/2006/relationships">
                               <Relationship Id="rId1" Type=<%= Rel & "officeDocument" %> Target="xl/workbook.xml"/>
                           </Relationships>
            Const Office As String = "application/vnd.openxmlformats-officedocument.spreadsheetml."
            Dim contentTypes = <Types xmlns="http://schemas.openxmlformats.org/package/2006/content-types">
                                   <Default Extension="rels" ContentType="application/vnd.openxmlformats-package.relationships+xml"/>
                                   <Default Extension="xml" ContentType="application/xml"/>
                                   <Override PartName="/xl/workbook.xml" ContentType=<%= Office & "sheet.main+xml" %>/>
                                   <Override PartName="/xl/styles.xml" ContentType=<%= Office & "styles+xml" %>/>
                                   <%= From i In ids Select <Override xmlns="http://schemas.openxmlformats.org/package/2006/content-types" PartName=<%= "/xl/worksheets/sheet" & i & ".xml" %> ContentType=<%= Office & "worksheet+xml" %>/> %>
                               </Types>
            Using zip As New ZipArchive(File.Create(path), ZipArchiveMode.Create)
                Save(zip, "[Content_Types].xml", contentTypes)
                Save(zip, "_rels/.rels", rootRels)
                Save(zip, "xl/workbook.xml", workbook)
                Save(zip, "xl/_rels/workbook.xml.rels", workbookRels)
                Save(zip, "xl/styles.xml", styles)
                For i As Integer = 1 To n
                    Save(zip, "xl/worksheets/sheet" & i & ".xml", sheetDocs(i - 1))
                Next
            End Using
        End Sub

        Private Sub Save(ByVal zip As ZipArchive, ByVal name As String, ByVal part As XElement)
            Using s As Stream = zip.CreateEntry(name).Open()
                part.Save(s, SaveOptions.DisableFormatting)
            End Using
        End Sub
    End Module

End Namespace
