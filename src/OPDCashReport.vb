' Builds an outpatient cash collection summary for a chosen date range and prints it.
' BtnExecute_Click runs two grouped queries in one batch, one by service category and one by
' operator. It folds each result into grid rows holding the INSC001 sum, the INSC002 sum and their
' total, and ends each section with a styled total row. PrintDocument1_BeginPrint resets the row
' cursor and column layout. PrintDocument1_PrintPage then redraws that grid page by page, scaling
' columns to the margins and carrying iRow from one page to the next. ReportDate and the grid are
' both filled by Execute, so printing shows what the last Execute produced.
Imports System.Windows.Forms.DataGridView
Imports System.Windows.Forms.DataGridViewCell
Imports System.Windows.Forms.DataGridViewColumn
Imports System.Data.SqlClient

Public Class OPDCashReport
    Private Sub TSExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Refills the whole grid on each click: a category section, its total, a blank row, an
    ''' operator heading row, an operator section and its total, in that order.
    ''' </summary>
    Private Sub BtnExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExecute.Click
        Dim ADP As SqlDataAdapter
        Dim DS As DataSet
        Dim obj As Object
        Dim NSNCREV, NSNCNEW As Integer
        Dim i As Short
        Dim NextSerialNo As Short
        Dim LoopCount As Short

        ' The status strip is refreshed at once so the working label shows before the queries
        ' block the UI thread.
        MDIEHMS.TSSLblWorking.Visible = True
        MDIEHMS.StatusStrip.Refresh()
        ' Kept in a field so PrintPage can draw it as the subtitle of each page.
        ReportDate = "OPD Collection Report during the Date between " & DTP1.Value.Date & " To " & DTP2.Value.Date
        Call DataGridView1.Rows.Clear()
        Call DataGridView1.Refresh()
        ' Two SELECT statements go in one command text, so one Fill returns two result sets. Both
        ' sum FEES_PAID for MOD1 only, split by INSTANCE_CODE.
        SQL = "SELECT S.CATEGORY_DESCRIPTION,P.INSTANCE_CODE,SUM(C.FEES_PAID) AS AMOUNT FROM PATIENT_REGISTRATION_DETAIL P,CASH_PAID C,SERVICE_CATEGORY S " & _
              "WHERE P.MR_NO = C.MR_NO And P.VISIT_DATE = C.DATE And S.CATEGORY_CODE = P.CATEGORY_CODE AND C.MODULE_CODE='MOD1' AND C.DATE BETWEEN @FromDate AND @ToDate GROUP BY S.CATEGORY_DESCRIPTION,P.INSTANCE_CODE " & _
              "ORDER BY S.CATEGORY_DESCRIPTION,P.INSTANCE_CODE "
        SQL = SQL & "SELECT O.OPERATOR_NAME,P.INSTANCE_CODE,SUM(C.FEES_PAID) AS AMOUNT FROM PATIENT_REGISTRATION_DETAIL P,CASH_PAID C,OPERATOR_MASTER O " & _
              "WHERE P.MR_NO = C.MR_NO And P.VISIT_DATE = C.DATE And O.OPERATOR_CODE = C.OPERATOR_CODE AND C.MODULE_CODE='MOD1' AND C.DATE BETWEEN @FromDate AND @ToDate GROUP BY O.OPERATOR_NAME,P.INSTANCE_CODE " & _
              "ORDER BY O.OPERATOR_NAME,P.INSTANCE_CODE"

        ADP = New SqlClient.SqlDataAdapter(SQL, ConSNC)
        DS = New DataSet
        ' Timeout in seconds, raised for long date ranges.
        ADP.SelectCommand.CommandTimeout = 300
        ' Dates go in as dates, whatever the session's date order, and BETWEEN is inclusive, so
        ' both the From and To days are counted.
        ADP.SelectCommand.Parameters.AddWithValue("@FromDate", DTP1.Value.Date)
        ADP.SelectCommand.Parameters.AddWithValue("@ToDate", DTP2.Value.Date)
        ' The first result set becomes Tables(0) and the second Tables(1), which the two loops
        ' below read by position.
        Call ADP.Fill(DS, "REPORT")

        ' ct holds the last category handled. Rows arrive ordered by category, so each category is
        ' folded into one grid row the first time it appears.
        Dim ct As String = ""
        For Each dr As DataRow In DS.Tables(0).Rows
            If dr.Item("CATEGORY_DESCRIPTION").ToString.Trim <> ct Then
                NSNCREV = 0 : NSNCNEW = 0
                ' Compute sums AMOUNT over the rows of this category and instance. Any single
                ' quote in the name is doubled so the filter expression stays valid.
                obj = DS.Tables(0).Compute("SUM(AMOUNT)", "CATEGORY_DESCRIPTION='" & dr.Item("CATEGORY_DESCRIPTION").ToString.Trim.Replace("'", "''") & "' AND INSTANCE_CODE='INSC001'").ToString.Trim
                ' With no matching rows Compute gives DBNull, whose text is empty, so that
                ' instance counts as 0; CInt turns any other text into a whole number.
                If obj <> "" Then
                    NSNCREV = CInt(obj)
                Else
                    NSNCREV = 0
                End If
                obj = DS.Tables(0).Compute("SUM(AMOUNT)", "CATEGORY_DESCRIPTION='" & dr.Item("CATEGORY_DESCRIPTION").ToString.Trim.Replace("'", "''") & "' AND INSTANCE_CODE='INSC002'").ToString.Trim
                If obj <> "" Then
                    NSNCNEW = CInt(obj)
                Else
                    NSNCNEW = 0
                End If
                ct = dr.Item("CATEGORY_DESCRIPTION").ToString.Trim
                ' Categories whose two sums add to 0 get no grid row.
                If (NSNCREV + NSNCNEW) <> 0 Then
                    ' Grid columns take the category, the INSC001 sum, the INSC002 sum and their
                    ' total, in that order.
                    DataGridView1.Rows.Add(dr.Item("CATEGORY_DESCRIPTION").ToString.Trim, NSNCREV, NSNCNEW, NSNCREV + NSNCNEW)
                    DataGridView1.Refresh()
                End If
            End If
        Next
        ' At this point the grid holds only category rows, so summing every row gives the section
        ' total.
        NSNCREV = 0 : NSNCNEW = 0
        For i = 0 To DataGridView1.Rows.Count - 1
            NSNCREV = NSNCREV + CDbl(DataGridView1.Rows(i).Cells("ColNewOPDAmount").Value.ToString.Trim)
            NSNCNEW = NSNCNEW + CDbl(DataGridView1.Rows(i).Cells("ColReviewOPDAmount").Value.ToString.Trim)
        Next
        ' This row is styled as the section total, and its "Total:" label is what PrintPage
        ' right-aligns.
        DataGridView1.Rows.Add("Total:", NSNCREV, NSNCNEW, NSNCREV + NSNCNEW)
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Silver
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.Font = Me.HeadingFont
        DataGridView1.Refresh()

        ct = Nothing

        ' The blank row separates the sections. The next row is an ordinary grid row whose cells
        ' act as a heading for the operator section.
        DataGridView1.Rows.Add("", "", "", "")
        DataGridView1.Rows.Add("Operator Name", "New OPD Amount", "Review OPD Amount", "Total Amount")
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.SkyBlue
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.Font = New Font("Calibri", 11, FontStyle.Bold)
        ' Index of the first operator row. For example, 3 category rows plus total, blank and
        ' heading make 6 rows, so operator rows start at index 6.
        NextSerialNo = DataGridView1.Rows.Count
        Dim ct1 As String = ""
        ' Same folding as the category loop, but keyed on operator name and reading the second
        ' result set.
        For Each dr As DataRow In DS.Tables(1).Rows
            If dr.Item("OPERATOR_NAME").ToString.Trim <> ct1 Then
                NSNCREV = 0 : NSNCNEW = 0
                obj = DS.Tables(1).Compute("SUM(AMOUNT)", "OPERATOR_NAME='" & dr.Item("OPERATOR_NAME").ToString.Trim.Replace("'", "''") & "' AND INSTANCE_CODE='INSC001'").ToString.Trim
                If obj <> "" Then
                    NSNCREV = CInt(obj)
                Else
                    NSNCREV = 0
                End If
                obj = DS.Tables(1).Compute("SUM(AMOUNT)", "OPERATOR_NAME='" & dr.Item("OPERATOR_NAME").ToString.Trim.Replace("'", "''") & "' AND INSTANCE_CODE='INSC002'").ToString.Trim
                If obj <> "" Then
                    NSNCNEW = CInt(obj)
                Else
                    NSNCNEW = 0
                End If
                ct1 = dr.Item("OPERATOR_NAME").ToString.Trim
                If (NSNCREV + NSNCNEW) <> 0 Then
                    DataGridView1.Rows.Add(dr.Item("OPERATOR_NAME").ToString.Trim, NSNCREV, NSNCNEW, NSNCREV + NSNCNEW)
                    DataGridView1.Refresh()
                End If
            End If
        Next
        NSNCREV = 0 : NSNCNEW = 0
        ' The loop starts at NextSerialNo so the category rows, their total and the heading row
        ' are left out of the operator total. With no operator rows the loop does not run and the
        ' total is 0.
        For LoopCount = NextSerialNo To DataGridView1.Rows.Count - 1
            NSNCREV = NSNCREV + CDbl(DataGridView1.Rows(LoopCount).Cells("ColNewOPDAmount").Value.ToString.Trim)
            NSNCNEW = NSNCNEW + CDbl(DataGridView1.Rows(LoopCount).Cells("ColReviewOPDAmount").Value.ToString.Trim)
        Next
        ' This becomes the grid's last row; PrintPage reads its fourth cell for the amount in
        ' words.
        DataGridView1.Rows.Add("Total:", NSNCREV, NSNCNEW, NSNCREV + NSNCNEW)
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Silver

        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.Font = Me.HeadingFont
        DataGridView1.Refresh()
        ct1 = Nothing
        NextSerialNo = Nothing
        obj = Nothing
        NSNCREV = Nothing
        NSNCNEW = Nothing
        DS = Nothing
        ADP = Nothing
        ' Hidden again only when the whole method finishes without an exception.
        MDIEHMS.TSSLblWorking.Visible = False
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' The chosen printer settings are copied onto PrintDocument1 before Print, which raises
    ''' BeginPrint and then PrintPage.
    ''' </summary>
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.PrintController = New PrinterPageController
            PrintDocument1.Print()
        End If
    End Sub
    Private Sub BtnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrintPreview.Click
        PrintPreviewDialog1.ShowDialog()
    End Sub
    Dim R As Integer = Nothing
    ''' <summary>
    ''' Y and X are the drawing position for the page heading text; PrintPage resets them at the
    ''' start of each page.
    ''' </summary>
    Dim Y As Integer = 50
    Dim X As Integer = 250
    Dim PageSize As Integer = 1050

    ''' <summary>
    ''' Font objects shared by the screen total rows and the printed page.
    ''' </summary>
    Dim TextFont As New Font("Calibri", 10, FontStyle.Regular)
    Dim HeadingFont As New Font("Calibri", 12, FontStyle.Bold)
    Dim AmtHeadingFont As New Font("Courier New", 12, FontStyle.Bold)
    Dim AmtFont As New Font("Courier New", 10, FontStyle.Regular)
    'Declare string formating variable
    Dim strformat As StringFormat
    ''' <summary>
    ''' Set in BeginPrint: strformat left-aligns text and strformatAmount right-aligns it, both
    ''' vertically centred and ellipsis-trimmed.
    ''' </summary>
    Dim strformatAmount As StringFormat
    'Used as column left locations and Column width array
    Private arrColumnlefts As New ArrayList()
    ''' <summary>
    ''' Printed left edge and width of each grid column, by column index. They are filled on the
    ''' first page only and reused for later pages.
    ''' </summary>
    Private arrColumnWidths As New ArrayList()
    Private iCellHeight As Integer = 0
    Private iTotalWidth As Integer = 0
    ''' <summary>
    ''' Index of the next grid row to print; it persists between PrintPage calls, so each page
    ''' continues where the last one stopped.
    ''' </summary>
    Private iRow As Integer = 0
    ''' <summary>
    ''' bFirstPage makes PrintPage compute the column layout. bNewPage makes it draw the column
    ''' header before the next row.
    ''' </summary>
    Private bFirstPage As Boolean = False
    Private bNewPage As Boolean = False
    Private iHeaderHeight As Integer = 0
    Dim ReportDate As String
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Try
            ' The query text is placed in SQL just before ReturnQueryValue is called with the
            ' connection; its result is drawn as the page heading.
            Y = 50 : X = 250
            SQL = "SELECT CONTROL_VALUE FROM FRONT_END_CONTROL_PARAMETERS WHERE FEPCONTROL_CODE='CN'"
            e.Graphics.DrawString(ReturnQueryValue(ConSNC), HeadingFont, Brushes.Black, X + 40, Y)
            Y = Y + 35
            e.Graphics.DrawString(ReportDate, TextFont, Brushes.Black, 100, Y)
            Y = Y + 50
            Dim left As Integer = e.MarginBounds.Left
            Dim top As Integer = e.MarginBounds.Top + 20
            Dim bMorePagesToPrint As Boolean = False
            Dim iTmpWidth As Integer = 0
            If bFirstPage = True Then
                For Each GridCol As DataGridViewColumn In DataGridView1.Columns
                    ' The expression reduces to Width times margin width over iTotalWidth, so
                    ' columns share the printable width in proportion. For example, widths
                    ' 200,100,100,100 (total 500) on a 650 margin give 260,130,130,130.
                    iTmpWidth = CInt(GridCol.Width / iTotalWidth * iTotalWidth * e.MarginBounds.Width / iTotalWidth)

                    ' Each pass overwrites iHeaderHeight, so it ends as the last column's measured
                    ' header height plus 11.
                    iHeaderHeight = CInt(e.Graphics.MeasureString(GridCol.HeaderText, If(GridCol.InheritedStyle.Font, DataGridView1.DefaultCellStyle.Font), iTmpWidth).Height + 11)

                    ' save width and height of headers
                    arrColumnlefts.Add(left)
                    arrColumnWidths.Add(iTmpWidth)
                    left += iTmpWidth
                Next
            End If
            'loop until all Datagrid rows printed or the limit of page size reached.
            While (iRow <= DataGridView1.Rows.Count - 1)
                ' Row height plus 5 gives each printed cell some padding.
                Dim GridRow As DataGridViewRow = DataGridView1.Rows(iRow)
                iCellHeight = GridRow.Height + 5
                Dim iCount1 As Integer = 0

                ' Check if the iCellHeight is enough to print the iCell...if not exit the loop.
                If top + iCellHeight >= e.MarginBounds.Height + e.MarginBounds.Top + 20 Then
                    ' The row does not fit: iRow is not advanced, so this row starts the next
                    ' page. The column header is redrawn there, and the column layout is kept.
                    bNewPage = True
                    bFirstPage = False
                    bMorePagesToPrint = True
                    Exit While
                Else
                    ' bNewPage is true on the first page through BeginPrint and after each page
                    ' break, so each page gets one header.
                    If bNewPage Then
                        ' Draw Header


                        top = e.MarginBounds.Top + 20
                        For Each GridCol As DataGridViewColumn In DataGridView1.Columns
                            e.Graphics.FillRectangle(New SolidBrush(Drawing.Color.LightGray), New Rectangle(CInt(arrColumnlefts(iCount1)), top, CInt(arrColumnWidths(iCount1)), iHeaderHeight))

                            e.Graphics.DrawRectangle(Pens.Black, New Rectangle(CInt(arrColumnlefts(iCount1)), top, CInt(arrColumnWidths(iCount1)), iHeaderHeight))
                            ' The category column header is left-aligned; the amount headers are
                            ' right-aligned to sit over their figures.
                            If GridCol.Name = "ColOPDCategory" Then
                                e.Graphics.DrawString(GridCol.HeaderText, Me.DataGridView1.ColumnHeadersDefaultCellStyle.Font, New SolidBrush(If(GridCol.InheritedStyle.ForeColor.IsEmpty, DataGridView1.DefaultCellStyle.ForeColor, GridCol.InheritedStyle.ForeColor)), New RectangleF(CSng(arrColumnlefts(iCount1)), top, CSng(arrColumnWidths(iCount1)), iHeaderHeight), strformat)
                            Else
                                e.Graphics.DrawString(GridCol.HeaderText, Me.DataGridView1.ColumnHeadersDefaultCellStyle.Font, New SolidBrush(If(GridCol.InheritedStyle.ForeColor.IsEmpty, DataGridView1.DefaultCellStyle.ForeColor, GridCol.InheritedStyle.ForeColor)), New RectangleF(CSng(arrColumnlefts(iCount1)), top, CSng(arrColumnWidths(iCount1)), iHeaderHeight), strformatAmount)
                            End If

                            iCount1 += 1
                        Next
                        bNewPage = False
                        top += iHeaderHeight
                    End If


                    ' iCount1 indexes the saved column positions, so it restarts for each row.
                    iCount1 = 0
                    ' Draw Columns Contents                
                    For Each Cel As DataGridViewCell In GridRow.Cells
                        ' Empty cells, as in the blank separator row, get a border but no text.
                        If Cel.Value.ToString <> "" Then
                            ' Amounts and the "Total:" label are right-aligned, while other
                            ' first-column text is left-aligned.
                            If Cel.ColumnIndex <> 0 Or Cel.Value.ToString = "Total:" Then
                                e.Graphics.DrawString(Cel.Value.ToString, Cel.InheritedStyle.Font, New SolidBrush(Cel.InheritedStyle.ForeColor), New RectangleF(CSng(arrColumnlefts(iCount1)), top, CSng(arrColumnWidths(iCount1)), iCellHeight), strformatAmount)
                            Else
                                e.Graphics.DrawString(Cel.Value.ToString, Cel.InheritedStyle.Font, New SolidBrush(Cel.InheritedStyle.ForeColor), New RectangleF(CSng(arrColumnlefts(iCount1)), top, CSng(arrColumnWidths(iCount1)), iCellHeight), strformat)
                            End If
                        End If
                        'Drawing Cells Borders 
                        e.Graphics.DrawRectangle(Pens.Black, New Rectangle(CInt(arrColumnlefts(iCount1)), top, CInt(arrColumnWidths(iCount1)), iCellHeight))

                        iCount1 += 1
                    Next
                End If

                ' Each row drawn moves the cursor down by its height.
                iRow += 1
                top += iCellHeight
            End While
            ' The amount in words and the signature line follow the last row drawn on this page,
            ' so they appear on every page.
            Y = top + 15

            ' Reads the fourth cell of the grid's last row, which Execute fills with the operator
            ' section total.
            e.Graphics.DrawString(AmtInWord(DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(3).Value.ToString.Trim), New Font("Calibri", 10, FontStyle.Bold), Brushes.Black, 100, Y)
            Y = Y + 30
            e.Graphics.DrawString("Sign. Cash Collector                             Sign. Authority                                Sign. Cashier                           Sign. Finance Manager", TextFont, Brushes.Black, 75, Y)
            ' Setting HasMorePages to true makes the print system call PrintPage again for the
            ' rows that remain.
            If bMorePagesToPrint Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub OPDCashReport_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.WindowState = FormWindowState.Maximized
    End Sub
    ''' <summary>
    ''' Runs before the first page of each print. It resets the row cursor, layout lists and flags
    ''' so a repeat print starts from the first row.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        Try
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
            ' bFirstPage makes the next PrintPage measure the columns, and bNewPage makes it draw
            ' the header.
            bFirstPage = True
            bNewPage = True

            ' Calculating Total Widths
            iTotalWidth = 0
            ' iTotalWidth is the sum of the on-screen column widths, the base that PrintPage
            ' scales to the page margins.
            For Each dgvGridCol As DataGridViewColumn In DataGridView1.Columns
                iTotalWidth += dgvGridCol.Width
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
