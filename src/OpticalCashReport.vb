' Builds a cash report for a date range and an optional shop, then shows and prints it.
' BtnExecute_Click sends one batch of five queries and merges the result sets into two sections of
' DataGridView1. The first section has one row per shop: net of tax, tax, total, refund, total
' less refund and undelivered amount. The second has one row per operator: collected, refunded and
' net. Each section ends with a styled total row. The print handlers page through that grid, so
' Execute must run first, because it also sets ReportTitle.
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Public Class OpticalCashReport
    Private R As Integer = 0
    Private Y As Integer = 50
    Private X As Integer = 250
    Private PageSize As Integer = 1050
    Private TextFont As Font = New Font("Calibri", 10, FontStyle.Regular)
    Private HeadingFont As Font = New Font("Calibri", 12, FontStyle.Bold)
    Private AmtHeadingFont As Font = New Font("Courier New", 12, FontStyle.Bold)
    Private AmtFont As Font = New Font("Courier New", 10, FontStyle.Regular)
    Private strformat As StringFormat
    Private strformatAmount As StringFormat
    Private arrColumnlefts As ArrayList = New ArrayList
    Private arrColumnWidths As ArrayList = New ArrayList
    Private iCellHeight As Integer = 0
    Private iTotalWidth As Integer = 0
    ''' <summary>
    ''' Index of the next grid row to print. It survives between PrintPage calls, which is how a
    ''' later page resumes where the last one stopped.
    ''' </summary>
    Private iRow As Integer = 0
    ''' <summary>
    ''' bFirstPage makes column geometry get measured only once per print job. bNewPage makes the
    ''' column heading row get drawn at the top of each page.
    ''' </summary>
    Private bFirstPage As Boolean = False
    Private bNewPage As Boolean = False
    Private iHeaderHeight As Integer = 0
    Private ReportTitle As String

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub Enquiry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SQL = "SELECT SHOP_NAME FROM SHOP_MASTER WHERE ACTIVE='Y' ORDER BY SHOP_NAME"
        Dim adp As SqlDataAdapter = New SqlDataAdapter(SQL, ConOptical)
        Dim DTab As DataTable = New DataTable
        adp.Fill(DTab)
        For Each row As DataRow In DTab.Rows
            ' The list is filled only from this query, so the "ALL" choice set below exists only
            ' if SHOP_MASTER has a row with that name. BtnExecute_Click compares the combo text
            ' with "ALL" to decide whether to filter by shop.
            CmbOpticalShopName.Items.Add(row("SHOP_NAME").ToString.Trim)
        Next
        DTab = Nothing
        adp = Nothing
        CmbOpticalShopName.SelectedItem = "ALL"
    End Sub

    Private Sub Enquiry_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.WindowState = FormWindowState.Maximized
        ' Column 0 holds shop and operator names, so it is left-aligned while the amount columns
        ' keep their own alignment.
        DataGridView1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridView1.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
    End Sub

    Private Sub BtnExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExecute.Click
        OpticalMDI.TSSMProcessing.Visible = True
        OpticalMDI.StatusStrip1.Refresh()
        Me.DataGridView1.Rows.Clear()

        ' The date range is captured here, so a printout shows the range that filled the grid even
        ' if the pickers change later.
        Me.ReportTitle = "Optical Cash Report, during the date:" & DTP1.Value.Date.ToString("dd/MM/yyyy") & " To: " & DTP2.Value.Date.ToString("dd/MM/yyyy")

        ' Fetching data from database
        SQL = "SELECT OPTICALSHOP,SUM(ACTUAL_AMOUNT) AS TOTAL,SUM(TAX_AMOUNT) AS TAX FROM OPTICAL_SHOP WHERE DELIVERY_DATE BETWEEN @FROMDATE AND @TODATE AND OD IN('DELIVERY' ,'REFUND') AND ACTUAL_AMOUNT<>0 "
        If CmbOpticalShopName.Text <> "ALL" Then
            SQL = SQL & "AND OPTICALSHOP=@SHOP "
        End If
        SQL = SQL & "GROUP BY OPTICALSHOP ORDER BY OPTICALSHOP "

        ' The second result set gives refunds per shop, dated by REFUND_DATE rather than delivery
        ' date.
        SQL = SQL & "SELECT SHOP_NAME,SUM(ACTUAL_AMOUNT) AS REFUND FROM REFUND_DB WHERE REFUND_DATE BETWEEN @FROMDATE AND @TODATE "
        If CmbOpticalShopName.Text <> "ALL" Then
            SQL = SQL & "AND SHOP_NAME=@SHOP "
        End If
        SQL = SQL & "GROUP BY SHOP_NAME ORDER BY SHOP_NAME "

        ' The third result set gives prepaid money on orders not yet delivered. It has no date
        ' filter, so it covers every open order up to now.
        SQL = SQL & "SELECT OPTICALSHOP,SUM(PREPAID_AMOUNT) AS UNDELIVERED_AMOUNT FROM OPTICAL_SHOP WHERE OD='ORDER' AND PREPAID_AMOUNT<>0 "
        If CmbOpticalShopName.Text <> "ALL" Then
            SQL = SQL & "AND OPTICALSHOP=@SHOP "
        End If
        SQL = SQL & "GROUP BY OPTICALSHOP ORDER BY OPTICALSHOP "

        ' The fourth result set credits each operator with prepaid amounts on orders they took
        ' (O_USERCODE) and with balances on orders they delivered (D_USERCODE). UNION ALL keeps
        ' both parts, and the outer GROUP BY adds them per operator.
        SQL = SQL & "SELECT S.OPERATOR_NAME,SUM(S.TOTAL) AS TOTAL FROM(SELECT O.OPERATOR_NAME,SUM(S.PREPAID_AMOUNT) AS TOTAL FROM OPTICAL_SHOP S,OPERATOR_MASTER O WHERE S.O_USERCODE=O.OPERATOR_CODE AND S.OD IN('DELIVERY' ,'REFUND') AND S.PREPAID_AMOUNT<>0 AND S.DELIVERY_DATE BETWEEN @FROMDATE AND @TODATE "
        If CmbOpticalShopName.Text <> "ALL" Then
            SQL = SQL & "AND S.OPTICALSHOP=@SHOP "
        End If
        SQL = SQL & "GROUP BY O.OPERATOR_NAME UNION ALL SELECT O.OPERATOR_NAME,SUM(S.D_BALANCE) AS TOTAL FROM OPTICAL_SHOP S,OPERATOR_MASTER O WHERE S.D_USERCODE=O.OPERATOR_CODE AND S.OD IN('DELIVERY' ,'REFUND') AND S.D_BALANCE<>0 AND S.DELIVERY_DATE BETWEEN @FROMDATE AND @TODATE "
        If CmbOpticalShopName.Text <> "ALL" Then
            SQL = SQL & "AND S.OPTICALSHOP=@SHOP "
        End If
        SQL = SQL & "GROUP BY O.OPERATOR_NAME)S GROUP BY S.OPERATOR_NAME ORDER BY S.OPERATOR_NAME "

        ' The fifth result set splits refunds per operator the same way, joining REFUND_DB to
        ' orders on order date and order number and filtering on refund date.
        SQL = SQL & "SELECT S.OPERATOR_NAME,SUM(S.TOTAL) AS REFUND FROM(SELECT O.OPERATOR_NAME,SUM(S.PREPAID_AMOUNT) AS TOTAL FROM OPTICAL_SHOP S,OPERATOR_MASTER O,REFUND_DB R WHERE S.O_USERCODE=O.OPERATOR_CODE AND R.ORDER_DATE=S.ORDER_DATE AND R.ORDER_NO=S.ORDER_NO AND R.REFUND_DATE BETWEEN @FROMDATE AND @TODATE "
        If CmbOpticalShopName.Text <> "ALL" Then
            SQL = SQL & "AND S.OPTICALSHOP=@SHOP "
        End If
        SQL = SQL & "GROUP BY O.OPERATOR_NAME UNION ALL SELECT O.OPERATOR_NAME,SUM(S.D_BALANCE) AS REFUND FROM OPTICAL_SHOP S,OPERATOR_MASTER O,REFUND_DB R WHERE S.D_USERCODE=O.OPERATOR_CODE AND R.ORDER_DATE=S.ORDER_DATE AND R.ORDER_NO=S.ORDER_NO AND R.REFUND_DATE BETWEEN @FROMDATE AND @TODATE "
        If CmbOpticalShopName.Text <> "ALL" Then
            SQL = SQL & "AND S.OPTICALSHOP=@SHOP "
        End If
        SQL = SQL & "GROUP BY O.OPERATOR_NAME)S GROUP BY S.OPERATOR_NAME ORDER BY S.OPERATOR_NAME "


        Dim adp As SqlDataAdapter = New SqlDataAdapter(SQL, ConOptical)
        ' Dates are passed as MM/dd/yyyy strings with no time part, so each bound is midnight of
        ' the chosen day.
        adp.SelectCommand.Parameters.AddWithValue("@FROMDATE", DTP1.Value.Date.ToString("MM/dd/yyyy"))
        adp.SelectCommand.Parameters.AddWithValue("@TODATE", DTP2.Value.Date.ToString("MM/dd/yyyy"))
        ' @SHOP is always added. When "ALL" is chosen the SQL text never refers to it.
        adp.SelectCommand.Parameters.AddWithValue("@SHOP", CmbOpticalShopName.Text)
        Dim DS As DataSet = New DataSet
        Dim FetchRecord As String
        adp.SelectCommand.CommandTimeout = 300
        adp.Fill(DS)
        Dim DTab As DataTable = New DataTable

        'Creating Header for a datatable
        DTab.Columns.Add("SHOP_NAME")

        'Populating Primary key column of a datatable
        For Each DRow1 As DataRow In DS.Tables(0).Rows
            ' The shop list is the union of names from the first three result sets, so a shop with
            ' only refunds or only open orders still gets a row. Each name is added once, in
            ' first-seen order. For example, a shop appearing only in the refund set is placed
            ' after all shops from the sales set.
            Dim FoundRecord1 As Boolean = False
            For Each DRow2 As DataRow In DTab.Rows
                If DRow2("SHOP_NAME").ToString.Trim = DRow1(0).ToString.Trim Then
                    FoundRecord1 = True
                    Exit For
                End If
            Next
            If FoundRecord1 = False Then
                DTab.Rows.Add(DRow1(0).ToString.Trim)
            End If
        Next
        For Each DRow1 As DataRow In DS.Tables(1).Rows
            Dim FoundRecord1 As Boolean = False
            For Each DRow2 As DataRow In DTab.Rows
                If DRow2("SHOP_NAME").ToString.Trim = DRow1(0).ToString.Trim Then
                    FoundRecord1 = True
                    Exit For
                End If
            Next
            If FoundRecord1 = False Then
                DTab.Rows.Add(DRow1(0).ToString.Trim)
            End If
        Next
        For Each DRow1 As DataRow In DS.Tables(2).Rows
            Dim FoundRecord1 As Boolean = False
            For Each DRow2 As DataRow In DTab.Rows
                If DRow2("SHOP_NAME").ToString.Trim = DRow1(0).ToString.Trim Then
                    FoundRecord1 = True
                    Exit For
                End If
            Next
            If FoundRecord1 = False Then
                DTab.Rows.Add(DRow1(0).ToString.Trim)
            End If
        Next

        Dim iTotTotal As Double
        Dim iTotTax As Double
        Dim iTotUndelivered As Double
        Dim iTotRefund As Double


        'Inserting values from dataset to rows of the datatable
        For Each DRow As DataRow In DTab.Rows
            ' Quotes in the name are doubled so the Compute filter stays valid. When no row
            ' matches, Compute returns DBNull, whose text is "", and the IIf turns that into 0.
            FetchRecord = DS.Tables(0).Compute("SUM(TOTAL)", "OPTICALSHOP='" & DRow(0).ToString.Replace("'", "''") & "'").ToString.Trim
            iTotTotal = CDbl(IIf(FetchRecord.ToString = "", 0, FetchRecord))
            FetchRecord = DS.Tables(0).Compute("SUM(TAX)", "OPTICALSHOP='" & DRow(0).ToString.Replace("'", "''") & "'").ToString.Trim
            iTotTax = CDbl(IIf(FetchRecord.ToString = "", 0, FetchRecord))
            FetchRecord = DS.Tables(1).Compute("SUM(REFUND)", "SHOP_NAME='" & DRow(0).ToString.Replace("'", "''") & "'").ToString.Trim
            iTotRefund = CDbl(IIf(FetchRecord.ToString = "", 0, FetchRecord))
            FetchRecord = DS.Tables(2).Compute("SUM(UNDELIVERED_AMOUNT)", "OPTICALSHOP='" & DRow(0).ToString.Replace("'", "''") & "'").ToString.Trim
            iTotUndelivered = CDbl(IIf(FetchRecord.ToString = "", 0, FetchRecord))
            ' Values go in by position: name, total less tax, tax, total, refund, total less
            ' refund, undelivered. The totals loop below reads the same cells by column name, so
            ' the designer's column order has to match this sequence. For example, total 1180 with
            ' tax 180 gives 1000, 180, 1180.
            Me.DataGridView1.Rows.Add(DRow(0).ToString.Trim, iTotTotal - iTotTax, iTotTax, iTotTotal, iTotRefund, iTotTotal - iTotRefund, iTotUndelivered)
        Next

        iTotTotal = 0.0
        iTotTax = 0.0
        iTotUndelivered = 0.0
        iTotRefund = 0.0

        ' At this point the grid holds only shop rows, because it was cleared at the start. So
        ' this sum covers exactly the first section.
        For i As Int16 = 0 To DataGridView1.Rows.Count - 1
            iTotTotal = iTotTotal + CDbl(DataGridView1.Rows(i).Cells("ColTotal").Value.ToString.Trim)
            iTotTax = iTotTax + CDbl(DataGridView1.Rows(i).Cells("ColSaleTax").Value.ToString.Trim)
            iTotUndelivered = iTotUndelivered + CDbl(DataGridView1.Rows(i).Cells("ColUndeliveredAmount").Value.ToString.Trim)
            iTotRefund = iTotRefund + CDbl(DataGridView1.Rows(i).Cells("ColRefund").Value.ToString.Trim)
        Next

        'Adding total row
        Me.DataGridView1.Rows.Add("Total Amount:", iTotTotal - iTotTax, iTotTax, iTotTotal, iTotRefund, iTotTotal - iTotRefund, iTotUndelivered)

        'Adding style to row
        Me.DataGridView1.Rows(Me.DataGridView1.Rows.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.DataGridView1.Rows(Me.DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = System.Drawing.Color.Blue
        Me.DataGridView1.Rows(Me.DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = System.Drawing.Color.LightGray
        Me.DataGridView1.Rows(Me.DataGridView1.Rows.Count - 1).DefaultCellStyle.Font = Me.HeadingFont

        ' A blank row separates the sections. The next row acts as an in-grid heading for the
        ' operator columns.
        Me.DataGridView1.Rows.Add("", "", "", "", "", "", "")
        Me.DataGridView1.Rows.Add("Operator Name", "", "", "Total", "Refund", "Net Amount", "")
        Me.DataGridView1.Rows(Me.DataGridView1.Rows.Count - 1).DefaultCellStyle.Font = New Drawing.Font("Calibri", 11, FontStyle.Bold)
        Me.DataGridView1.Rows(Me.DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.DataGridView1.Rows(Me.DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = System.Drawing.Color.LightCyan

        Dim iRowSno As Int16

        ' The row count after the heading row is the index of the first operator row. For example,
        ' with 3 shops the rows are 0–2 for shops, 3 for the total, 4 blank and 5 the heading, so
        ' operator rows start at 6.
        iRowSno = Me.DataGridView1.Rows.Count

        iTotTotal = 0.0
        iTotRefund = 0.0

        'Creating Header for a datatable
        Dim DTabCh As DataTable = New DataTable
        DTabCh.Columns.Add("OPERATOR_NAME")

        'Populating Primary key column of a datatable
        For Each DRow1 As DataRow In DS.Tables(3).Rows
            ' Operator names are merged from the fourth and fifth result sets, so an operator with
            ' only refunds still gets a row.
            Dim FoundRecord1 As Boolean = False
            For Each DRow2 As DataRow In DTabCh.Rows
                If DRow2("OPERATOR_NAME").ToString.Trim = DRow1(0).ToString.Trim Then
                    FoundRecord1 = True
                    Exit For
                End If
            Next
            If FoundRecord1 = False Then
                DTabCh.Rows.Add(DRow1(0).ToString.Trim)
            End If
        Next

        For Each DRow1 As DataRow In DS.Tables(4).Rows
            Dim FoundRecord1 As Boolean = False
            For Each DRow2 As DataRow In DTabCh.Rows
                If DRow2("OPERATOR_NAME").ToString.Trim = DRow1(0).ToString.Trim Then
                    FoundRecord1 = True
                    Exit For
                End If
            Next
            If FoundRecord1 = False Then
                DTabCh.Rows.Add(DRow1(0).ToString.Trim)
            End If
        Next

        'Inserting values from dataset to rows of the datatable
        For Each DRow As DataRow In DTabCh.Rows
            FetchRecord = DS.Tables(3).Compute("SUM(TOTAL)", "OPERATOR_NAME='" & DRow(0).ToString.Replace("'", "''") & "'").ToString.Trim
            iTotTotal = CDbl(IIf(FetchRecord.ToString = "", 0, FetchRecord))
            FetchRecord = DS.Tables(4).Compute("SUM(REFUND)", "OPERATOR_NAME='" & DRow(0).ToString.Replace("'", "''") & "'").ToString.Trim
            iTotRefund = CDbl(IIf(FetchRecord.ToString = "", 0, FetchRecord))
            ' The tax and undelivered columns stay empty for operators. When printed, these cells
            ' get borders but no text.
            Me.DataGridView1.Rows.Add(DRow(0).ToString.Trim, "", "", iTotTotal, iTotRefund, iTotTotal - iTotRefund, "")
        Next

        iTotTotal = 0.0
        iTotRefund = 0.0

        ' The loop starts at iRowSno so that only operator rows are summed. Shop rows and the shop
        ' total are left out.
        For i As Int16 = iRowSno To DataGridView1.Rows.Count - 1
            iTotTotal = iTotTotal + CDbl(DataGridView1.Rows(i).Cells("ColTotal").Value.ToString.Trim)
            iTotRefund = iTotRefund + CDbl(DataGridView1.Rows(i).Cells("ColRefund").Value.ToString.Trim)
        Next

        'Adding total row
        Me.DataGridView1.Rows.Add("Total Amount:", "", "", iTotTotal, iTotRefund, iTotTotal - iTotRefund, "")

        'Adding style to row
        Me.DataGridView1.Rows(Me.DataGridView1.Rows.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.DataGridView1.Rows(Me.DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = System.Drawing.Color.Blue
        Me.DataGridView1.Rows(Me.DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = System.Drawing.Color.LightGray
        Me.DataGridView1.Rows(Me.DataGridView1.Rows.Count - 1).DefaultCellStyle.Font = Me.HeadingFont

        iTotTotal = 0.0
        iTotTax = 0.0
        iTotRefund = 0.0
        iTotUndelivered = 0.0

        FetchRecord = Nothing

        FetchRecord = Nothing

        iRowSno = 0

        DTabCh = Nothing
        DTab = Nothing
        DS = Nothing
        adp = Nothing
        OpticalMDI.TSSMProcessing.Visible = False
    End Sub

    Private Sub BtnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrintPreview.Click
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.PrintController = New PrinterPageController
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        Dim ccol As DataGridViewColumn

        Try
            ' Non-amount text is left-aligned and vertically centred. Text too wide for its cell
            ' is cut off with an ellipsis.
            strformat = New StringFormat()
            strformat.Alignment = StringAlignment.Near
            strformat.LineAlignment = StringAlignment.Center
            strformat.Trimming = StringTrimming.EllipsisCharacter

            ' Amounts, column headings and "Total Amount:" labels use this right-aligned format.
            strformatAmount = New StringFormat()
            strformatAmount.Alignment = StringAlignment.Far
            strformatAmount.LineAlignment = StringAlignment.Center
            strformatAmount.Trimming = StringTrimming.EllipsisCharacter

            ' The state is reset because the same form can print several times. Without the reset,
            ' column positions from an earlier job would pile up and iRow would start past the
            ' end.
            arrColumnlefts.Clear()
            arrColumnWidths.Clear()
            iCellHeight = 0
            iRow = 0
            bFirstPage = True
            bNewPage = True

            ' Calculating Total Widths
            iTotalWidth = 0
            ' The summed grid widths are used on the first page to scale each column to the
            ' printable width.
            For Each ccol In DataGridView1.Columns
                iTotalWidth += ccol.Width
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Try
            Y = 30
            X = 250
            Dim iLeftMargin As Integer = e.MarginBounds.Left
            ' The column layout always starts 20 units from the left of the page, whatever the
            ' printer's left margin is.
            iLeftMargin = 20
            Dim iTopMargin As Integer = e.MarginBounds.Top + 20
            Dim bMorePagesToPrint As Boolean = False
            Dim iTmpWidth As Integer = 0

            ' The company name and address are queried again on every page. The SQL text is set
            ' just before each ReturnQueryValue call, which receives only the connection.
            SQL = "SELECT COMPANY_NAME FROM COMPANY_MASTER WHERE ACTIVE='Y'"
            e.Graphics.DrawString(ReturnQueryValue(ConOptical), HeadingFont, Brushes.Black, iLeftMargin + 220, Y)
            Y += 25
            SQL = "SELECT ADDRESS FROM COMPANY_MASTER WHERE ACTIVE='Y'"
            e.Graphics.DrawString(ReturnQueryValue(ConOptical), HeadingFont, Brushes.Black, iLeftMargin + 200, Y)
            Y += 35

            e.Graphics.DrawString(ReportTitle, TextFont, Brushes.Black, iLeftMargin, Y)
            Y += 50

            'Draw Columns
            If bFirstPage Then

                For Each ccol As DataGridViewColumn In DataGridView1.Columns
                    ' The expression reduces to the column width times the margin width over
                    ' iTotalWidth, plus 17. For example, a 100-wide column in a 700-wide grid with
                    ' a 700 margin width gets 117.
                    iTmpWidth = CInt(ccol.Width / iTotalWidth * iTotalWidth * e.MarginBounds.Width / iTotalWidth + 17)
                    Dim sz As SizeF = e.Graphics.MeasureString(ccol.HeaderText, If(ccol.InheritedStyle.Font, DataGridView1.DefaultCellStyle.Font), iTmpWidth)
                    ' Only the last column's measured height is kept, and it is used as the
                    ' heading height for every column.
                    iHeaderHeight = CInt(sz.Height + 11)

                    arrColumnlefts.Add(iLeftMargin)
                    arrColumnWidths.Add(iTmpWidth)
                    iLeftMargin += iTmpWidth
                Next
            End If

            'Draw Rows
            Do While iRow <= DataGridView1.Rows.Count - 1
                Dim oDGVRow As DataGridViewRow = DataGridView1.Rows(iRow)
                iCellHeight = oDGVRow.Height + 5
                Dim iCount As Integer = 0

                'Finding whether there will be place for another row
                If iTopMargin + iCellHeight >= e.MarginBounds.Height + e.MarginBounds.Top + 20 Then
                    bNewPage = True
                    bFirstPage = False
                    bMorePagesToPrint = True
                    ' iRow is not advanced on this path, so the row that did not fit is the first
                    ' one printed on the next page.
                    Exit Do
                Else
                    If bNewPage Then
                        'Draw Header
                        iTopMargin = e.MarginBounds.Top + 20
                        For Each ccolH As DataGridViewColumn In DataGridView1.Columns
                            e.Graphics.FillRectangle(New SolidBrush(Drawing.Color.LightGray), New Rectangle(arrColumnlefts(iCount), iTopMargin, arrColumnWidths(iCount), iHeaderHeight))
                            e.Graphics.DrawRectangle(Pens.Black, New Rectangle(arrColumnlefts(iCount), iTopMargin, arrColumnWidths(iCount), iHeaderHeight))
                            e.Graphics.DrawString(ccolH.HeaderText, DataGridView1.ColumnHeadersDefaultCellStyle.Font, New SolidBrush(If(ccolH.InheritedStyle.ForeColor.IsEmpty, DataGridView1.DefaultCellStyle.ForeColor, ccolH.InheritedStyle.ForeColor)), New RectangleF(arrColumnlefts(iCount), iTopMargin, arrColumnWidths(iCount), iHeaderHeight), strformatAmount)
                            iCount += 1
                        Next
                        bNewPage = False
                        iTopMargin += iHeaderHeight
                    End If
                    iCount = 0
                    'Draw columns contents of each rows
                    For Each ccolC As DataGridViewCell In oDGVRow.Cells
                        ' Empty cells get no text, but their border is still drawn below, so the
                        ' grid lines stay unbroken.
                        If ccolC.Value.ToString = "" Then

                        Else
                            ' Names in column 0 are left-aligned. The "Total Amount:" label and
                            ' every other column use the right-aligned format.
                            If ccolC.ColumnIndex <> 0 Or ccolC.Value.ToString = "Total Amount:" Then
                                e.Graphics.DrawString(ccolC.Value.ToString, ccolC.InheritedStyle.Font, New SolidBrush(ccolC.InheritedStyle.ForeColor), New RectangleF(arrColumnlefts(iCount), iTopMargin, arrColumnWidths(iCount), iCellHeight), strformatAmount)

                            Else
                                e.Graphics.DrawString(ccolC.Value.ToString, ccolC.InheritedStyle.Font, New SolidBrush(ccolC.InheritedStyle.ForeColor), New RectangleF(arrColumnlefts(iCount), iTopMargin, arrColumnWidths(iCount), iCellHeight), strformat)
                            End If

                        End If

                        'Drawing Cells Borders
                        e.Graphics.DrawRectangle(Pens.Black, New Rectangle(arrColumnlefts(iCount), iTopMargin, arrColumnWidths(iCount), iCellHeight))

                        iCount += 1
                    Next
                End If
                iRow += 1
                iTopMargin += iCellHeight
            Loop

            'Draw Footer
            Y = iTopMargin + 15
            ' The words line is built from cell 3 of the last grid row. After Execute, that row is
            ' the operator total row. The footer is drawn on every page, below the last row
            ' printed there.
            e.Graphics.DrawString(AmtInWord(CDec(DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(3).Value.ToString.Trim)), TextFont, Brushes.Black, 20, Y)
            Y += 30
            e.Graphics.DrawString("Sign. Cash Collector                             Sign. Authority                                Sign. Cashier                           Sign. Finance Manager", TextFont, Brushes.Black, 75, Y)
            'End Footer

            'If more lines exist, print another page.
            If bMorePagesToPrint Then
                ' Setting HasMorePages to True makes the print system call PrintPage again. That
                ' next call continues from the iRow and column state kept in the fields.
                e.HasMorePages = True
            Else
                e.HasMorePages = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub OPDCashReport_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub BtnTax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTax.Click
        ' GSTReport opens as a child of OpticalMDI through its default form instance.
        GSTReport.MdiParent = OpticalMDI
        GSTReport.Show()
        Exit Sub
    End Sub

    Private Sub PrintPreviewDialog1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintPreviewDialog1.Load

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub ToolTip1_Popup(sender As System.Object, e As System.Windows.Forms.PopupEventArgs) Handles ToolTip1.Popup

    End Sub
End Class
