' Builds a donation report for a date range, optionally filtered by donation head and by donate-to
' value, and shows it in a grid with a row count and an amount total. On load the two combo boxes
' are filled from active master rows and every column checkbox is ticked. The report button
' assembles a SELECT in the shared SQL variable: a fixed column list chosen by which combos are
' filled, then MAKEQUERY appends the checked optional columns, then the FROM and filter clause.
' GRIDSETTING then sizes columns by the same checkbox and combo tests, so all three must agree on
' column aliases. Excel export and printing work from the grid as it currently stands.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Public Class ReportHeadWise

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills the donation head combo with active heads in alphabetical order; clearing first means
    ''' a repeat call replaces the entries instead of appending duplicates.
    ''' </summary>
    Private Sub LOAD_DONATIONHEAD()
        SQL = "SELECT DONATION_HEAD FROM DONATION_HEAD_MASTER WHERE ACTIVE='Y' ORDER BY DONATION_HEAD"
        Dim MYADPTR As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim MYDSET As New DataSet
        MYADPTR.Fill(MYDSET, "DONATION_HEAD_MASTER")
        CmbDonationHead.Items.Clear()
        For Each Row As DataRow In MYDSET.Tables("DONATION_HEAD_MASTER").Rows()
            CmbDonationHead.Items.Add(Row("DONATION_HEAD"))
        Next
        MYADPTR = Nothing
        MYDSET = Nothing
    End Sub

    ''' <summary>
    ''' Same pattern for the donate-to combo; leaving this combo's text empty later means no
    ''' donate-to filter in Btn_Report_Click.
    ''' </summary>
    Private Sub LOAD_DONATEFOR()
        SQL = "SELECT DONATE_TO FROM DONATE_TO_MASTER WHERE ACTIVE='Y' ORDER BY DONATE_TO"
        Dim MYADPTR As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim MYDSET As New DataSet
        MYADPTR.Fill(MYDSET, "DONATE_TO_MASTER")
        CmbDonatefor.Items.Clear()
        For Each Row As DataRow In MYDSET.Tables("DONATE_TO_MASTER").Rows()
            CmbDonatefor.Items.Add(Row("DONATE_TO"))
        Next
        MYADPTR = Nothing
        MYDSET = Nothing
    End Sub

    ''' <summary>
    ''' The checkboxes are ticked here because both MAKEQUERY and GRIDSETTING read them to decide
    ''' which columns exist.
    ''' </summary>
    Private Sub ReportHeadWise_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LOAD_DONATEFOR()
        LOAD_DONATIONHEAD()
        check_allcheckbox()
        WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Ticks all eleven optional-column checkboxes, so a first report includes ID number, the three
    ''' address columns, district, state, country, pincode, mobile, email and remark.
    ''' </summary>
    Private Sub check_allcheckbox()
        ChkAddress1.Checked = True
        ChkAddress2.Checked = True
        ChkAddress3.Checked = True
        ChkCountry.Checked = True
        ChkDistrict.Checked = True
        ChkEmail1.Checked = True
        ChkIDNo.Checked = True
        ChkMob1.Checked = True
        ChkPincode.Checked = True
        ChkRemark.Checked = True
        ChkState.Checked = True
    End Sub

    Private Sub Btn_Report_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Report.Click

        ' Unbinds the grid before the new result set is attached.
        DataGridView1.DataMember = Nothing

        ' Built in a fixed order: optional ID_NO with a trailing comma, the fixed columns,
        ' MAKEQUERY's comma-led columns, then FROM and filters.
        SQL = "SELECT "
        If ChkIDNo.Checked = True Then
            SQL += "D.ID_NO,"
        End If

        ' The four branches cover every combination of the two combos. A filled combo adds an
        ' equality filter and leaves its column out; an empty combo keeps the column and adds no
        ' filter. For example, with a head chosen and donate-to empty, the third branch lists
        ' DONATE_TO AS DONATE_FOR and filters only on @DONATION_HEAD.
        If Trim(CmbDonatefor.Text) <> "" And Trim(CmbDonationHead.Text) <> "" Then
            ' SUBSTRING from position 3 drops the first two characters of the receipt number as
            ' text, so 2512345 is shown as 12345; a length of LEN(...) just takes the rest of the
            ' string.
            SQL += "D.DONATION_DATE AS DATE,SUBSTRING(CAST(D.RECIEPT_NO AS VARCHAR),3,LEN(D.RECIEPT_NO)) AS RECIEPT_NO,D.AMOUNT,D.DONATION_VIA,D.DONATOR_NAME AS NAME"
            MAKEQUERY()
            ' Date bounds are written as month/day/year text from each picker's date part, so
            ' month 3, day 5 becomes '3/5/' followed by the year; BETWEEN includes both ends. The
            ' filters sit in the inner join's ON clause, which limits rows just as a WHERE would,
            ' and STATUS IS NULL keeps only rows with no status.
            SQL += " FROM SYDARA_DB G INNER JOIN DONATION_DB D ON G.ID_NO=D.ID_NO INNER JOIN DISTRICT_MASTER DIS ON G.DISTRICT=DIS.DISTRICT_CODE AND D.DONATION_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND D.DONATION_HEAD=@DONATION_HEAD AND D.DONATE_TO=@DONATE_TO AND STATUS IS NULL AND D.COMPANY_CODE=@COMPANY_CODE AND DONATION_CENTRE=@DONATION_CENTRE  ORDER BY D.DONATION_DATE,D.RECIEPT_NO"

        ElseIf Trim(CmbDonatefor.Text) <> "" And Trim(CmbDonationHead.Text) = "" Then
            SQL += "D.DONATION_DATE AS DATE,SUBSTRING(CAST(D.RECIEPT_NO AS VARCHAR),3,LEN(D.RECIEPT_NO)) AS RECIEPT_NO,D.AMOUNT,D.DONATION_VIA,D.DONATION_HEAD,D.DONATOR_NAME AS NAME"
            MAKEQUERY()
            SQL += " FROM SYDARA_DB G INNER JOIN DONATION_DB D ON G.ID_NO=D.ID_NO INNER JOIN DISTRICT_MASTER DIS ON G.DISTRICT=DIS.DISTRICT_CODE AND D.DONATION_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND D.DONATE_TO=@DONATE_TO AND STATUS IS NULL AND D.COMPANY_CODE=@COMPANY_CODE AND DONATION_CENTRE=@DONATION_CENTRE  ORDER BY D.DONATION_DATE,D.RECIEPT_NO"

        ElseIf Trim(CmbDonatefor.Text) = "" And Trim(CmbDonationHead.Text) <> "" Then
            SQL += "D.DONATION_DATE AS DATE,SUBSTRING(CAST(D.RECIEPT_NO AS VARCHAR),3,LEN(D.RECIEPT_NO)) AS RECIEPT_NO,D.AMOUNT,D.DONATION_VIA,D.DONATE_TO AS DONATE_FOR,D.DONATOR_NAME AS NAME"
            MAKEQUERY()
            SQL += " FROM SYDARA_DB G INNER JOIN DONATION_DB D ON G.ID_NO=D.ID_NO INNER JOIN DISTRICT_MASTER DIS ON G.DISTRICT=DIS.DISTRICT_CODE AND D.DONATION_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND D.DONATION_HEAD=@DONATION_HEAD AND STATUS IS NULL AND D.COMPANY_CODE=@COMPANY_CODE AND DONATION_CENTRE=@DONATION_CENTRE  ORDER BY D.DONATION_DATE,D.RECIEPT_NO"

        ElseIf Trim(CmbDonatefor.Text) = "" And Trim(CmbDonationHead.Text) = "" Then
            SQL += "D.DONATION_DATE AS DATE,SUBSTRING(CAST(D.RECIEPT_NO AS VARCHAR),3,LEN(D.RECIEPT_NO)) AS RECIEPT_NO,D.AMOUNT,D.DONATION_VIA,D.DONATION_HEAD,D.DONATE_TO AS DONATE_FOR,D.DONATOR_NAME AS NAME"
            MAKEQUERY()
            SQL += " FROM SYDARA_DB G INNER JOIN DONATION_DB D ON G.ID_NO=D.ID_NO INNER JOIN DISTRICT_MASTER DIS ON G.DISTRICT=DIS.DISTRICT_CODE AND D.DONATION_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND STATUS IS NULL AND D.COMPANY_CODE=@COMPANY_CODE AND DONATION_CENTRE=@DONATION_CENTRE ORDER BY D.DONATION_DATE,D.RECIEPT_NO"
        End If

        ' All four parameters are added whatever branch ran; the branch's SQL uses only the ones
        ' it names. A null company_code or DonationCentreCode is passed as an empty string.
        Dim MYADPTR As New SqlDataAdapter(SQL, ConSydaraBen)
        MYADPTR.SelectCommand.Parameters.AddWithValue("@DONATION_HEAD", Trim(CmbDonationHead.Text))
        MYADPTR.SelectCommand.Parameters.AddWithValue("@DONATE_TO", Trim(CmbDonatefor.Text))
        MYADPTR.SelectCommand.Parameters.AddWithValue("@COMPANY_CODE", If(company_code, ""))
        MYADPTR.SelectCommand.Parameters.AddWithValue("@DONATION_CENTRE", If(DonationCentreCode, ""))
        Dim MYDSET As New DataSet
        MYADPTR.Fill(MYDSET, "SYDARA_DB")
        DataGridView1.DataSource = MYDSET
        DataGridView1.DataMember = "SYDARA_DB"
        ' The amount label doubles as the running total: amounts 100 and 250.5 take it from 0 to
        ' 100 to 350.5. The export later copies this label's text.
        lblTotalDonator.Text = MYDSET.Tables("SYDARA_DB").Rows.Count
        LblTotalAmount.Text = 0
        For Each Row As DataRow In MYDSET.Tables("SYDARA_DB").Rows()
            LblTotalAmount.Text = CDbl(Trim(LblTotalAmount.Text)) + CDbl(Trim(CStr(Row("AMOUNT"))))
        Next
        MYADPTR = Nothing
        MYDSET = Nothing
        ' Must run after DataMember is set, because it looks grid columns up by name.
        GRIDSETTING()
    End Sub

    ''' <summary>
    ''' Each width is set only under the same test that made the query select that column, so no
    ''' lookup asks for a column the current result lacks. PAN_NO is always selected but keeps its
    ''' default width.
    ''' </summary>
    Private Sub GRIDSETTING()

        If ChkIDNo.Checked = True Then
            DataGridView1.Columns.Item("ID_NO").Width = 70
        End If
        DataGridView1.Columns.Item("DATE").Width = 80
        DataGridView1.Columns.Item("NAME").Width = 250
        DataGridView1.Columns.Item("RECIEPT_NO").Width = 80
        DataGridView1.Columns.Item("AMOUNT").Width = 70
        DataGridView1.Columns.Item("AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        If ChkAddress1.Checked = True Then
            DataGridView1.Columns.Item("ADDRESS1").Width = 200
        End If
        If ChkAddress2.Checked = True Then
            DataGridView1.Columns.Item("ADDRESS2").Width = 200
        End If

        If ChkAddress3.Checked = True Then
            DataGridView1.Columns.Item("ADDRESS3").Width = 200
        End If

        If ChkState.Checked = True Then
            DataGridView1.Columns.Item("STATE").Width = 80
        End If

        If ChkCountry.Checked = True Then
            DataGridView1.Columns.Item("COUNTRY").Width = 70
        End If

        If ChkPincode.Checked = True Then
            DataGridView1.Columns.Item("PINCODE").Width = 70
        End If

        If ChkMob1.Checked = True Then
            DataGridView1.Columns.Item("MOB_NO").Width = 80
        End If

        ' DONATE_FOR is selected only in the branches where the donate-to combo is empty, which is
        ' exactly this test.
        If Trim(CmbDonatefor.Text) = "" Then
            DataGridView1.Columns.Item("DONATE_FOR").Width = 150
        End If

        If ChkDistrict.Checked = True Then
            DataGridView1.Columns.Item("DISTRICT").Width = 120
        End If

        If ChkRemark.Checked = True Then
            DataGridView1.Columns.Item("REMARK").Width = 150
        End If

        If ChkEmail1.Checked = True Then
            DataGridView1.Columns.Item("EMAIL").Width = 150
        End If

    End Sub

    ''' <summary>
    ''' Appends comma-led columns to SQL, so it must be called straight after a column list that
    ''' ends without a comma. PAN_NO is added regardless of any checkbox. The aliases ADDRESS1 to
    ''' ADDRESS3, MOB_NO and EMAIL are the names GRIDSETTING looks up; note ADDRESS3 is taken from
    ''' G.ADDRESS2.
    ''' </summary>
    Private Sub MAKEQUERY()
        If ChkAddress1.Checked = True Then
            SQL += ",G.VILLEGE_POST AS ADDRESS1"
        End If

        If ChkAddress2.Checked = True Then
            SQL += ",G.TALUK AS ADDRESS2"
        End If

        If ChkAddress3.Checked = True Then
            SQL += ",G.ADDRESS2 AS ADDRESS3"
        End If

        If ChkDistrict.Checked = True Then
            SQL += ",DIS.DISTRICT"
        End If

        If ChkState.Checked = True Then
            SQL += ",DIS.STATE"
        End If

        If ChkCountry.Checked = True Then
            SQL += ",DIS.COUNTRY"
        End If

        If ChkPincode.Checked = True Then
            SQL += ",G.PINCODE"
        End If

        SQL += ",G.PAN_NO"
        If ChkMob1.Checked = True Then
            SQL += ",G.MOB_NO1 AS MOB_NO"
        End If

        If ChkEmail1.Checked = True Then
            SQL += ",G.E_MAIL1 AS EMAIL"
        End If

        If ChkRemark.Checked = True Then
            SQL += ",D.REMARK"
        End If
    End Sub

    ''' <summary>
    ''' Exports the grid to an .xls file: row 1 company name, row 2 date range, row 3 applied
    ''' filters, row 4 column headers, then one sheet row per grid row and a bold total row.
    ''' Cancelling the save dialog exits before Excel is started; any exception is shown in a
    ''' message box.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim FBD As New SaveFileDialog

            With FBD
                .Title = "Save Report In Excel Formate"
                .Filter = "Excel Files *.xls|*.xls"
            End With

            If FBD.ShowDialog = DialogResult.OK Then

            Else
                FBD = Nothing
                Exit Sub
            End If


            Dim oMissing As Object = System.Reflection.Missing.Value
            Dim App As New Excel.Application
            Dim WK As Excel.Workbook
            Dim ws As Excel.Worksheet
            WK = App.Workbooks.Add(oMissing)
            ' The new workbook's worksheet is fetched by the name Sheet1.
            ws = WK.Sheets("Sheet1")

            Dim COUNTER As Integer
            COUNTER = 1

            SQL = "SELECT COMPANY_NAME FROM COMPANY_NAME_MASTER WHERE COMPANY_CODE=@COMPANY_CODE"
            Dim MYDSET As New DataSet
            Dim MYADTR As New SqlDataAdapter(SQL, ConSydaraBen)
            MYADTR.SelectCommand.Parameters.AddWithValue("@COMPANY_CODE", If(company_code, ""))
            MYADTR.Fill(MYDSET, "COMPANY_NAME_MASTER")
            ' Takes the first row of the company lookup; if no row matches, the indexer throws and
            ' the Catch shows the message.
            ws.Cells(COUNTER, 3) = MYDSET.Tables("COMPANY_NAME_MASTER").Rows(0).Item("COMPANY_NAME")
            MYADTR = Nothing
            MYDSET = Nothing

            COUNTER = COUNTER + 1
            ws.Cells(COUNTER, 3) = "Donation Received During The Date " & DTP1.Value.Date & " To " & DTP2.Value.Date
            COUNTER = COUNTER + 1
            'HEADER

            If Trim(CmbDonatefor.Text) <> "" And Trim(CmbDonationHead.Text) <> "" Then
                ' Row 3 names only the filters applied; with both combos empty it stays blank, but
                ' COUNTER still advances so headers always land on row 4.
                ws.Cells(COUNTER, 3) = "Donation Head :" & CmbDonationHead.Text
                ws.Cells(COUNTER, 4) = "Donate For :" & CmbDonatefor.Text
            ElseIf Trim(CmbDonatefor.Text) <> "" And Trim(CmbDonationHead.Text) = "" Then
                ws.Cells(COUNTER, 3) = "Donate For :" & CmbDonatefor.Text
            ElseIf Trim(CmbDonatefor.Text) = "" And Trim(CmbDonationHead.Text) <> "" Then
                ws.Cells(COUNTER, 3) = "Donation Head :" & CmbDonationHead.Text
            End If
            COUNTER = COUNTER + 1

            ' Despite its name, Row walks the grid columns here, writing each header into sheet
            ' column Row + 1.
            For Row = 0 To DataGridView1.Columns.Count - 1
                ws.Cells(COUNTER, Row + 1) = DataGridView1.Columns(Row).HeaderText
            Next
            COUNTER = COUNTER + 1

            Dim mcounteri As Integer
            Dim mcounterj As Integer
            ' Copies every grid cell by position, so the sheet's column order matches the grid's.
            For mcounteri = 0 To DataGridView1.Rows.Count - 1
                For mcounterj = 0 To DataGridView1.Columns.Count - 1
                    ws.Cells(COUNTER, mcounterj + 1) = DataGridView1.Rows(mcounteri).Cells(mcounterj).Value
                Next
                COUNTER = COUNTER + 1
            Next

            ' The ID_NO column shifts AMOUNT one place right: with it, columns run ID_NO, DATE,
            ' RECIEPT_NO, AMOUNT, putting the total in column D; without it AMOUNT is column C, so
            ' the total goes there.
            If ChkIDNo.Checked = True Then
                ws.Cells(COUNTER, 3) = "Total Amount="
                ws.Cells(COUNTER, 4) = LblTotalAmount.Text
                ws.Rows(COUNTER).font.bold = True
            Else
                ws.Cells(COUNTER, 2) = "Total Amount="
                ws.Cells(COUNTER, 3) = LblTotalAmount.Text
                ws.Rows(COUNTER).font.bold = True
            End If

            'Formating 
            ws.Range("A1:J1").Font.Bold = True
            ' Rows 1 and 2 hold the titles and get larger fonts; rows 3 and 4 hold filter labels
            ' and headers and are made bold.
            ws.Range("A1:J1").Font.Size = 14
            ws.Range("A2:J2").Font.Bold = True
            ws.Range("A2:J2").Font.Size = 12
            ws.Range("A3:T3").Font.Bold = True
            ws.Range("A4:T4").Font.Bold = True

            Dim MCOUNT As Integer
            For MCOUNT = 1 To DataGridView1.ColumnCount
                ' Sheet column widths are the grid's pixel widths divided by 7, so the 250-pixel
                ' NAME column becomes about 35.7.
                ws.Columns(MCOUNT).COLUMNWIDTH = DataGridView1.Columns(MCOUNT - 1).Width / 7
            Next
            ' Saving, closing and quitting run only when every earlier step succeeded.
            WK.SaveAs(FBD.FileName)
            WK.Close()
            App.Quit()
            FBD = Nothing

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Page setup edits PrintMaster.PrintDocument1's settings; afterwards PageSize is set to
        ' 790 if landscape is chosen, otherwise 1050.
        Dim PageSetup As New PageSetupDialog
        PageSetup.Document = PrintMaster.PrintDocument1
        PageSetup.ShowDialog()
        PrintMaster.PageSize = If(PrintMaster.PrintDocument1.DefaultPageSettings.Landscape, 790, 1050)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' The subtitle and FormName are both assigned before the preview dialog is opened.
        PrintMaster.SubTitle = "Donation Received During The Date " & DTP1.Value.Date & " To " & DTP2.Value.Date
        FormName = "ReportHeadWise"
        PrintMaster.PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Nothing is assigned or printed unless the print dialog returns OK; PrinterPageController
        ' is set as the document's print controller before Print is called.
        If PrintMaster.PrintDialog1.ShowDialog() = DialogResult.OK Then
            PrintMaster.SubTitle = "Donation Received During The Date " & DTP1.Value.Date & " To " & DTP2.Value.Date
            FormName = "ReportHeadWise"
            PrintMaster.PrintDocument1.PrintController = New PrinterPageController
            PrintMaster.PrintDocument1.Print()
        End If
    End Sub
End Class
