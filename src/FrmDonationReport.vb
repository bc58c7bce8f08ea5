Imports System.Data.SqlClient
''' <summary>
''' Donations of the current centre and company received in a date range, cancelled ones left
''' out, with their total.
''' </summary>
Public Class FrmDonationReport

    Private Sub BtnExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExecute.Click
        ' DONATE_TO is renamed DONATE_FOR, and the grid shows that heading. BETWEEN includes both
        ' end dates; if DTP1 is later than DTP2, no row comes back.
        SQL = "SELECT RECIEPT_NO,DONATION_DATE,ID_NO,DONATOR_NAME,DONATION_HEAD,DONATE_TO AS DONATE_FOR,DONATION_VIA,AMOUNT FROM DONATION_DB " & _
              "WHERE STATUS IS NULL AND DONATION_CENTRE=@CentreCode AND COMPANY_CODE=@CompanyCode AND DONATION_DATE BETWEEN @FromDate AND @ToDate ORDER BY DONATION_DATE,RECIEPT_NO"
        Dim Da As New SqlDataAdapter(SQL, ConSydaraBen)
        ' If(...,"") turns a Nothing centre or company code into an empty string, so the parameter
        ' always carries a value.
        Da.SelectCommand.Parameters.AddWithValue("@CentreCode", If(DonationCentreCode, ""))
        Da.SelectCommand.Parameters.AddWithValue("@CompanyCode", If(company_code, ""))
        Da.SelectCommand.Parameters.AddWithValue("@FromDate", DTP1.Value.Date)
        Da.SelectCommand.Parameters.AddWithValue("@ToDate", DTP2.Value.Date)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        DataGridView1.DataSource = Dt
        DataGridView1.Columns("DONATOR_NAME").Width = 250
        DataGridView1.Columns("AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' SUM over an empty table gives DBNull, so zero rows show "0" instead. For example, rows
        ' of 100, 250 and 50 give "Donations: 3    Total Amount: 400".
        LblTotal.Text = "Donations: " & Dt.Rows.Count & "    Total Amount: " & If(Dt.Rows.Count = 0, "0", Dt.Compute("SUM(AMOUNT)", "").ToString)
    End Sub

    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        FormName = Me.Name
        ' The dates are taken at midnight, so VB's date-to-string gives the date without a time in
        ' the title.
        Export("Donation Received During The Date " & DTP1.Value.Date & " To " & DTP2.Value.Date)
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
