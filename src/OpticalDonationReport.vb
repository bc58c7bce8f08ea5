' Lists delivered optical orders with a nonzero amount between two chosen dates, optionally for
' one shop, in a grid with a total and a count, and prints or previews that grid. Load fills the
' shop list, Execute queries and binds DataGridView1 and sets the total labels, and the print
' buttons drive PrintDocument1. Its PrintPage handler reads back the grid's rows, column widths,
' labels and date pickers. Paging depends on the form-level fields R, Y and X surviving between
' PrintPage calls, and the handler puts them back to their start values after the footer or after
' an error.
Imports System.Data.SqlClient
Public Class OpticalDonationReport

    Private Sub RefundReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Selects the first design-time item before active shop names are appended. Execute treats
        ' the text "ALL" as meaning no shop filter.
        CmbShopName.SelectedIndex = 0
        SQL = "SELECT SHOP_NAME FROM SHOP_MASTER WHERE ACTIVE='Y'"
        ' The query goes in through the shared SQL variable set just above, and the shop names are
        ' read back from DSGlobal.Tables(0).
        DSGlobalRowsLoad(ConOptical)
        For Each DRow As DataRow In DSGlobal.Tables(0).Rows
            CmbShopName.Items.Add(DRow("SHOP_NAME"))
        Next
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExecute.Click
        OpticalMDI.TSSMProcessing.Visible = True
        OpticalMDI.StatusStrip1.Refresh()
        ' Dates are formatted yyyyMMdd with the invariant culture, so the literal reads the same
        ' under any locale, and BETWEEN includes both end days. Under default SQL Server settings,
        ' a NULL in any of the four address parts makes the whole ADDRESS NULL. The aliases are
        ' the column names used below for widths and for amount alignment in print.
        SQL = "SELECT DELIVERY_DATE AS DATE,REC_NO,PATIENT_NAME AS NAME,VILLEGE_POST+','+TALUK+','+DISTRICT+','+STATE AS ADDRESS,ACTUAL_AMOUNT AS AMOUNT " & _
                " FROM OPTICAL_SHOP WHERE OD='DELIVERY' AND DELIVERY_DATE BETWEEN '" & DTP1.Value.Date.ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture) & "' AND '" & DTP2.Value.Date.ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture) & "' AND ACTUAL_AMOUNT<>0 "
        ' This clause and the parameter added after the adapter is built test the same condition.
        ' They must change together, or the command has an unbound or unused @OPTICALSHOP.
        If CmbShopName.Text.Trim <> "ALL" Then SQL += "AND OPTICALSHOP=@OPTICALSHOP "
        SQL += "ORDER BY REC_NO"
        Dim DaReportData As New SqlDataAdapter(SQL, ConOptical)
        If CmbShopName.Text.Trim <> "ALL" Then DaReportData.SelectCommand.Parameters.AddWithValue("@OPTICALSHOP", CmbShopName.Text.Trim)
        Dim DsReportData As New DataSet
        DaReportData.Fill(DsReportData, "OPTICAL_SHOP")

        DataGridView1.DataSource = DsReportData
        DataGridView1.DataMember = "OPTICAL_SHOP"

        Dim J As Integer = 0
        Dim AMOUNT As Double = 0
        ' Each AMOUNT goes through Trim as text and is converted back to Double by +=. For
        ' example, 150 and 200.5 give 350.5.
        For J = 0 To DsReportData.Tables("OPTICAL_SHOP").Rows.Count - 1
            AMOUNT += Trim(DsReportData.Tables("OPTICAL_SHOP").Rows(J).Item("AMOUNT"))
        Next
        Label8.Text = AMOUNT
        Label7.Text = DataGridView1.Rows.Count - 1
        DataGridView1.Columns("REC_NO").Width = 55
        DataGridView1.Columns("NAME").Width = 160
        DataGridView1.Columns("ADDRESS").Width = 450
        DataGridView1.Columns("DATE").Width = 65
        DataGridView1.Columns("AMOUNT").Width = 80
        DataGridView1.Columns("AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        DaReportData = Nothing
        DsReportData = Nothing
        OpticalMDI.TSSMProcessing.Visible = False
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Margins are in hundredths of an inch. PrintPage itself draws at absolute coordinates.
        PrintDocument1.PrinterSettings.DefaultPageSettings.Margins.Left = 5
        PrintDocument1.PrinterSettings.DefaultPageSettings.Margins.Bottom = 5
        PrintDocument1.PrinterSettings.DefaultPageSettings.Margins.Top = 5
        PrintDocument1.PrinterSettings.DefaultPageSettings.Margins.Right = 5
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.ShowDialog()
    End Sub
    ''' <summary>
    ''' R is the next grid row to print and carries over between pages. Y and X are the drawing
    ''' positions, starting at 20 and 250.
    ''' </summary>
    Private R As Int32 = 0
    Private Y As Int32 = 20
    Private X As Int32 = 250
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim CellFont As New Font("Calibri", 8, FontStyle.Regular)
        Try
            Dim I As Int32
            Dim P As Int32
            Dim SPACE As Int32
            Dim J As Int16
            Dim BLACK_SPACE As String
            Dim K As Int16
            Dim Q As Int32

            Dim DsCompanyHeader As New DataSet
            ' The company header is fetched again for every page. Rows(0) needs at least one
            ' active company; otherwise the exception goes to the Catch below.
            Dim DaCompanyHeader As New SqlDataAdapter("SELECT COMPANY_NAME,ADDRESS FROM COMPANY_MASTER WHERE ACTIVE='Y'", ConOptical)
            DaCompanyHeader.Fill(DsCompanyHeader, "COMPANY_MASTER")
            e.Graphics.DrawString(Microsoft.VisualBasic.Space(5) & DsCompanyHeader.Tables("COMPANY_MASTER").Rows(0)("COMPANY_NAME"), New Font("Times new roman", 12, FontStyle.Bold), Brushes.Black, X, Y)
            Y += 20
            e.Graphics.DrawString(Microsoft.VisualBasic.Space(9) & DsCompanyHeader.Tables("COMPANY_MASTER").Rows(0)("ADDRESS"), New Font("Times new roman", 12, FontStyle.Bold), Brushes.Black, X, Y)
            Y += 20

            ' X goes from 250 to 275 for the title, then drops to 50. The date line draws at a
            ' fixed x of 10, and X is reloaded from RowHeadersWidth before the column headers.
            X += 25
            e.Graphics.DrawString(Microsoft.VisualBasic.Space(15) & Trim(Label1.Text), New Font("Times new roman", 12, FontStyle.Bold), Brushes.Black, X, Y)
            Y += 30
            X -= 225
            e.Graphics.DrawString("Date:  " & DTP1.Value.Date & "   To " & DTP2.Value.Date & Microsoft.VisualBasic.Space(5) & "Shop Name: " & CmbShopName.Text.Trim, _
                           New Font("Times new roman", 10, FontStyle.Bold), Brushes.Black, 10, Y)
            Y += 20
            I = 0
            ' Headers and cells are placed by the grid's column widths, so the widths set in
            ' Execute decide the printed layout.
            X = DataGridView1.RowHeadersWidth
            For I = 0 To DataGridView1.Columns.Count - 1
                e.Graphics.DrawString(DataGridView1.Columns(I).HeaderText, New Font("Calibri", 8, FontStyle.Bold), Brushes.Black, X, Y)
                X += DataGridView1.Columns(I).Width
            Next
            Y += 10
            e.Graphics.DrawString("--------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------", New Font("Times new roman", 10, FontStyle.Regular), Brushes.Black, 10, Y)
            Y += 20
            While R <= DataGridView1.Rows.Count - 1

                X = DataGridView1.RowHeadersWidth
                P = 0
                While P <= DataGridView1.Columns.Count - 1
                    If DataGridView1.Columns(P).Name = "AMOUNT" Then
                        SPACE = 0
                        J = 0
                        BLACK_SPACE = ""
                        ' Amounts are pushed right by drawing white underscores, assumed 5 units
                        ' each, to pad up to 8 characters. "350.5" has 5 characters, so it gets 3
                        ' underscores and shifts 15 units. At 8 or more characters K is negative,
                        ' nothing is drawn and there is no shift.
                        SPACE = 8 - Len(Trim(DataGridView1.Rows(R).Cells(P).Value))
                        K = SPACE - 1
                        For J = 0 To K
                            BLACK_SPACE = BLACK_SPACE & "_"
                        Next
                        e.Graphics.DrawString(BLACK_SPACE, CellFont, Brushes.White, X, Y)
                        X += Len(BLACK_SPACE) * 5

                        e.Graphics.DrawString(Convert.ToString(DataGridView1.Rows(R).Cells(P).Value), CellFont, Brushes.Black, X, Y)
                        ' Undoes the padding shift, so the next column still starts at this
                        ' column's grid width.
                        X -= Len(BLACK_SPACE) * 5
                    Else
                        e.Graphics.DrawString(Convert.ToString(DataGridView1.Rows(R).Cells(P).Value), CellFont, Brushes.Black, X, Y)
                    End If
                    X += DataGridView1.Columns(P).Width
                    P += 1
                End While
                Y += 20
                R += 1

                ' Stops the page once a finished row brings Y to 1050.
                If Y >= 1050 Then Exit While
            End While

            ' Under 100 units of room means the footer goes on a new page. R is kept, so if the
            ' last row ends at Y=980 (980+100 ≥ 1050), the next page prints only the headers and
            ' the footer.
            If Y + 100 >= 1050 Then
                e.HasMorePages = True
                Y = 20
                X = 250
                Exit Sub
            End If
            e.Graphics.DrawString("--------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------", New Font("Times new roman", 10, FontStyle.Regular), Brushes.Black, 10, Y - 30)
            Y -= 15
            X = 0
            ' Adds up every column width but the last, starting from 0 rather than
            ' RowHeadersWidth. With the Execute widths, DATE 65, REC_NO 55, NAME 160 and ADDRESS
            ' 450 give 730, so the total is drawn at 660.
            For Q = 0 To DataGridView1.Columns.Count - 2
                X += DataGridView1.Columns(Q).Width
            Next
            e.Graphics.DrawString(Label6.Text & "    " & Label8.Text, New Font("Calibri", 8, FontStyle.Bold), Brushes.Black, X - 70, Y)
            Y += 50
            e.Graphics.DrawString("              Cash Collector                              Cashier                           Finance Manager", _
                                    New Font("Times new roman", 10, FontStyle.Regular), Brushes.Black, 150, Y)
            ' Resets the state so the next preview or print starts again at the first row.
            Y = 20
            X = 250
            R = 0

        Catch ex As Exception
            ' On any error the paging state is reset, so a retry begins from the top and not from
            ' a stale row.
            Y = 20
            X = 250
            R = 0
            MsgBox(ex.Message)
        Finally
            CellFont.Dispose()
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim PD As New PrintDialog
        PrintDocument1.PrinterSettings.DefaultPageSettings.Margins.Left = 5
        PrintDocument1.PrinterSettings.DefaultPageSettings.Margins.Bottom = 5
        PrintDocument1.PrinterSettings.DefaultPageSettings.Margins.Top = 5
        PrintDocument1.PrinterSettings.DefaultPageSettings.Margins.Right = 5
        If PD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PrintDocument1.PrinterSettings = PD.PrinterSettings
            ' Printing uses PrinterPageController and the printer settings chosen in the dialog.
            PrintDocument1.PrintController = New PrinterPageController
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub OpticalDonationReport_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Maximizes the form once it is first shown.
        Me.WindowState = FormWindowState.Maximized
    End Sub
End Class
