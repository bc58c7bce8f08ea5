Imports System.Data.SqlClient
Namespace EVTELIO
    ''' <summary>
    ''' Donations in a date range by donators whose name holds the text typed (all when blank),
    ''' name by name, cancelled ones left out, with their total. It works on ModuleClass's
    ''' connection and codes, which AddressBookMDI sets before it creates this form.
    ''' </summary>
    Public Class NamewiseDonationReport

        Private Sub BtnExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExecute.Click
            Dim Query As String = "SELECT DONATOR_NAME,ID_NO,RECIEPT_NO,DONATION_DATE,DONATION_HEAD,DONATE_TO AS DONATE_FOR,AMOUNT FROM DONATION_DB " & _
                "WHERE STATUS IS NULL AND DONATION_CENTRE=@CentreCode AND COMPANY_CODE=@CompanyCode AND DONATION_DATE BETWEEN @FromDate AND @ToDate " & _
                "AND DONATOR_NAME LIKE '%'+@Name+'%' ORDER BY DONATOR_NAME,DONATION_DATE"
            Dim Da As New SqlDataAdapter(Query, ModuleClass.SYDARA_CON)
            Da.SelectCommand.Parameters.AddWithValue("@CentreCode", If(ModuleClass.DonationCentreCode, ""))
            Da.SelectCommand.Parameters.AddWithValue("@CompanyCode", If(ModuleClass.company_code, ""))
            Da.SelectCommand.Parameters.AddWithValue("@FromDate", DTP1.Value.Date)
            Da.SelectCommand.Parameters.AddWithValue("@ToDate", DTP2.Value.Date)
            Da.SelectCommand.Parameters.AddWithValue("@Name", Trim(TxtName.Text))
            Dim Dt As New DataTable
            Da.Fill(Dt)
            DataGridView1.DataSource = Dt
            DataGridView1.Columns("DONATOR_NAME").Width = 250
            DataGridView1.Columns("AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            LblTotal.Text = "Donations: " & Dt.Rows.Count & "    Total Amount: " & If(Dt.Rows.Count = 0, "0", Dt.Compute("SUM(AMOUNT)", "").ToString)
        End Sub

        Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click
            FormName = Me.Name
            Export("Namewise Donation During The Date " & DTP1.Value.Date & " To " & DTP2.Value.Date)
        End Sub

        Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
            Me.Close()
        End Sub
    End Class
End Namespace
