' Lists in-patient admissions that match the chosen filters, shows them in a grid with each
' admission's net cash received, and prints or exports that grid. On load, one batched query fills
' all four filter combos. Generating the report builds a parameterised query from the filters,
' fills the grid, then runs a second batched query that sums receipts and refunds per IPA_NO and
' writes the net into AMOUNT. Printing is driven by the form fields: BeginPrint resets them, and
' PrintPage reads and advances them on each call, so one report can continue across pages. The
' shared SQL variable carries query text to helpers such as ReturnQueryValue, so it must be
' assigned just before they are called.
Imports System.Data.SqlClient
Public Class PatientStatusReport
    Dim R As Integer = 0
    ''' <summary>
    ''' Y and X are drawing positions used only by PrintPage, which resets both at the start of
    ''' every page, so these starting values are overwritten before they are read.
    ''' </summary>
    Dim Y As Integer = 50
    Dim X As Integer = 250
    Dim TextFont As Font = New Font("Calibri", 10, FontStyle.Regular)
    Dim HeadingFont As Font = New Font("Calibri", 12, FontStyle.Bold)
    Dim AmtHeadingFont As Font = New Font("Courier New", 12, FontStyle.Bold)
    Dim AmtFont As Font = New Font("Courier New", 10, FontStyle.Regular)
    ''' <summary>
    ''' Built in BeginPrint: left-aligned, vertically centred text, cut with an ellipsis when it is
    ''' too wide for its cell.
    ''' </summary>
    Dim strformat As StringFormat
    Dim strformatAmount As StringFormat
    ''' <summary>
    ''' Left edge and width of each printed column, in grid column order; filled on the first page
    ''' only and reused for every later page.
    ''' </summary>
    Dim arrColumnlefts As New ArrayList
    Dim arrColumnWidths As New ArrayList
    Dim iCellHeight As Integer = 0
    Dim iTotalWidth As Integer = 0
    ''' <summary>
    ''' Index of the next grid row to print; it persists between PrintPage calls, so each page
    ''' resumes where the previous one stopped.
    ''' </summary>
    Dim iRow As Integer = 0
    Dim bFirstPage As Boolean = False
    Dim bNewPage As Boolean = False
    ''' <summary>
    ''' Set while measuring headers on the first page; each column overwrites it, so the last
    ''' column's header height is used for every header cell.
    ''' </summary>
    Dim iHeaderHeight As Integer = 0

    Private Sub CategorywiseAdmissionReport_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.WindowState = FormWindowState.Maximized
    End Sub
    Private Sub CategorywiseAdmissionReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The four queries run as one batch, so DS.Tables(0) to (3) arrive in this order. Each
        ' adds an '--ALL--' row that the report handler treats as "no filter".
        CmbSurgery.SelectedIndex = 0
        SQL = "SELECT COUNTER_NAME FROM COUNTER_MASTER WHERE ACTIVE='Y' " & _
        "UNION ALL SELECT '--ALL--' ORDER BY COUNTER_NAME " & _
        "SELECT PATIENT_STATUS FROM PATIENT_STATUS_MASTER WHERE ACTIVE='Y' " & _
       "UNION ALL SELECT '--ALL--' ORDER BY PATIENT_STATUS " & _
       "SELECT ROOM_TYPE FROM ROOM_MASTER WHERE ACTIVE='Y' " & _
       "UNION ALL SELECT '--ALL--' ORDER BY ROOM_TYPE "
        ' The '--ALL--' party gets CODE 0, and BtnGenerateReport_Click checks SelectedValue
        ' against 0 to skip the patient-type filter.
        SQL = SQL & "SELECT CODE,PARTY 
        FROM PROJECT_PARTY_MASTER WHERE ACTIVE='Y' 
        UNION ALL
        SELECT 0,'--ALL--'
        ORDER BY PARTY "
        Dim DA As New SqlDataAdapter(SQL, ConCALLALIO)
        Dim DS As New DataSet
        DA.Fill(DS, "RECORD")
        CmbAdmissionType.DataSource = DS.Tables(0)
        CmbAdmissionType.DisplayMember = "COUNTER_NAME"

        CmbPatientStatus.DataSource = DS.Tables(1)
        CmbPatientStatus.DisplayMember = "PATIENT_STATUS"

        CmbRoomType.DataSource = DS.Tables(2)
        CmbRoomType.DisplayMember = "ROOM_TYPE"

        CmbPatientType.DataSource = DS.Tables(3)
        CmbPatientType.DisplayMember = "PARTY"
        CmbPatientType.ValueMember = "CODE"

        DS = Nothing
        DA = Nothing
    End Sub
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Filter clauses are appended as "AND ..." pieces. Every base query and every piece ends with
    ''' a space, so the pieces can be joined in any combination, and ORDER BY must come last.
    ''' </summary>
    Private Sub BtnGenerateReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGenerateReport.Click
        MDIEHMS.TSSLblWorking.Visible = True
        MDIEHMS.StatusStrip.Refresh()

        Dim Params As New List(Of SqlParameter)
        ' "--All--" here is in mixed case, unlike the other combos. It picks ICD_CODE_MASTER with
        ' DISTINCT and no group filter; any other surgery text uses ICD_CODE_MASTER1 filtered by
        ' that text as the group code.
        If CmbSurgery.Text = "--All--" Then
            ' AMOUNT starts as the literal '0' for every row and is overwritten later only for
            ' admissions that have cash entries.
            SQL = "SELECT DISTINCT I.MR_NO,I.IPA_NO,P.PATIENT_NAME,IP.IOL_POWER,I.EYE,IC.ICD_DESCRIPTION AS ADMITTED_FOR,'0' AS AMOUNT,I.ROOM_NO AS Bed_No,"
            If ChkAdmType.Checked Then SQL = SQL & "CM.COUNTER_NAME AS ADM_TYPE,"
            SQL = SQL & "IP.PATIENT_STATUS AS PtsStatus,PR.PARTY AS PATIENT_TYPE"
            If ChkDisStatus.Checked Then SQL = SQL & ",I.DISCHARGE_STATUS as DisStatus"
            SQL = SQL & " FROM IP_ADMISSION I,PATIENT_REGISTRATION_MASTER P,ICD_CODE_MASTER IC," & _
            "IN_PATIENT_DETAIL IP,CLINICAL_DETAIL CD,COUNTER_MASTER CM,PROJECT_PARTY_MASTER PR " & _
            "WHERE I.MR_NO=P.MR_NO AND IC.ICD_TYPE_CODE IN ('T','O') AND I.IPA_NO=IP.IPA_NO AND CD.IPA_NO=I.IPA_NO " & _
            "AND PR.CODE=I.PATIENT_TYPE " & _
            "AND CM.COUNTER_ID=CD.COUNTER AND I.SURGERY_CODE=IC.ICD_CODE "
        Else
            SQL = "SELECT I.MR_NO,I.IPA_NO,P.PATIENT_NAME,IP.IOL_POWER,I.EYE,IC.ICD_DESCRIPTION AS ADMITTED_FOR,'0' AS AMOUNT,I.ROOM_NO AS Bed_No,"
            If ChkAdmType.Checked Then SQL = SQL & "CM.COUNTER_NAME AS ADM_TYPE,"
            SQL = SQL & "IP.PATIENT_STATUS AS PtsStatus,PR.PARTY AS PATIENT_TYPE"
            If ChkDisStatus.Checked Then SQL = SQL & ",I.DISCHARGE_STATUS as DisStatus"
            SQL = SQL & " FROM IP_ADMISSION I,PATIENT_REGISTRATION_MASTER P,ICD_CODE_MASTER1 IC," & _
            "IN_PATIENT_DETAIL IP,CLINICAL_DETAIL CD,COUNTER_MASTER CM,PROJECT_PARTY_MASTER PR " & _
            "WHERE I.MR_NO=P.MR_NO AND I.IPA_NO=IP.IPA_NO " & _
            "AND IC.GROUP_CODE=@GroupCode " & _
            "AND CD.IPA_NO=I.IPA_NO  AND IC.ICD_TYPE_CODE IN ('T','O') AND CM.COUNTER_ID=CD.COUNTER AND I.SURGERY_CODE=IC.ICD_CODE " & _
            "AND PR.CODE=I.PATIENT_TYPE "
            Params.Add(New SqlParameter("@GroupCode", CmbSurgery.Text))
        End If

        If CmbAdmissionType.Text <> "--ALL--" Then
            SQL = SQL & "AND CM.COUNTER_NAME=@AdmissionType "
            Params.Add(New SqlParameter("@AdmissionType", CmbAdmissionType.Text))
        End If
        If CmbPatientStatus.Text <> "--ALL--" Then
            SQL = SQL & "AND IP.PATIENT_STATUS=@PatientStatus "
            Params.Add(New SqlParameter("@PatientStatus", CmbPatientStatus.Text))
        End If
        If CmbRoomType.Text.Trim <> "--ALL--" Then
            SQL = SQL & "AND I.ROOM_TYPE=@RoomType "
            Params.Add(New SqlParameter("@RoomType", CmbRoomType.Text.Trim))
            ' Room number is only considered once a room type is chosen; with type '--ALL--' the
            ' room combo is disabled and ignored.
            If CmbRoomNo.Text.Trim <> "--ALL--" Then
                SQL = SQL & "AND I.ROOM_NO=@RoomNo "
                Params.Add(New SqlParameter("@RoomNo", CmbRoomNo.Text.Trim))
            End If
        End If
        ' With this option on, only admissions still marked 'ADM' are returned.
        If RdbAdmittedPatient.Checked Then SQL = SQL & "AND I.DISCHARGE_STATUS='ADM' "

        If ChkTimefilter.Checked Then
            ' Style 108 gives the time of day as hh:mm:ss text, so the range compares text against
            ' TimeOfDay strings. This works because both sides are zero-padded 24-hour times. For
            ' example, 08:00:00 to 12:30:00 matches a 09:15:00 admission on any date in the range.
            SQL = SQL & "AND CONVERT(VARCHAR,I.ADMISSION_DATE,108) BETWEEN @TimeFrom AND @TimeTo "
            Params.Add(New SqlParameter("@TimeFrom", DTPTimefrom.Value.TimeOfDay.ToString))
            Params.Add(New SqlParameter("@TimeTo", DTPTimeTo.Value.TimeOfDay.ToString))
        End If
        ' SelectedValue 0 is the '--ALL--' row added on load.
        If CmbPatientType.SelectedValue <> 0 Then
            SQL = SQL & "AND I.PATIENT_TYPE=@PatientType "
            Params.Add(New SqlParameter("@PatientType", CmbPatientType.SelectedValue.ToString))
        End If
        ' Admission date is filtered as a half-open range so time parts are handled without
        ' conversion.
        SQL = SQL & "AND I.ADMISSION_DATE >= @FromDate AND I.ADMISSION_DATE < @ToDate ORDER BY IC.ICD_DESCRIPTION"
        Params.Add(New SqlParameter("@FromDate", DTP1.Value.Date))
        ' The end date is moved to midnight of the next day so the whole last day is included. For
        ' example, 1 Mar to 3 Mar queries 1 Mar 00:00 up to, not including, 4 Mar 00:00.
        Params.Add(New SqlParameter("@ToDate", DTP2.Value.Date.AddDays(1)))


        Dim DA As New SqlDataAdapter(SQL, ConCALLALIO)
        Dim DS As New DataSet
        DA.SelectCommand.Parameters.AddRange(Params.ToArray)
        ' A long timeout allows for wide date ranges over the many joined tables.
        DA.SelectCommand.CommandTimeout = 300
        DA.Fill(DS, "RECORD")
        ' Skipped when no rows come back; with no IPA numbers, the trailing-comma removal below
        ' would strip the "(" and leave broken SQL.
        If DS.Tables("RECORD").Rows.Count <> 0 Then
            ' Receipts (RECPT) and refunds (REFND) for the listed admissions are fetched in one
            ' batch, so DS2.Tables(0) holds receipts and Tables(1) holds refunds.
            SQL = "SELECT IPA_NO,SUM(FEES_PAID) AS TOTAL_AMOUNT FROM CASH_PAID " & _
           "WHERE MODULE_CODE='MOD4' AND TRANSACTION_CODE='RECPT' AND " & _
           "IPA_NO IN ("

            Dim SQL2 As String = "SELECT IPA_NO,SUM(FEES_PAID) AS REFUND_AMOUNT FROM CASH_PAID " & _
         "WHERE MODULE_CODE='MOD4' AND TRANSACTION_CODE='REFND' AND " & _
         "IPA_NO IN ("

            For Each DR As DataRow In DS.Tables("RECORD").Rows
                ' Each IPA number is quoted, with any single quote doubled so it stays inside the
                ' string literal.
                SQL = SQL & "'" & DR("IPA_NO").ToString.Trim.Replace("'", "''") & "',"
                SQL2 = SQL2 & "'" & DR("IPA_NO").ToString.Trim.Replace("'", "''") & "',"
            Next
            ' Drops the final comma. For rows A1 and A2 this gives "IN ('A1','A2') GROUP BY IPA_NO
            ' ", and the trailing space separates it from SQL2 in the batch.
            SQL = SQL.Remove(SQL.Length - 1, 1) & ") GROUP BY IPA_NO "
            SQL2 = SQL2.Remove(SQL2.Length - 1, 1) & ") GROUP BY IPA_NO"
            SQL = SQL & SQL2
            Dim DA2 As New SqlDataAdapter(SQL, ConCALLALIO)
            Dim DS2 As New DataSet
            DA2.Fill(DS2, "PACKAGE_AMOUNT")

            Dim tmpAMT As String = "", tmpAMT2 As String = ""

            For Each DR As DataRow In DS.Tables("RECORD").Rows
                ' Compute returns DBNull when an admission has no matching rows, which turns into
                ' "", so that admission keeps its '0'. For example, receipts of 5000 and refunds
                ' of 1200 give AMOUNT 3800, and a refund of 1200 with no receipt gives -1200. CInt
                ' rounds any fractional sum to a whole number.
                tmpAMT = DS2.Tables(0).Compute("SUM(TOTAL_AMOUNT)", "IPA_NO='" & DR("IPA_NO").ToString.Trim & "'").ToString.Trim
                tmpAMT2 = DS2.Tables(1).Compute("SUM(REFUND_AMOUNT)", "IPA_NO='" & DR("IPA_NO").ToString.Trim & "'").ToString.Trim
                If tmpAMT <> "" Then
                    DR("AMOUNT") = CInt(tmpAMT)
                End If
                If tmpAMT2 <> "" Then
                    DR("AMOUNT") -= CInt(tmpAMT2)
                End If
            Next
            tmpAMT2 = Nothing
            tmpAMT = Nothing
            DS2 = Nothing
            DA2 = Nothing
            SQL2 = Nothing
        End If
        ' Tables(0) is the RECORD table, now holding the computed amounts.
        DataGridView1.DataSource = DS.Tables(0)
        ' Amounts are right-aligned so their digits line up.
        DataGridView1.Columns("AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        LblMessage.Text = "Total no. of records is " & DS.Tables(0).Rows.Count
        DS = Nothing
        DA = Nothing
        MDIEHMS.TSSLblWorking.Visible = False
    End Sub
    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        ' FormName is set before Export is called; the text passed to Export is the report title,
        ' with the time range added when the time filter is on.
        FormName = "PatientStatusReport"

        SQL = "Patient Status Report during : " & DTP1.Value.Date & " To : " & DTP2.Value.Date
        If ChkTimefilter.Checked Then SQL = SQL & " and Time during: " & DTPTimefrom.Value.TimeOfDay.ToString & " To: " & DTPTimeTo.Value.TimeOfDay.ToString
        Export(SQL)

    End Sub

    ''' <summary>
    ''' Runs before each print or preview, so every run starts at the first row and measures the
    ''' columns again.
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
            ' ReturnQueryValue receives only the connection, so the query text it runs has to be
            ' placed in SQL first.
            SQL = "SELECT CONTROL_VALUE FROM FRONT_END_CONTROL_PARAMETERS WHERE FEPCONTROL_CODE='CN'"
            e.Graphics.DrawString(ReturnQueryValue(ConCALLALIO), HeadingFont, Brushes.Black, X + 180, Y)
            Y += 25
            e.Graphics.DrawString("Patient Status Report During the Date: " & DTP1.Value.Date & " To: " & DTP2.Value.Date, TextFont, Brushes.Black, 10, Y)

            Dim iLeftMargin As Integer = 10
            ' Table rows start 20 units above the top margin, just below the title lines drawn
            ' above.
            Dim iTmpTopMargin As Integer = e.MarginBounds.Top - 20
            Dim bMorePagesToPrint As Boolean = False

            Dim iTmpWidth As Integer = 0

            ' First Page Only 
            If bFirstPage Then
                For Each oColumn As DataGridViewColumn In DataGridView1.Columns
                    ' This reduces to column width × margin width ÷ 810. For example, a 100-pixel
                    ' column with a 1000-unit margin width gives 100 × 1000 / 810 = 123.45,
                    ' floored to 123.
                    iTmpWidth = CType(Math.Floor(oColumn.Width / iTotalWidth * iTotalWidth * (e.MarginBounds.Width / iTotalWidth)), Integer)
                    ' The header height includes 11 units of padding over the measured text.
                    iHeaderHeight = e.Graphics.MeasureString(oColumn.HeaderText, If(oColumn.InheritedStyle.Font, DataGridView1.DefaultCellStyle.Font), iTmpWidth).Height + 11
                    ' Save Width and Height of Headers 
                    arrColumnlefts.Add(iLeftMargin)
                    arrColumnWidths.Add(iTmpWidth)
                    iLeftMargin += iTmpWidth
                Next

            End If

            ' Loop until all Rows are Printed 
            While iRow <= DataGridView1.Rows.Count - 1
                With DataGridView1.Rows(iRow)

                    iCellHeight = .Height + 5
                    Dim iCount As Integer = 0

                    ' Check whether the current page settings allo more rows to print 
                    If iTmpTopMargin + iCellHeight >= e.MarginBounds.Height + e.MarginBounds.Top Then
                        bNewPage = True
                        bFirstPage = False
                        bMorePagesToPrint = True
                        Exit While
                    Else

                        ' bNewPage is true at the start of printing and after every page break, so
                        ' the header row is repeated at the top of each page.
                        If bNewPage Then
                            ' Draw Header 
                            iTmpTopMargin = e.MarginBounds.Top - 20
                            For Each oColumn As DataGridViewColumn In DataGridView1.Columns
                                e.Graphics.FillRectangle(New SolidBrush(Drawing.Color.LightGray), New Rectangle(arrColumnlefts(iCount), iTmpTopMargin, arrColumnWidths(iCount), iHeaderHeight))
                                e.Graphics.DrawRectangle(Pens.Black, New Rectangle(arrColumnlefts(iCount), iTmpTopMargin, arrColumnWidths(iCount), iHeaderHeight))
                                e.Graphics.DrawString(oColumn.HeaderText, DataGridView1.ColumnHeadersDefaultCellStyle.Font, New SolidBrush(If(oColumn.InheritedStyle.ForeColor.IsEmpty, DataGridView1.DefaultCellStyle.ForeColor, oColumn.InheritedStyle.ForeColor)), New RectangleF(arrColumnlefts(iCount), iTmpTopMargin, arrColumnWidths(iCount), iHeaderHeight), strformat)

                                iCount += 1
                            Next
                            bNewPage = False
                            iTmpTopMargin += iHeaderHeight
                        End If
                        iCount = 0
                        ' Draw Columns Contents                
                        For Each oCell As DataGridViewCell In .Cells

                            ' Empty cells still get their border drawn below; only their text is
                            ' skipped.
                            If oCell.Value.ToString <> "" Then
                                ' Only IOL_POWER and AMOUNT are right-aligned; every other column
                                ' uses the left-aligned format.
                                If DataGridView1.Columns(oCell.ColumnIndex).Name.ToString.Trim = "IOL_POWER" Or DataGridView1.Columns(oCell.ColumnIndex).Name.ToString.Trim = "AMOUNT" Then
                                    e.Graphics.DrawString(oCell.Value.ToString, oCell.InheritedStyle.Font, New SolidBrush(oCell.InheritedStyle.ForeColor), New RectangleF(arrColumnlefts(iCount), iTmpTopMargin, arrColumnWidths(iCount), iCellHeight), strformatAmount)
                                Else
                                    e.Graphics.DrawString(oCell.Value.ToString, oCell.InheritedStyle.Font, New SolidBrush(oCell.InheritedStyle.ForeColor), New RectangleF(arrColumnlefts(iCount), iTmpTopMargin, arrColumnWidths(iCount), iCellHeight), strformat)
                                End If
                            End If
                            e.Graphics.DrawRectangle(Pens.Black, New Rectangle(arrColumnlefts(iCount), iTmpTopMargin, arrColumnWidths(iCount), iCellHeight))

                            iCount += 1
                        Next
                    End If
                    ' This is reached only for printed rows, because the page-full branch leaves
                    ' the loop before it.
                    iRow += 1
                    iTmpTopMargin += iCellHeight
                End With
            End While

            ' HasMorePages = True makes the printing framework call PrintPage again for another
            ' page.
            If bMorePagesToPrint Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
            End If
            Y = iTmpTopMargin
            Y += 10
            ' Drawn below the last row on every page, not only the final one.
            e.Graphics.DrawString("Total no. of records are " & DataGridView1.RowCount.ToString, HeadingFont, Brushes.Black, X + 180, Y)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BtnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrintPreview.Click
        ' Preview raises BeginPrint again, so it starts from the first row even after an earlier
        ' print.
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The printer chosen in the dialog is copied to the document before printing.
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.PrintController = New PrinterPageController
            PrintDocument1.Print()
        End If
    End Sub

    ''' <summary>
    ''' Room numbers are loaded only for the selected room type, each list with its own '--ALL--'
    ''' entry.
    ''' </summary>
    Private Sub CmbRoomType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbRoomType.SelectedIndexChanged
        If CmbRoomType.Text.Trim = "--ALL--" Then
            CmbRoomNo.Enabled = False
            ' Setting the text to '--ALL--' keeps the disabled combo matching what the report
            ' expects when no room is chosen.
            CmbRoomNo.Text = "--ALL--"
        Else
            CmbRoomNo.Enabled = True
            SQL = "SELECT DISTINCT ROOM_NO FROM CURRENT_ROOM_STATUS WHERE ACTIVE='Y' AND ROOM_TYPE=@RoomType UNION ALL SELECT '--ALL--' ORDER BY ROOM_NO"
            Dim DA As New SqlDataAdapter(SQL, ConCALLALIO)
            DA.SelectCommand.Parameters.AddWithValue("@RoomType", CmbRoomType.Text.Trim)
            Dim DT As New DataTable
            DA.Fill(DT)
            CmbRoomNo.DataSource = DT
            CmbRoomNo.DisplayMember = "ROOM_NO"
            DT = Nothing
            DA = Nothing
        End If
    End Sub

    ''' <summary>
    ''' The time pickers are enabled only when the filter is on; the report handler reads the
    ''' checkbox itself, not whether the pickers are enabled.
    ''' </summary>
    Private Sub ChkTimefilter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkTimefilter.CheckedChanged
        If ChkTimefilter.Checked Then
            DTPTimefrom.Enabled = True
            DTPTimeTo.Enabled = True
        Else
            DTPTimefrom.Enabled = False
            DTPTimeTo.Enabled = False
        End If
    End Sub
End Class
