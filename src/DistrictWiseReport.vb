' A form that lists donation records between two picker dates and shows them in a grid with a
' total row appended. The list can be narrowed by district, donation centre and company, and the
' grid can be printed or previewed page by page. On load it fills the district, centre and company
' lists, then preselects the centre and company named by DonationCentreCode and company_code.
' Btn_Donate_Click picks one of eight queries and fills a typed table, after which datagrid styles
' the columns and adds the total. Printing reads the grid rather than the database, and keeps its
' row cursor and pen position in R, X and Y between PrintPage calls.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient

Public Class DistrictWiseReport

    ''' <summary>
    ''' Index of the next grid row to print. It survives between PrintPage calls so a new page
    ''' resumes where the last one stopped, and it returns to 0 after the last page or on an error.
    ''' </summary>
    Dim R As Int32 = 0
    ''' <summary>
    ''' Vertical pen position for printing; it starts at 20 and is set back to 20 whenever a page
    ''' ends.
    ''' </summary>
    Dim Y As Integer = 20
    ''' <summary>
    ''' Horizontal start of the company heading. Column drawing overwrites it with RowHeadersWidth,
    ''' so each page end restores 250 for the next heading.
    ''' </summary>
    Dim X As Integer = 250
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Me.Close()

    End Sub

    Private Sub DistrictWiseReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The lists are filled before the preselections. SelectedItem in GetDonationCentreName can
        ' only pick an item Load_Centre has already added, and GETCOMPANYNAME writes its text
        ' after LoadCompanyName has cleared and refilled the company list.
        Call return_district()
        Call Load_Centre()
        Call LoadCompanyName()
        Call GETCOMPANYNAME()
        Call GetDonationCentreName()


    End Sub
    ''' <summary>
    ''' Fills the company list with active company names; items are the raw column values,
    ''' untrimmed.
    ''' </summary>
    Private Sub LoadCompanyName()
        SQL = "SELECT COMPANY_NAME FROM COMPANY_NAME_MASTER WHERE ACTIVE='Y'"
        Dim cmd_Cn As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim ds As New DataSet
        cmd_Cn.Fill(ds, "COMPANY_NAME_MASTER")
        CmbCompanyName.Items.Clear()
        For Each row As DataRow In ds.Tables("COMPANY_NAME_MASTER").Rows
            CmbCompanyName.Items.Add(row("COMPANY_NAME"))
        Next row
        cmd_Cn = Nothing
        ds = Nothing
    End Sub
    ''' <summary>
    ''' Looks up the centre name for DonationCentreCode (an empty string if that is Nothing, through
    ''' &amp; "") and selects it. Rows(0) is read directly, so with no matching row an exception
    ''' leaves the Load handler.
    ''' </summary>
    Private Sub GetDonationCentreName()
        SQL = "SELECT CENTRE FROM DONATION_CENTRE_MASTER WHERE CENTRE_CODE=@CENTRE_CODE"
        Dim cmd_Cc As New SqlDataAdapter(SQL, ConSydaraBen)
        cmd_Cc.SelectCommand.Parameters.AddWithValue("@CENTRE_CODE", DonationCentreCode & "")
        Dim ds As New DataSet
        cmd_Cc.Fill(ds, "DONATION_CENTRE_MASTER")
        ' The selection happens only when the trimmed name equals an item added by Load_Centre.
        CmbCentre.SelectedItem = Trim(ds.Tables("DONATION_CENTRE_MASTER").Rows(0)("CENTRE"))
        cmd_Cc = Nothing
        ds = Nothing

    End Sub
    ''' <summary>
    ''' Shows the name for company_code in the company box; like the centre lookup it reads Rows(0)
    ''' and needs a matching row.
    ''' </summary>
    Private Sub GETCOMPANYNAME()
        SQL = "SELECT COMPANY_NAME FROM COMPANY_NAME_MASTER WHERE COMPANY_CODE=@COMPANY_CODE"
        Dim cmd_comnam As New SqlDataAdapter(SQL, ConSydaraBen)
        cmd_comnam.SelectCommand.Parameters.AddWithValue("@COMPANY_CODE", company_code & "")
        Dim ds As New DataSet
        cmd_comnam.Fill(ds, "COMPANY_NAME_MASTER")
        CmbCompanyName.Text = Trim(ds.Tables("COMPANY_NAME_MASTER").Rows(0)("COMPANY_NAME"))
        cmd_comnam = Nothing
        ds = Nothing
    End Sub
    ''' <summary>
    ''' Fills the centre list with active centres; Btn_Donate_Click maps the chosen name back to its
    ''' CENTRE_CODE through a subquery.
    ''' </summary>
    Private Sub Load_Centre()
        SQL = "SELECT CENTRE FROM DONATION_CENTRE_MASTER WHERE ACTIVE='Y'"
        Dim cmd_do As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim ds As New DataSet
        cmd_do.Fill(ds, "DONATION_CENTRE_MASTER")
        CmbCentre.Items.Clear()
        For Each row As DataRow In ds.Tables("DONATION_CENTRE_MASTER").Rows
            CmbCentre.Items.Add(row("CENTRE"))
        Next row
        cmd_do = Nothing
        ds = Nothing
    End Sub
    Private Sub return_district()

        SQL = "SELECT DISTRICT,DISTRICT_CODE FROM DISTRICT_MASTER ORDER BY DISTRICT"
        Dim cmd_dis As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim ds As New DataSet
        cmd_dis.Fill(ds, "DISTRICT_MASTER")

        ' Both members are set before DataSource so that, once the table is bound, SelectedValue
        ' yields DISTRICT_CODE for the district filter and for Cmb_District_SelectedIndexChanged.
        Cmb_District.DisplayMember = "DISTRICT"
        Cmb_District.ValueMember = "DISTRICT_CODE"

        Cmb_District.DataSource = ds.Tables("DISTRICT_MASTER")

        cmd_dis = Nothing
        ds = Nothing

    End Sub

    ''' <summary>
    ''' The outer test on the district text decides whether the SYDARA_DB district subquery is
    ''' added. Each inner branch adds the centre and/or company subqueries for whichever boxes are
    ''' non-blank after trimming. All eight share the date range, STATUS IS NULL and the ordering by
    ''' amount then ID.
    ''' </summary>
    Private Sub Btn_Donate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Donate.Click
        If Cmb_District.Text = "" Then
            If Trim(CmbCentre.Text) = "" And Trim(CmbCompanyName.Text) = "" Then
                ' Only the date part of each picker is used, written into the text as
                ' month/day/year.
                SQL = "SELECT ID_NO,DONATOR_NAME,RECIEPT_NO,AMOUNT,DONATE_TO FROM DONATION_DB WHERE DONATION_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND STATUS IS NULL ORDER BY AMOUNT,ID_NO"
            ElseIf Trim(CmbCentre.Text) <> "" And Trim(CmbCompanyName.Text) <> "" Then
                SQL = "SELECT ID_NO,DONATOR_NAME,RECIEPT_NO,AMOUNT,DONATE_TO FROM DONATION_DB WHERE DONATION_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND STATUS IS NULL AND DONATION_CENTRE=(SELECT CENTRE_CODE FROM DONATION_CENTRE_MASTER WHERE CENTRE=@CENTRE) AND COMPANY_CODE=(SELECT COMPANY_CODE FROM COMPANY_NAME_MASTER WHERE COMPANY_NAME=@COMPANY_NAME) ORDER BY AMOUNT,ID_NO"
            ElseIf Trim(CmbCentre.Text) <> "" And Trim(CmbCompanyName.Text) = "" Then
                SQL = "SELECT ID_NO,DONATOR_NAME,RECIEPT_NO,AMOUNT,DONATE_TO FROM DONATION_DB WHERE DONATION_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND STATUS IS NULL AND DONATION_CENTRE=(SELECT CENTRE_CODE FROM DONATION_CENTRE_MASTER WHERE CENTRE=@CENTRE) ORDER BY AMOUNT,ID_NO"
            ElseIf Trim(CmbCentre.Text) = "" And Trim(CmbCompanyName.Text) <> "" Then
                SQL = "SELECT ID_NO,DONATOR_NAME,RECIEPT_NO,AMOUNT,DONATE_TO FROM DONATION_DB WHERE DONATION_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND STATUS IS NULL AND COMPANY_CODE=(SELECT COMPANY_CODE FROM COMPANY_NAME_MASTER WHERE COMPANY_NAME=@COMPANY_NAME) ORDER BY AMOUNT,ID_NO"

            End If
        Else
            If Trim(CmbCentre.Text) = "" And Trim(CmbCompanyName.Text) = "" Then
                SQL = "SELECT ID_NO,DONATOR_NAME,RECIEPT_NO,AMOUNT,DONATE_TO FROM DONATION_DB WHERE DONATION_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND STATUS IS NULL AND ID_NO IN (SELECT ID_NO FROM SYDARA_DB WHERE DISTRICT=@DISTRICT) ORDER BY AMOUNT,ID_NO"
            ElseIf Trim(CmbCentre.Text) <> "" And Trim(CmbCompanyName.Text) <> "" Then
                SQL = "SELECT ID_NO,DONATOR_NAME,RECIEPT_NO,AMOUNT,DONATE_TO FROM DONATION_DB WHERE DONATION_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND STATUS IS NULL AND DONATION_CENTRE=(SELECT CENTRE_CODE FROM DONATION_CENTRE_MASTER WHERE CENTRE=@CENTRE) AND COMPANY_CODE=(SELECT COMPANY_CODE FROM COMPANY_NAME_MASTER WHERE COMPANY_NAME=@COMPANY_NAME) AND ID_NO IN (SELECT ID_NO FROM SYDARA_DB WHERE DISTRICT=@DISTRICT) ORDER BY AMOUNT,ID_NO"
            ElseIf Trim(CmbCentre.Text) <> "" And Trim(CmbCompanyName.Text) = "" Then
                SQL = "SELECT ID_NO,DONATOR_NAME,RECIEPT_NO,AMOUNT,DONATE_TO FROM DONATION_DB WHERE DONATION_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND STATUS IS NULL AND DONATION_CENTRE=(SELECT CENTRE_CODE FROM DONATION_CENTRE_MASTER WHERE CENTRE=@CENTRE) AND ID_NO IN (SELECT ID_NO FROM SYDARA_DB WHERE DISTRICT=@DISTRICT) ORDER BY AMOUNT,ID_NO"
            ElseIf Trim(CmbCentre.Text) = "" And Trim(CmbCompanyName.Text) <> "" Then
                SQL = "SELECT ID_NO,DONATOR_NAME,RECIEPT_NO,AMOUNT,DONATE_TO FROM DONATION_DB WHERE DONATION_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND STATUS IS NULL AND COMPANY_CODE=(SELECT COMPANY_CODE FROM COMPANY_NAME_MASTER WHERE COMPANY_NAME=@COMPANY_NAME) AND ID_NO IN (SELECT ID_NO FROM SYDARA_DB WHERE DISTRICT=@DISTRICT) ORDER BY AMOUNT,ID_NO"
            End If
        End If
        Dim dat_gu As New SqlDataAdapter(SQL, ConSydaraBen)
        dat_gu.SelectCommand.Parameters.AddWithValue("@CENTRE", CmbCentre.Text)
        dat_gu.SelectCommand.Parameters.AddWithValue("@COMPANY_NAME", CmbCompanyName.Text)
        ' All three parameters are added whichever branch ran. The & "" sends an empty string
        ' rather than Nothing when no district is selected.
        dat_gu.SelectCommand.Parameters.AddWithValue("@DISTRICT", Cmb_District.SelectedValue & "")
        Dim ds As New DataSet
        ' The table is built first with AMOUNT typed as Double, so Fill loads into this schema and
        ' amounts hold numbers. The total row added by datagrid relies on these five columns in
        ' this order.
        ds.Tables.Add("DONATION_DB").Columns.AddRange({New DataColumn("ID_NO"), New DataColumn("DONATOR_NAME"), New DataColumn("RECIEPT_NO"), New DataColumn("AMOUNT", GetType(Double)), New DataColumn("DONATE_TO")})

        dat_gu.Fill(ds, "DONATION_DB")

        ' The grid's DataSource holds the DataSet itself, which datagrid reaches late-bound to add
        ' the total row.
        DataGridView1.DataSource = ds
        DataGridView1.DataMember = "DONATION_DB"

        dat_gu = Nothing
        ' Only the local reference is cleared; the grid still holds the DataSet.
        ds = Nothing
        Call datagrid()

    End Sub

    ''' <summary>
    ''' Relabels and sizes the grid columns, then sums the AMOUNT cells and appends a total row to
    ''' the bound table.
    ''' </summary>
    Private Sub datagrid()

        DataGridView1.Columns("ID_NO").HeaderText = "ID No."
        DataGridView1.Columns("DONATOR_NAME").HeaderText = "Donator Name"
        DataGridView1.Columns("RECIEPT_NO").HeaderText = "Receipt No."
        DataGridView1.Columns("DONATE_TO").HeaderText = "Donate For"

        DataGridView1.Columns("DONATOR_NAME").Width = 300
        DataGridView1.Columns("RECIEPT_NO").Width = 120
        DataGridView1.Columns("DONATE_TO").Width = 220

        DataGridView1.Columns("AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Dim J As Integer
        Dim total As Double
        ' Sums every row except the last (the new row). After the loop J equals Rows.Count - 1, where
        ' the total row added to the table comes.
        For J = 0 To DataGridView1.Rows.Count() - 2

            ' Trim turns the cell into text, which Option Strict Off converts back to Double for
            ' the sum. Example: three data rows plus the new row give Rows.Count 4, so J runs 0 to
            ' 2, ends at 3, and the total row lands at index 3.
            total = total + Trim(DataGridView1.Rows(J).Cells("AMOUNT").Value)

        Next

        ' The five values fill ID_NO through DONATE_TO in order, putting the label in the receipt
        ' column and the sum in AMOUNT.
        DataGridView1.DataSource.Tables("DONATION_DB").Rows.Add("", "", "    Total  -", total, "")
        ' Index J is where the added table row appears in the grid, so these colours mark the
        ' total row.
        DataGridView1.Rows(J).DefaultCellStyle.ForeColor = Color.Blue
        DataGridView1.Rows(J).DefaultCellStyle.BackColor = Color.CadetBlue
        Lbl_TA.Text = 0

        ' The label keeps the total for the printed footer.
        Lbl_TA.Text = total

    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        ' Prints to the printer chosen in the dialog, using PrinterPageController as the
        ' controller; nothing prints if the dialog is cancelled.
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.PrintController = New PrinterPageController
            PrintDocument1.Print()
        End If


    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' The preview raises the same PrintPage handler, sharing R, X and Y with real printing.
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Draws one page per call. Each call repeats the heading block, then prints grid rows from R
    ''' until the rows run out or Y reaches 1065. If it stopped early, it sets HasMorePages to get
    ''' another call.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim hdrFont As New Font("Times new roman", 10, FontStyle.Bold)
        Dim lineFont As New Font("Times new roman", 10, FontStyle.Regular)
        Dim rowFont As New Font("Times new roman", 8, FontStyle.Regular)
        Try
            Dim ds As New DataSet
            ' The heading reads the first row of COMPANY_MASTER, not the COMPANY_NAME_MASTER used
            ' by the lists. An empty result raises an exception, which the Catch turns into a
            ' cancelled print.
            Dim da As New SqlDataAdapter("SELECT COMPANY_NAME FROM COMPANY_MASTER WHERE ACTIVE='Y'", ConSydaraBen)
            da.Fill(ds, "COMPANY_MASTER")


            e.Graphics.DrawString(ds.Tables("COMPANY_MASTER").Rows(0)("COMPANY_NAME"), New Font("Times new roman", 14, FontStyle.Bold), Brushes.Black, X, Y)
            Y += 20
            e.Graphics.DrawString("Donation Amount Wise Report", New Font("Times new roman", 10, FontStyle.Bold), Brushes.Black, X + 100, Y)

            Y += 20

            Y += 5
            e.Graphics.DrawString("Date:  " & DTP1.Value.Date & "   To " & DTP2.Value.Date, New Font("Times new roman", 10, FontStyle.Bold), Brushes.Black, 45, Y)
            Y += 15
            e.Graphics.DrawString("District :" & Cmb_District.Text, New Font("Times new roman", 10, FontStyle.Bold), Brushes.Black, 45, Y)
            Y += 20
            Dim I As Short = 0
            ' Columns start at the row-header width and advance by each grid column's pixel width,
            ' so the printout follows the grid layout.
            X = DataGridView1.RowHeadersWidth
            For I = 0 To DataGridView1.Columns.Count - 1
                e.Graphics.DrawString(DataGridView1.Columns.Item(I).HeaderText, hdrFont, Brushes.Black, X, Y)
                X += DataGridView1.Columns.Item(I).Width
            Next I
            Y += 10
            e.Graphics.DrawString("__________________________________________________________________________________________________________________", lineFont, Brushes.Black, 10, Y)
            Y += 20
            ' Rows.Count covers every grid row, so the total row is printed with the data.
            Do While R <= DataGridView1.Rows.Count - 1
                X = DataGridView1.RowHeadersWidth
                Dim col As Integer = 0
                Do While col <= DataGridView1.Columns.Count - 1

                    If DataGridView1.Columns.Item(col).Name = "AMOUNT" Then
                        Dim cnt As Integer = 0
                        Dim I1 As Int16 = 0
                        Dim Space As String = ""
                        ' Amounts are right-aligned by padding: the shortfall from 10 characters
                        ' becomes underscores drawn in white, and X moves 5 per underscore.
                        ' Example: 1500 has 4 characters, so 6 underscores shift it 30 units
                        ' right; a value of 10 or more characters gets no shift.
                        cnt = 10 - Len(Trim(DataGridView1.Rows(R).Cells(col).Value))
                        For I1 = 0 To cnt - 1
                            Space = Space & "_"
                        Next
                        e.Graphics.DrawString(Space, rowFont, Brushes.White, X, Y)

                        X += Len(Space) * 5
                        e.Graphics.DrawString(DataGridView1.Rows(R).Cells(col).Value, rowFont, Brushes.Black, X, Y)
                        ' X moves back so the column step below starts from the column's left
                        ' edge.
                        X -= Len(Space) * 5
                    Else
                        e.Graphics.DrawString(DataGridView1.Rows(R).Cells(col).Value, rowFont, Brushes.Black, X, Y)
                    End If
                    X += DataGridView1.Columns.Item(col).Width

                    col += 1
                Loop
                Y += 20
                R += 1
                ' The page check comes after R is advanced, so the row just drawn is not printed
                ' again on the next page.
                If Y >= 1065 Then Exit Do
            Loop

            If Y >= 1065 Then
                ' R is kept so the next call continues with the following row, while X and Y
                ' return to their heading positions.
                e.HasMorePages = True
                Y = 20
                X = 250
            Else
                ' The closing rule is drawn 35 above Y, inside the last row's spacing. The footer
                ' shows Label5's text beside the total from Lbl_TA.
                e.Graphics.DrawString("__________________________________________________________________________________________________________________", New Font("Times new roman", 10, FontStyle.Regular), Brushes.Black, 10, Y - 35)
                Y += 15
                e.Graphics.DrawString(Label5.Text & "    " & Lbl_TA.Text, New Font("Times new roman", 10, FontStyle.Bold), Brushes.Black, 50, Y)
                Y = 20
                X = 250


                ' Resetting R lets a later print or preview start again from the first row.
                R = 0

            End If

        Catch ex As Exception
            ' On any error the job is cancelled and all print state is reset, so the next attempt
            ' starts on a fresh first page.
            e.Cancel = True
            R = 0
            Y = 20
            X = 250
            MsgBox(ex.Message)

        Finally
            hdrFont.Dispose()
            lineFont.Dispose()
            rowFont.Dispose()
        End Try
    End Sub

    Private Sub Cmb_District_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_District.SelectedIndexChanged
        ' Shows the selected district's state and country joined by a comma, or blanks the label
        ' when the code matches no district.
        SQL = "SELECT STATE+','+COUNTRY AS STATE_COUNTRY FROM DISTRICT_MASTER WHERE DISTRICT_CODE=@DISTRICT_CODE"
        Dim cmd_distadd As New SqlDataAdapter(SQL, ConSydaraBen)
        cmd_distadd.SelectCommand.Parameters.AddWithValue("@DISTRICT_CODE", Trim(Cmb_District.SelectedValue))
        Dim ds As New DataSet
        cmd_distadd.Fill(ds, "DISTRICT_MASTER")
        If ds.Tables(0).Rows.Count = 0 Then
            LblStateCountry.Text = ""
        Else
            LblStateCountry.Text = ds.Tables(0).Rows(0)("STATE_COUNTRY")
        End If

        cmd_distadd = Nothing
        ds = Nothing
    End Sub
End Class
