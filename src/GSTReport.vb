' A report form that totals optical shop cash collections, tax, refunds and undelivered
' prepayments for a date range, optionally for one shop. On load it fills the shop combo. Execute
' sends one batch of five queries and fills the grid with two sections, each closed by a totals
' row: per-shop figures first, then per-operator collections. ReportTitle is set by Execute and
' drawn by PrintPage, so Execute must run before printing. Printing relies on BeginPrint to reset
' the shared fields that PrintPage uses to resume, page by page, from the next unprinted grid row.
Imports System.Data.SqlClient
Public Class GSTReport

    ''' <summary>
    ''' Shop names are trimmed before they go into the combo, so the shop filter in Execute compares
    ''' against the trimmed name. Every filter check in Execute tests the combo text against "ALL",
    ''' so that text means no shop filter.
    ''' </summary>
    Private Sub GSTReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SQL = "SELECT SHOP_NAME FROM SHOP_MASTER WHERE ACTIVE='Y' ORDER BY SHOP_NAME"
        Dim da As New SqlDataAdapter(SQL, ConOptical)
        Dim dt As New DataTable
        da.Fill(dt)
        For Each ro As DataRow In dt.Rows
            CmbOpticalShopName.Items.Add(ro("SHOP_NAME").ToString.Trim)
        Next
        dt = Nothing
        da = Nothing
        CmbOpticalShopName.SelectedItem = "ALL"
    End Sub

    Private Sub BtnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Holds the date-range caption built in Execute, with dates as dd/MM/yyyy, and drawn under the
    ''' company address on every printed page.
    ''' </summary>
    Dim ReportTitle As String
    Private Sub BtnExecute_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnExecute.Click
        OpticalMDI.TSSMProcessing.Visible = True
        OpticalMDI.StatusStrip1.Refresh()
        DataGridView1.Rows.Clear()
        ReportTitle = "Optical Cash Collection Report, during the date: " + DTP1.Value.Date.ToString("dd/MM/yyyy") + " To: " + DTP2.Value.Date.ToString("dd/MM/yyyy")

        ' Result set 0 holds delivered and refunded sales per shop within the delivery-date range,
        ' with their tax, skipping rows whose actual amount is zero.
        SQL = "SELECT OPTICALSHOP,SUM(ACTUAL_AMOUNT) AS TOTAL,SUM(TAX_AMOUNT) AS TAX FROM OPTICAL_SHOP " & _
                       "WHERE DELIVERY_DATE BETWEEN @FROMDATE AND @TODATE AND OD IN('DELIVERY' ,'REFUND') AND ACTUAL_AMOUNT<>0 "
        If CmbOpticalShopName.Text <> "ALL" Then
            SQL += "AND OPTICALSHOP=@SHOPNAME "
        End If
        SQL += "GROUP BY OPTICALSHOP ORDER BY OPTICALSHOP "

        ' Result set 1 holds refunds per shop, filtered by refund date rather than delivery date.
        SQL += "SELECT SHOP_NAME,SUM(ACTUAL_AMOUNT) AS REFUND FROM REFUND_DB WHERE REFUND_DATE BETWEEN @FROMDATE AND @TODATE "
        If CmbOpticalShopName.Text <> "ALL" Then
            SQL += "AND SHOP_NAME=@SHOPNAME "
        End If
        SQL += "GROUP BY SHOP_NAME ORDER BY SHOP_NAME "

        ' Result set 2 holds prepaid amounts on orders not yet delivered, per shop. This statement
        ' has no date filter, so it covers all open orders whatever range is chosen.
        SQL += "SELECT OPTICALSHOP,SUM(PREPAID_AMOUNT) AS UNDELIVERED_AMOUNT FROM OPTICAL_SHOP WHERE OD='ORDER' AND PREPAID_AMOUNT<>0 "
        If CmbOpticalShopName.Text <> "ALL" Then
            SQL += "AND OPTICALSHOP=@SHOPNAME "
        End If
        SQL += "GROUP BY OPTICALSHOP ORDER BY OPTICALSHOP "

        ' Result set 3 credits each operator with the prepaid amounts on orders they took
        ' (O_USERCODE) plus the balances they collected at delivery (D_USERCODE). The outer query
        ' sums both halves, so an operator who took 500 prepaid on one order and collected 300
        ' balance on another shows 800.
        SQL += "SELECT S.OPERATOR_NAME,SUM(S.TOTAL) AS TOTAL FROM(SELECT O.OPERATOR_NAME,SUM(S.PREPAID_AMOUNT) AS TOTAL FROM OPTICAL_SHOP S,OPERATOR_MASTER O " & _
                "WHERE S.O_USERCODE=O.OPERATOR_CODE AND S.OD IN('DELIVERY' ,'REFUND') AND S.PREPAID_AMOUNT<>0 AND S.DELIVERY_DATE BETWEEN @FROMDATE AND @TODATE "
        If CmbOpticalShopName.Text <> "ALL" Then
            SQL += "AND S.OPTICALSHOP=@SHOPNAME "
        End If
        SQL += "GROUP BY O.OPERATOR_NAME UNION ALL SELECT O.OPERATOR_NAME,SUM(S.D_BALANCE) AS TOTAL FROM OPTICAL_SHOP S,OPERATOR_MASTER O " & _
                "WHERE S.D_USERCODE=O.OPERATOR_CODE AND S.OD IN('DELIVERY' ,'REFUND') AND S.D_BALANCE<>0 AND S.DELIVERY_DATE BETWEEN @FROMDATE AND @TODATE "
        If CmbOpticalShopName.Text <> "ALL" Then
            SQL += "AND S.OPTICALSHOP=@SHOPNAME "
        End If
        SQL += "GROUP BY O.OPERATOR_NAME)S GROUP BY S.OPERATOR_NAME ORDER BY S.OPERATOR_NAME "

        ' Result set 4 splits refunded orders between operators the same way. It finds them by
        ' joining REFUND_DB on order date and order number, then filters by refund date.
        SQL += "SELECT S.OPERATOR_NAME,SUM(S.TOTAL) AS REFUND FROM(SELECT O.OPERATOR_NAME,SUM(S.PREPAID_AMOUNT) AS TOTAL FROM OPTICAL_SHOP S,OPERATOR_MASTER O,REFUND_DB R " & _
                "WHERE S.O_USERCODE=O.OPERATOR_CODE AND R.ORDER_DATE=S.ORDER_DATE AND R.ORDER_NO=S.ORDER_NO AND R.REFUND_DATE BETWEEN @FROMDATE AND @TODATE "
        If CmbOpticalShopName.Text <> "ALL" Then
            SQL += "AND S.OPTICALSHOP=@SHOPNAME "
        End If
        SQL += "GROUP BY O.OPERATOR_NAME UNION ALL SELECT O.OPERATOR_NAME,SUM(S.D_BALANCE) AS REFUND FROM OPTICAL_SHOP S,OPERATOR_MASTER O,REFUND_DB R " & _
                "WHERE S.D_USERCODE=O.OPERATOR_CODE AND R.ORDER_DATE=S.ORDER_DATE AND R.ORDER_NO=S.ORDER_NO AND R.REFUND_DATE BETWEEN @FROMDATE AND @TODATE "
        If CmbOpticalShopName.Text <> "ALL" Then
            SQL += "AND S.OPTICALSHOP=@SHOPNAME "
        End If
        SQL += "GROUP BY O.OPERATOR_NAME)S GROUP BY S.OPERATOR_NAME ORDER BY S.OPERATOR_NAME "

        ' The five statements are joined with only trailing spaces between them, so the batch
        ' returns five result sets. Fill loads them into ds.Tables(0) to (4) in statement order,
        ' and the code below indexes them by that order.
        Dim da As New SqlDataAdapter(SQL, ConOptical)
        ' Dates are sent as MM/dd/yyyy strings with the time dropped, so BETWEEN runs from
        ' midnight of the first date to midnight of the last.
        da.SelectCommand.Parameters.AddWithValue("@FROMDATE", DTP1.Value.Date.ToString("MM/dd/yyyy"))
        da.SelectCommand.Parameters.AddWithValue("@TODATE", DTP2.Value.Date.ToString("MM/dd/yyyy"))
        ' @SHOPNAME is always added, even when the batch does not reference it because "ALL" is
        ' selected.
        da.SelectCommand.Parameters.AddWithValue("@SHOPNAME", CmbOpticalShopName.Text)
        Dim ds As New DataSet
        ' Allows up to 300 seconds for the batch.
        da.SelectCommand.CommandTimeout = 300
        da.Fill(ds)

        ' Builds the list of distinct trimmed shop names that appear in result sets 0, 1 and 2, in
        ' first-seen order. A shop with only refunds or only open orders still gets a row.
        Dim dtblShopName As New DataTable
        Dim RowFound As Boolean

        dtblShopName.Columns.Add("SHOP_NAME")

        For Each ro As DataRow In ds.Tables(0).Rows
            RowFound = False
            For Each drow As DataRow In dtblShopName.Rows
                If drow("SHOP_NAME").ToString.Trim = ro(0).ToString.Trim Then
                    RowFound = True
                    Exit For
                End If
            Next
            If RowFound = False Then
                dtblShopName.Rows.Add(ro(0).ToString.Trim)
            End If
        Next

        For Each ro As DataRow In ds.Tables(1).Rows
            RowFound = False
            For Each drow As DataRow In dtblShopName.Rows
                If drow("SHOP_NAME").ToString.Trim = ro(0).ToString.Trim Then
                    RowFound = True
                    Exit For
                End If
            Next
            If RowFound = False Then
                dtblShopName.Rows.Add(ro(0).ToString.Trim)
            End If
        Next

        For Each ro As DataRow In ds.Tables(2).Rows
            RowFound = False
            For Each drow As DataRow In dtblShopName.Rows
                If drow("SHOP_NAME").ToString.Trim = ro(0).ToString.Trim Then
                    RowFound = True
                    Exit For
                End If
            Next
            If RowFound = False Then
                dtblShopName.Rows.Add(ro(0).ToString.Trim)
            End If
        Next

        ' Each shop's four figures are found with DataTable.Compute. When no row matches, Compute
        ' returns DBNull, which turns into "" and is replaced by 0.
        Dim TOTAL, TAX, REFUND, UNDELIVERED_AMOUNT As Double
        Dim FilterValue As Object

        For Each ro As DataRow In dtblShopName.Rows
            ' Single quotes in the name are doubled so the Compute filter expression stays well
            ' formed.
            FilterValue = ds.Tables(0).Compute("SUM(TOTAL)", "OPTICALSHOP='" + ro(0).ToString.Replace("'", "''") + "'").ToString.Trim
            ' The IIf result is an Object and is converted to Double implicitly. For example, a
            ' shop found only in refunds gets TOTAL 0, TAX 0 and REFUND 120, so its net shows
            ' -120.
            TOTAL = IIf(FilterValue.ToString = "", 0, FilterValue)
            FilterValue = ds.Tables(0).Compute("SUM(TAX)", "OPTICALSHOP='" + ro(0).ToString.Replace("'", "''") + "'").ToString.Trim
            TAX = IIf(FilterValue.ToString = "", 0, FilterValue)
            FilterValue = ds.Tables(1).Compute("SUM(REFUND)", "SHOP_NAME='" + ro(0).ToString.Replace("'", "''") + "'").ToString.Trim
            REFUND = IIf(FilterValue.ToString = "", 0, FilterValue)
            FilterValue = ds.Tables(2).Compute("SUM(UNDELIVERED_AMOUNT)", "OPTICALSHOP='" + ro(0).ToString.Replace("'", "''") + "'").ToString.Trim
            UNDELIVERED_AMOUNT = IIf(FilterValue.ToString = "", 0, FilterValue)
            ' Column order is name, taxable amount, two equal tax halves, total, refund, net and
            ' undelivered. For example, TOTAL 1180 with TAX 180 gives 1000, 90, 90, 1180.
            DataGridView1.Rows.Add(ro(0).ToString.Trim, TOTAL - TAX, TAX / 2, TAX / 2, TOTAL, REFUND, TOTAL - REFUND, UNDELIVERED_AMOUNT)
        Next

        TOTAL = 0 : TAX = 0 : UNDELIVERED_AMOUNT = 0 : REFUND = 0
        Dim STotaTax As Double = 0, CGST As Double = 0
        ' At this point the grid holds only shop rows, so the loop sums exactly those rows. It
        ' reads the values back from the cells as strings and converts them implicitly.
        For I As Int16 = 0 To DataGridView1.Rows.Count - 1
            TOTAL += DataGridView1.Rows(I).Cells("ColTotal").Value.ToString.Trim
            STotaTax += DataGridView1.Rows(I).Cells("ColSaleTax").Value.ToString.Trim
            CGST += DataGridView1.Rows(I).Cells("ColCGST").Value.ToString.Trim
            UNDELIVERED_AMOUNT += DataGridView1.Rows(I).Cells("ColUndeliveredAmount").Value.ToString.Trim
            REFUND += DataGridView1.Rows(I).Cells("ColRefund").Value.ToString.Trim
        Next

        ' The taxable column of the totals row is TOTAL minus both tax halves, which matches the
        ' sum of the per-shop taxable values.
        DataGridView1.Rows.Add("Total Amount:", TOTAL - (STotaTax + CGST), STotaTax, CGST, _
                          TOTAL, REFUND, TOTAL - REFUND, UNDELIVERED_AMOUNT)

        ' Styles the shop totals row just added, which is always the last row in the grid.
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.Font = HeadingFont

        '''Add 1 Blank Row column
        DataGridView1.Rows.Add("", "", "", "", "", "", "", "")
        ' The operator section reuses the grid columns: the name goes in column 0 and the amounts
        ' in the total, refund and net columns, leaving the rest blank.
        DataGridView1.Rows.Add("Operator Name", "", "", "", "Total", "Refund", "Net Amount", "")  '''Column heading
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.Font = New Font("Calibri", 11, FontStyle.Bold)
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Black
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightCyan

        Dim dtblNewRow As DataTable
        ' Captured after the heading row is added, so it equals the index of the first operator
        ' row and the later sum skips all shop rows.
        Dim strCounts As Int16 = DataGridView1.Rows.Count
        TOTAL = 0 : REFUND = 0
        dtblNewRow = New DataTable
        dtblNewRow.Columns.Add("OPERATOR_NAME")

        ' Gathers distinct operator names from result sets 3 and 4, the same way the shop list was
        ' built.
        For Each ro As DataRow In ds.Tables(3).Rows
            RowFound = False
            For Each drow As DataRow In dtblNewRow.Rows
                If drow("OPERATOR_NAME").ToString.Trim = ro(0).ToString.Trim Then
                    RowFound = True
                    Exit For
                End If
            Next
            If RowFound = False Then
                dtblNewRow.Rows.Add(ro(0).ToString.Trim)
            End If
        Next
        For Each ro As DataRow In ds.Tables(4).Rows
            RowFound = False
            For Each drow As DataRow In dtblNewRow.Rows
                If drow("OPERATOR_NAME").ToString.Trim = ro(0).ToString.Trim Then
                    RowFound = True
                    Exit For
                End If
            Next
            If RowFound = False Then
                dtblNewRow.Rows.Add(ro(0).ToString.Trim)
            End If
        Next

        For Each ro As DataRow In dtblNewRow.Rows
            ' Uses the same Compute, DBNull and 0 pattern as the shop section, keyed by operator
            ' name.
            FilterValue = ds.Tables(3).Compute("SUM(TOTAL)", "OPERATOR_NAME='" + ro(0).ToString.Replace("'", "''") + "'").ToString.Trim
            TOTAL = IIf(FilterValue.ToString = "", 0, FilterValue)
            FilterValue = ds.Tables(4).Compute("SUM(REFUND)", "OPERATOR_NAME='" + ro(0).ToString.Replace("'", "''") + "'").ToString.Trim
            REFUND = IIf(FilterValue.ToString = "", 0, FilterValue)
            DataGridView1.Rows.Add(ro(0).ToString.Trim, "", "", "", TOTAL, REFUND, TOTAL - REFUND, "")
        Next

        TOTAL = 0 : REFUND = 0
        ' Sums only the operator rows, from strCounts to the end. The blank cells in the other
        ' columns are never read here.
        For I As Int16 = strCounts To DataGridView1.Rows.Count - 1
            TOTAL += DataGridView1.Rows(I).Cells("ColTotal").Value.ToString.Trim
            REFUND += DataGridView1.Rows(I).Cells("ColRefund").Value.ToString.Trim
        Next
        ' This last row's total cell is what PrintPage turns into words.
        DataGridView1.Rows.Add("Total Amount:", "", "", "", TOTAL, REFUND, TOTAL - REFUND, "")
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.Font = HeadingFont

        TOTAL = 0 : TAX = 0 : REFUND = 0 : UNDELIVERED_AMOUNT = 0 : FilterValue = Nothing : FilterValue = Nothing
        strCounts = 0 : dtblNewRow = Nothing
        dtblShopName = Nothing
        ds = Nothing : da = Nothing
        ' The processing indicator is hidden only after every step above has finished.
        OpticalMDI.TSSMProcessing.Visible = False
    End Sub

    Private Sub BtnTax_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub BtnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        ' Printer settings chosen in the dialog are copied to PrintDocument1 before Print, which
        ' raises BeginPrint and then PrintPage.
        If PrintDialog1.ShowDialog = DialogResult.OK Then
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.PrintController = New PrinterPageController
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub BtnPrintPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPrintPreview.Click
        PrintPreviewDialog1.ShowDialog()
    End Sub
    Dim R As Int32 = 0, Y As Int32 = 50, X As Int32 = 250
    Dim PageSize As Int32 = 1050
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Try
            ' Each page restarts the header cursor, so the company name, address and title repeat
            ' at the top of every page.
            Y = 30
            X = 250
            Dim _leftMargin As Int32
            Dim _topMargin As Int32
            'Set margins for report to be printed within    
            _leftMargin = e.MarginBounds.Left
            ' Replaces the margin-bounds value with a fixed left edge of 20.
            _leftMargin = 20
            _topMargin = e.MarginBounds.Top + 20
            Dim more As Boolean = False
            Dim headerwidth As Int32 = 0

            ' The company name and address are queried and drawn on every page.
            SQL = "SELECT COMPANY_NAME FROM COMPANY_MASTER WHERE ACTIVE='Y'"
            e.Graphics.DrawString(ReturnQueryValue(ConOptical), HeadingFont, Brushes.Black, _leftMargin + 220, Y)
            Y += 25
            SQL = "SELECT ADDRESS FROM COMPANY_MASTER WHERE ACTIVE='Y'"
            e.Graphics.DrawString(ReturnQueryValue(ConOptical), HeadingFont, Brushes.Black, _leftMargin + 200, Y)
            Y += 35
            e.Graphics.DrawString(ReportTitle, TextFont, Brushes.Black, _leftMargin, Y)
            Y += 50

            ' Column geometry is computed only on the first page and then reused from the arrays.
            ' The width works out to column width × margin width / iTotalWidth + 17. For example,
            ' a 120 wide column of an 800 total with a 700 margin width gives 105 + 17 = 122.
            ' iHeaderHeight keeps the height measured for the last column.
            If bFirstPage Then
                For Each GridCol As DataGridViewColumn In DataGridView1.Columns
                    headerwidth = (GridCol.Width) / iTotalWidth * iTotalWidth * (e.MarginBounds.Width) / iTotalWidth + 17
                    iHeaderHeight = e.Graphics.MeasureString(GridCol.HeaderText, _
                       If(GridCol.InheritedStyle.Font, DataGridView1.DefaultCellStyle.Font), headerwidth).Height + 11
                    ' Save width and height of headres
                    arrColumnlefts.Add(_leftMargin)
                    arrColumnWidths.Add(headerwidth)
                    _leftMargin += headerwidth
                Next
            End If
            ' Loop till all the grid rows not get printed
            Do While DataGridView1.Rows.Count > iRow
                ' iRow is a field, so each PrintPage call resumes at the first row the previous
                ' page did not print.
                Dim GridRow As DataGridViewRow = DataGridView1.Rows(iRow)
                ' Set the cell height
                iCellHeight = GridRow.Height + 5
                Dim count As Int32 = 0

                ' Check whether the current page settings allo more rows to print
                If _topMargin + iCellHeight >= e.MarginBounds.Height + e.MarginBounds.Top + 20 Then
                    bNewPage = True
                    bFirstPage = False
                    more = True
                    Exit Do
                End If
                ' bNewPage starts True from BeginPrint, so the first page also gets a header band,
                ' and every page gets one after a break.
                If bNewPage Then
                    ' Draw Header
                    _topMargin = e.MarginBounds.Top + 20
                    ' Draw Columns
                    For Each GridCol As DataGridViewColumn In DataGridView1.Columns


                        e.Graphics.FillRectangle(New SolidBrush(Drawing.Color.LightGray), _
                                      New Rectangle(arrColumnlefts(count), _topMargin, arrColumnWidths(count), iHeaderHeight))
                        e.Graphics.DrawRectangle(Pens.Black, _
                                      New Rectangle(arrColumnlefts(count), _topMargin, arrColumnWidths(count), iHeaderHeight))
                        e.Graphics.DrawString(GridCol.HeaderText, DataGridView1.ColumnHeadersDefaultCellStyle.Font, _
                            New SolidBrush(If(GridCol.InheritedStyle.ForeColor.IsEmpty, DataGridView1.DefaultCellStyle.ForeColor, GridCol.InheritedStyle.ForeColor)), _
                            New RectangleF(arrColumnlefts(count), _topMargin, arrColumnWidths(count), iHeaderHeight), strformatAmount)
                        count += 1
                    Next
                    bNewPage = False
                    _topMargin += iHeaderHeight

                End If
                count = 0
                ' Draw Columns Contents               
                For Each Cel As DataGridViewCell In GridRow.Cells
                    ' Empty cells, such as the blank separator row, get only a border.
                    If Cel.Value.ToString <> "" Then
                        ' Amount columns and the "Total Amount:" labels are right-aligned. Other
                        ' first-column text, such as shop and operator names, is left-aligned.
                        If Cel.ColumnIndex <> 0 Or Cel.Value.ToString = "Total Amount:" Then
                            e.Graphics.DrawString(Cel.Value.ToString, Cel.InheritedStyle.Font, _
                            New SolidBrush(Cel.InheritedStyle.ForeColor), _
                            New RectangleF(arrColumnlefts(count), _topMargin, arrColumnWidths(count), iCellHeight), strformatAmount)
                        Else
                            e.Graphics.DrawString(Cel.Value.ToString, Cel.InheritedStyle.Font, _
                            New SolidBrush(Cel.InheritedStyle.ForeColor), _
                            New RectangleF(arrColumnlefts(count), _topMargin, arrColumnWidths(count), iCellHeight), strformat)
                        End If
                    End If
                    ' Drawing Cells Borders 
                    e.Graphics.DrawRectangle(Pens.Black, New Rectangle(arrColumnlefts(count), _topMargin, _
                    arrColumnWidths(count), iCellHeight))

                    count += 1
                Next Cel

                iRow += 1
                _topMargin += iCellHeight
            Loop
            ' The amount in words comes from column 4 of the grid's last row, the operator totals
            ' row after Execute. It is drawn below the last row printed on every page.
            Y = _topMargin + 15
            e.Graphics.DrawString(AmtInWord(DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(4).Value.ToString.Trim), TextFont, Brushes.Black, 20, Y)
            Y += 30
            e.Graphics.DrawString("Sign. Cash Collector                             Sign. Authority                                Sign. Cashier                           Sign. Finance Manager", TextFont, Brushes.Black, 75, Y)

            ' If more lines exist, print another page. 
            If more Then e.HasMorePages = True Else e.HasMorePages = False

        Catch exc As Exception
            ' An error stops printing, because HasMorePages is never set to True on that path.
            MessageBox.Show(exc.Message, "Error:", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub
    

    ''' <summary>
    ''' These fonts are used for the header lines, the title and the grid's totals rows.
    ''' </summary>
    Private TextFont As Font = New Font("Calibri", 10, FontStyle.Regular)
    Private HeadingFont As Font = New Font("Calibri", 12, FontStyle.Bold)
    Private AmtHeadingFont As Font = New Font("Courier New", 12, FontStyle.Bold)
    Private AmtFont As Font = New Font("Courier New", 10, FontStyle.Regular)
    Private strformat As StringFormat
    Private strformatAmount As StringFormat


    ''' <summary>
    ''' Left edge and width of each grid column on the page, filled once on the first page and
    ''' indexed by column position.
    ''' </summary>
    Private arrColumnlefts As New ArrayList
    Private arrColumnWidths As New ArrayList
    Private iCellHeight As Int32 = 0
    Private iTotalWidth As Int32 = 0
    ''' <summary>
    ''' Index of the next grid row to print, carried between PrintPage calls.
    ''' </summary>
    Private iRow As Int32 = 0
    ''' <summary>
    ''' bFirstPage limits the geometry calculation to the first page. bNewPage asks for a column
    ''' header before the next row.
    ''' </summary>
    Private bFirstPage As Boolean = False
    Private bNewPage As Boolean = False
    Private iHeaderHeight As Int32 = 0
    Private ReportDate As String

    ''' <summary>
    ''' Resets all paging state so each print or preview starts from row 0 and recomputes column
    ''' geometry. Without this, a second run would find iRow already past the end and print no rows.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint

        Try
            ' strformat left-aligns text and strformatAmount right-aligns amounts. Both centre
            ' vertically and end with an ellipsis when text is too wide for its cell.
            strformat = New StringFormat()
            strformat.Alignment = StringAlignment.Near
            strformat.LineAlignment = StringAlignment.Center
            strformat.Trimming = StringTrimming.EllipsisCharacter

            strformatAmount = New StringFormat()
            strformatAmount.Alignment = StringAlignment.Far
            strformatAmount.LineAlignment = StringAlignment.Center
            strformatAmount.Trimming = StringTrimming.EllipsisCharacter

            arrColumnlefts.Clear()
            arrColumnWidths.Clear()
            iCellHeight = 0
            iRow = 0
            bFirstPage = True
            bNewPage = True

            ' Calculating Total Widths
            iTotalWidth = 0
            ' iTotalWidth is the sum of the on-screen column widths and serves as the divisor when
            ' PrintPage scales columns to the page.
            For Each dgvGridCol As DataGridViewColumn In DataGridView1.Columns
                iTotalWidth += dgvGridCol.Width
            Next
        Catch Exc As Exception
            MessageBox.Show(Exc.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
