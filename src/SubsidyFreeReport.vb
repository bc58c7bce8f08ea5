''' <summary>
''' Builds a report of subsidised and free cash bills over a date range, grouped by authority, and
''' shows it in DataGridView1 either as a per-bill detail table or as a per-authority summary.
''' BtnGenerateReport_Click queries the database, adds subtotal and grand-total rows, and binds the
''' result. Printing reads from the grid, not from the query, so the report must be generated first,
''' and only the columns still in the grid are printed. The print handlers share the class fields:
''' BeginPrint resets the row cursor and layout, and each PrintPage call picks up from iRow.
''' </summary>
Public Class SubsidyFreeReport

	Dim R As Integer = 0
	''' <summary>
	''' Y and X are drawing positions that PrintPage resets at the start of every page.
	''' </summary>
	Dim Y As Integer = 50
	Dim X As Integer = 250

	Dim TextFont As Font = New Font("Calibri", 10, FontStyle.Regular)
	Dim HeadingFont As Font = New Font("Calibri", 12, FontStyle.Bold)
	Dim AmtHeadingFont As Font = New Font("Courier New", 12, FontStyle.Bold)
	Dim AmtFont As Font = New Font("Courier New", 10, FontStyle.Regular)
	Private strformat As StringFormat
	Private strformatAmount As StringFormat
	''' <summary>
	''' Left edge and width of each printed column, in grid column order, filled on the first page
	''' and reused on later pages.
	''' </summary>
	Private arrColumnlefts As New ArrayList()
	Private arrColumnWidths As New ArrayList()
	Private iCellHeight As Integer = 0
	Private iTotalWidth As Integer = 0
	''' <summary>
	''' Index of the next grid row to print; it keeps its value between PrintPage calls so that each
	''' page continues where the last one stopped.
	''' </summary>
	Private iRow As Integer = 0
	Private bFirstPage As Boolean = False
	''' <summary>
	''' bFirstPage makes the column layout be computed only once per print job, and bNewPage makes
	''' column headers be drawn again at the top of each page.
	''' </summary>
	Private bNewPage As Boolean = False
	Private iHeaderHeight As Integer = 0

	''' <summary>
	''' Only maximises the window; the Load handler below does nothing.
	''' </summary>
	Private Sub CategorywiseAdmissionReport_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
		Me.WindowState = FormWindowState.Maximized

	End Sub

	Private Sub CategorywiseAdmissionReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

	End Sub

	Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
		Me.Close()
	End Sub

	Private Sub BtnGenerateReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGenerateReport.Click
		Dim ObjDA As SqlClient.SqlDataAdapter
		Dim ObjDs As DataSet
		Dim Amt As Integer
		Dim TotAmt As Integer
		Dim TotSubsidyAmt As Integer
		Dim SubsidyAmt As Integer
		Dim PrevAuthName As String
		Dim AuthName As String
		Dim Oper As String

		DataGridView1.DataSource = Nothing
		LblProcess.Visible = True
		LblProcess.Refresh()

		' Each bill is joined to its authority, patient and category, and bills whose receipt has
		' a CANCEL status in the same date range are left out. For category CATC002 the subsidy is
		' the whole bill amount; for any other category it is SUBSIDY_AMOUNT. The percentage is
		' returned as text, for example a 500 bill with a 125 subsidy gives "25.00 %".
		SQL = "SELECT A.AUTHORITY_NAME,P.MR_NO,P.PATIENT_NAME,PD.RECEIPT_NO," _
			& "CONVERT(VARCHAR(11),PD.DATE,113) AS DATE,S.CATEGORY_DESCRIPTION AS BILL_TYPE," _
			& "PD.TOTAL_AMOUNT AS BILL_AMT,(SELECT CASE(SELECT PD.CATEGORY_CODE) WHEN 'CATC002' THEN (SELECT PD.TOTAL_AMOUNT)" _
			& " ELSE (SELECT PD.SUBSIDY_AMOUNT) END) AS SUBSIDY_AMT,(CAST(CONVERT(DECIMAL(10,2),(SELECT CASE(SELECT PD.CATEGORY_CODE) WHEN 'CATC002' THEN " _
			& "(SELECT PD.TOTAL_AMOUNT) ELSE (SELECT PD.SUBSIDY_AMOUNT) END)*100/PD.TOTAL_AMOUNT) AS VARCHAR) + ' %') AS 'SUBSIDY %'" _
			& " FROM CASH_PAYMENT_DETAIL PD,CASH_AUTHORITY_MASTER A,PATIENT_REGISTRATION_MASTER P,SERVICE_CATEGORY S WHERE PD.AUTHORITY_CODE = A.CODE" _
			& " And S.CATEGORY_CODE = PD.CATEGORY_CODE AND P.MR_NO=PD.MR_NO AND PD.DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" _
			& DTP2.Value.Date.ToString("MM/dd/yyyy") & "' AND PD.RECEIPT_NO NOT IN (SELECT DISTINCT P.RECEIPT_NO FROM BILL_STATUS_MASTER B,CASH_PAYMENT_DETAIL P WHERE P.RECEIPT_NO=B.RECEIPT_NO" _
			& " AND B.BILL_MODE='CANCEL' AND P.DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" _
			& DTP2.Value.Date.ToString("MM/dd/yyyy") & "') "
		' If neither filter option is checked, every category is included.
		If RdbFree.Checked = True Then
			SQL = SQL & "AND PD.CATEGORY_CODE='CATC002' "
		ElseIf RdbSubsidy.Checked = True Then
			SQL = SQL & "AND PD.CATEGORY_CODE='CATC003' "
		End If
		' Sorting by authority name keeps each authority's rows together, which the subtotal loop
		' below depends on.
		SQL = SQL & "ORDER BY A.AUTHORITY_NAME,PD.DATE"
		ObjDA = New SqlClient.SqlDataAdapter(SQL, ConSNC)
		ObjDs = New DataSet
		ObjDA.Fill(ObjDs)

		PrevAuthName = ""
		AuthName = ""

		Dim DT As DataTable = New DataTable
		Dim DT1 As DataTable = New DataTable

		DT.Columns.Add("AUTHORITY_NAME")
		DT.Columns.Add("MR_NO")
		DT.Columns.Add("PATIENT_NAME")
		DT.Columns.Add("RECEIPT_NO")
		DT.Columns.Add("DATE")
		DT.Columns.Add("BILL_TYPE")
		DT.Columns.Add("BILL_AMT")
		DT.Columns.Add("SUBSIDY")
		DT.Columns.Add("SUBSIDY %")
		DT.Columns.Add("OPERATOR_NAME")

		DT1.Columns.Add("AUTHORITY_NAME")
		DT1.Columns.Add("BILL_AMT")
		DT1.Columns.Add("SUBSIDY")
		DT1.Columns.Add("SUBSIDY %")

		' Whenever the authority changes, the previous group is closed with a TOTAL row, a blank
		' spacer row and a matching summary row before the running group totals are reset. Amt and
		' SubsidyAmt are never reset, so they build up the grand total.
		For Each DR As DataRow In ObjDs.Tables(0).Rows
			If PrevAuthName <> DR("AUTHORITY_NAME").ToString.Trim And DT.Rows.Count > 0 Then
				' Integer operands with / divide as Double, so a group whose bills add up to zero
				' gives an Infinity or NaN percentage text rather than an error.
				DT.Rows.Add("", "", "TOTAL :", "", "", "", TotAmt, TotSubsidyAmt, Math.Round(TotSubsidyAmt * 100 / TotAmt, 2) & " %")
				DT.Rows.Add()
				DT1.Rows.Add(PrevAuthName, TotAmt, TotSubsidyAmt, Math.Round(TotSubsidyAmt * 100 / TotAmt, 2) & " %")
				TotAmt = 0 : TotSubsidyAmt = 0
			End If

			' CInt rounds after each addition and uses banker's rounding, so a single 100.50 bill
			' adds 100 and a 101.50 bill adds 102. Totals can therefore differ slightly from the
			' exact sum.
			TotAmt = CInt(TotAmt + CDbl(DR("BILL_AMT").ToString.Trim))
			TotSubsidyAmt = CInt(TotSubsidyAmt + CDbl(DR("SUBSIDY_AMT").ToString.Trim))
			SubsidyAmt = CInt(SubsidyAmt + CDbl(DR("SUBSIDY_AMT").ToString.Trim))
			Amt = CInt(Amt + CDbl(DR("BILL_AMT").ToString.Trim))

			' The authority name appears only on the first row of its group, and the other rows in
			' the group leave that cell blank.
			If PrevAuthName = DR("AUTHORITY_NAME").ToString.Trim Then
				AuthName = ""
			Else
				AuthName = DR("AUTHORITY_NAME").ToString.Trim
			End If

			' The operator query is written into the shared SQL variable just before
			' ReturnQueryValue is called with only the connection, so one extra query runs for
			' each bill row.
			SQL = "SELECT TOP 1 O.OPERATOR_NAME FROM CASH_DETAIL_MASTER C,OPERATOR_MASTER O WHERE C.USER_CODE=O.OPERATOR_CODE AND C.RECEIPT_NO='" & DR("RECEIPT_NO").ToString & "' "
			Oper = ReturnQueryValue(ConSNC)

			DT.Rows.Add(AuthName, DR("MR_NO").ToString.Trim, DR("PATIENT_NAME").ToString.Trim, DR("RECEIPT_NO").ToString, DR("DATE").ToString.Trim, DR("BILL_TYPE").ToString.Trim, _
						DR("BILL_AMT").ToString.Trim, DR("SUBSIDY_AMT").ToString.Trim, DR("SUBSIDY %").ToString.Trim, Oper)
			PrevAuthName = DR("AUTHORITY_NAME").ToString.Trim
		Next

		' Closes the last group, which the loop never closes, and then adds the Grand Total row as
		' the final row of both tables.
		If DT.Rows.Count > 0 Then
			DT1.Rows.Add(PrevAuthName, TotAmt, TotSubsidyAmt, Math.Round(TotSubsidyAmt * 100 / TotAmt, 2) & " %")
			DT.Rows.Add("", "", "TOTAL :", "", "", "", TotAmt, TotSubsidyAmt, Math.Round(TotSubsidyAmt * 100 / TotAmt, 2) & " %")
			DT.Rows.Add("", "", "Grand Total:", "", "", "", Amt, SubsidyAmt, Math.Round(SubsidyAmt * 100 / Amt, 2) & " %")

			DT1.Rows.Add("Grand Total:", Amt, SubsidyAmt, Math.Round(SubsidyAmt * 100 / Amt, 2) & " %")

		End If

		If RDBSummaryReport.Checked = True Then
			DataGridView1.DataSource = DT1
		Else
			DataGridView1.DataSource = DT

			' TOTAL rows carry their label in PATIENT_NAME, so that column marks them. Blank
			' spacer rows hold DBNull, which converts to an empty string.
			For Each DGR As DataGridViewRow In DataGridView1.Rows
				If DGR.Cells.Item("PATIENT_NAME").Value.ToString.Trim = "TOTAL :" Then
					DataGridView1.Rows(DGR.Index).DefaultCellStyle.ForeColor = Color.Blue
					DataGridView1.Rows(DGR.Index).DefaultCellStyle.BackColor = Color.Silver
				End If
			Next

			' The optional columns are removed from the bound grid rather than from the table, so
			' they are also left out of printing and export.
			If ChkReceiptNo.Checked = False Then
				DataGridView1.Columns.Remove("RECEIPT_NO")
			End If

			If ChkDate.Checked = False Then
				DataGridView1.Columns.Remove("DATE")
			End If

			If ChkBillType.Checked = False Then
				DataGridView1.Columns.Remove("BILL_TYPE")
			End If

		End If

		' After data has loaded, the last row is the Grand Total row, and it gets its own style
		' here.
		If DataGridView1.Rows.Count > 0 Then
			DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Green
			DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
			DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.Font = New Font("Calibri", 11, FontStyle.Bold)
		End If

		' All three amount columns exist in both the detail and summary tables, so right alignment
		' works in either mode.
		DataGridView1.Columns("BILL_AMT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
		DataGridView1.Columns("SUBSIDY").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
		DataGridView1.Columns("SUBSIDY %").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

		Oper = Nothing
		PrevAuthName = Nothing
		AuthName = Nothing
		Amt = 0
		SubsidyAmt = 0
		DT1 = Nothing
		DT = Nothing
		ObjDA = Nothing
		ObjDs = Nothing
		TotAmt = 0
		TotSubsidyAmt = 0

		LblProcess.Visible = False

	End Sub

	Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click

		' FormName is set before Export is called, and the export title carries the selected date
		' range.
		FormName = "SubsidyFreeReport"
		Export("Subsidy/Free Billing Report during : " & DTP1.Value.Date & " To : " & DTP2.Value.Date)

	End Sub

	Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
		If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
			Me.PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
			PrintDocument1.PrintController = New PrinterPageController
			PrintDocument1.Print()
		End If
	End Sub

	Private Sub BtnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrintPreview.Click
		PrintPreviewDialog1.ShowDialog()
	End Sub

	''' <summary>
	''' Runs once per print or preview and resets all paging state, so that a second preview or
	''' print starts again at the first row with a fresh column layout.
	''' </summary>
	Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
		PrintDocument1.DefaultPageSettings.Landscape = True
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
			bFirstPage = True
			bNewPage = True

			' Calculating Total Widths
			iTotalWidth = 810

		Catch ex As Exception
			MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	Private Sub PrintDocument1_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintDocument1.QueryPageSettings
		TurnLandscapePaperInPreview(PrintDocument1, e)
	End Sub

	Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
		Try
			Y = 25
			X = 250


			SQL = "SELECT CONTROL_VALUE FROM FRONT_END_CONTROL_PARAMETERS WHERE FEPCONTROL_CODE='CN'"
			' The first heading line is read from FRONT_END_CONTROL_PARAMETERS each time a page is
			' drawn.
			e.Graphics.DrawString(ReturnQueryValue(ConSNC), HeadingFont, Brushes.Black, X + 180, Y)

			Y += 25
			e.Graphics.DrawString("Free/Subsidy Billing Report During the Date: " & DTP1.Value.Date & " To: " & DTP2.Value.Date, TextFont, Brushes.Black, 10, Y)

			Dim iLeftMargin As Integer = 10
			Dim iTopMargin As Integer = e.MarginBounds.Top - 20

			Dim bMorePagesToPrint As Boolean = False
			Dim iTmpWidth As Integer = 0

			' Computing Column Positions and Heights
			If bFirstPage Then
				For Each GridCol As DataGridViewColumn In DataGridView1.Columns
					' The expression reduces to column width × margin width ÷ 810, which scales
					' grid pixel widths to the page. For example, a 100-pixel column on a
					' 1000-unit margin width gives 123. iHeaderHeight is overwritten for each
					' column, so the last column decides the header height.
					iTmpWidth = CInt(GridCol.Width / iTotalWidth * iTotalWidth * e.MarginBounds.Width / iTotalWidth)
					iHeaderHeight = CInt(e.Graphics.MeasureString(GridCol.HeaderText, If(GridCol.InheritedStyle.Font, DataGridView1.DefaultCellStyle.Font), iTmpWidth).Height + 11)
					' Save width and height of headers
					arrColumnlefts.Add(iLeftMargin)
					arrColumnWidths.Add(iTmpWidth)
					iLeftMargin += iTmpWidth
				Next
			End If

			' Printing Report Content
			While Me.iRow < DataGridView1.Rows.Count
				Dim CurrRow As DataGridViewRow = DataGridView1.Rows(iRow)
				iCellHeight = CurrRow.Height + 5
				Dim iCount As Integer = 0

				' Check whether the current page settings allow more rows to print 
				If iTopMargin + iCellHeight >= 820 Then
					bNewPage = True
					bFirstPage = False
					bMorePagesToPrint = True
					Exit While
				Else
					' Draw Rows 
					If bNewPage Then
						' At the top of each page the headers are drawn first, and rows start
						' below them.
						iTopMargin = e.MarginBounds.Top - 20
						For Each GridCol As DataGridViewColumn In DataGridView1.Columns
							' Draw column headers
							e.Graphics.FillRectangle(New SolidBrush(System.Drawing.Color.LightGray), New Rectangle(arrColumnlefts(iCount), iTopMargin, arrColumnWidths(iCount), iHeaderHeight))
							e.Graphics.DrawRectangle(Pens.Black, New Rectangle(arrColumnlefts(iCount), iTopMargin, arrColumnWidths(iCount), iHeaderHeight))
							e.Graphics.DrawString(GridCol.HeaderText, DataGridView1.ColumnHeadersDefaultCellStyle.Font, New SolidBrush(If(GridCol.InheritedStyle.ForeColor.IsEmpty, DataGridView1.DefaultCellStyle.ForeColor, GridCol.InheritedStyle.ForeColor)), New RectangleF(arrColumnlefts(iCount), iTopMargin, arrColumnWidths(iCount), iHeaderHeight), strformat)
							iCount += 1
						Next
						bNewPage = False
						iTopMargin += iHeaderHeight
					End If
					iCount = 0

					' Draw Columns Contents                
					For Each CelValue As DataGridViewCell In CurrRow.Cells
						' Empty cells get no text but still get a border, so spacer rows print as
						' empty boxes.
						If CelValue.Value.ToString <> "" Then
							' Amount columns use the right-aligned format so that numbers line up
							' like they do in the grid.
							If DataGridView1.Columns.Item(CelValue.ColumnIndex).Name.ToString.Trim = "BILL_AMT" Or _
							   DataGridView1.Columns.Item(CelValue.ColumnIndex).Name.ToString.Trim = "SUBSIDY" Or _
							   DataGridView1.Columns.Item(CelValue.ColumnIndex).Name.ToString.Trim = "SUBSIDY %" Then
								e.Graphics.DrawString(CelValue.Value.ToString, CelValue.InheritedStyle.Font, New SolidBrush(CelValue.InheritedStyle.ForeColor), New RectangleF(arrColumnlefts(iCount), iTopMargin, arrColumnWidths(iCount), iCellHeight), strformatAmount)
							Else
								e.Graphics.DrawString(CelValue.Value.ToString, CelValue.InheritedStyle.Font, New SolidBrush(CelValue.InheritedStyle.ForeColor), New RectangleF(arrColumnlefts(iCount), iTopMargin, arrColumnWidths(iCount), iCellHeight), strformat)
							End If
						End If

						' Drawing Cells Borders 
						e.Graphics.DrawRectangle(Pens.Black, New Rectangle(arrColumnlefts(iCount), iTopMargin, arrColumnWidths(iCount), iCellHeight))


						iCount += 1
					Next
				End If
				iRow += 1
				iTopMargin += iCellHeight
			End While

			' If more lines exist, print another page
			If bMorePagesToPrint Then
				' Setting HasMorePages makes the print system call PrintPage again, and that call
				' resumes from the saved iRow.
				e.HasMorePages = True
			Else
				e.HasMorePages = False
			End If

			Y = iTopMargin
			Y += 10

		Catch ex As Exception
			MessageBox.Show(ex.Message, "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try


	End Sub

	''' <summary>
	''' The optional column checkboxes apply only to the detail table, since the summary table has
	''' none of those columns.
	''' </summary>
	Private Sub RdbDetailReport_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdbDetailReport.CheckedChanged

		If RdbDetailReport.Checked = True Then
			ChkBillType.Visible = True
			ChkDate.Visible = True
			ChkReceiptNo.Visible = True
		Else
			ChkBillType.Visible = False
			ChkDate.Visible = False
			ChkReceiptNo.Visible = False
		End If
	End Sub
End Class
