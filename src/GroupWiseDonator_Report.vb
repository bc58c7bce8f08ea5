Imports System.Data.SqlClient
''' <summary>
''' Donators of one group (SYDARA_DB.GROUP_TYPE, from GROUP_MASTER) with what each gave to the
''' current centre and company in a date range, cancelled donations left out, with the total.
''' </summary>
Public Class GroupWiseDonator_Report

    Private Sub GroupWiseDonator_Report_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only active groups are listed, and they are read through the same ConSydaraBen
        ' connection as the report.
        SQL = "SELECT GROUP_TYPE FROM GROUP_MASTER WHERE ACTIVE='Y' ORDER BY GROUP_TYPE"
        Dim Da As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        For Each Row As DataRow In Dt.Rows
            CmbGroup.Items.Add(Trim(Row("GROUP_TYPE")))
        Next
        ' With no active group the box stays empty, and the report then runs with an empty
        ' @GroupType.
        If CmbGroup.Items.Count <> 0 Then CmbGroup.SelectedIndex = 0
    End Sub

    Private Sub BtnExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExecute.Click
        ' The inner join lists only donators with at least one matching donation. The grouping
        ' gives one row per donator, with COUNT(*) as his donations in the range and SUM as their
        ' amount. For example, gifts of 500 and 300 give DONATIONS 2 and AMOUNT 800.
        SQL = "SELECT G.ID_NO,G.NAME,G.MOB_NO1,COUNT(*) AS DONATIONS,SUM(D.AMOUNT) AS AMOUNT FROM SYDARA_DB G INNER JOIN DONATION_DB D ON G.ID_NO=D.ID_NO " & _
              "WHERE D.STATUS IS NULL AND D.DONATION_CENTRE=@CentreCode AND D.COMPANY_CODE=@CompanyCode AND D.DONATION_DATE BETWEEN @FromDate AND @ToDate " & _
              "AND G.GROUP_TYPE=@GroupType GROUP BY G.ID_NO,G.NAME,G.MOB_NO1 ORDER BY G.NAME"
        Dim Da As New SqlDataAdapter(SQL, ConSydaraBen)
        Da.SelectCommand.Parameters.AddWithValue("@CentreCode", If(DonationCentreCode, ""))
        Da.SelectCommand.Parameters.AddWithValue("@CompanyCode", If(company_code, ""))
        Da.SelectCommand.Parameters.AddWithValue("@FromDate", DTP1.Value.Date)
        Da.SelectCommand.Parameters.AddWithValue("@ToDate", DTP2.Value.Date)
        Da.SelectCommand.Parameters.AddWithValue("@GroupType", CmbGroup.Text)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        DataGridView1.DataSource = Dt
        DataGridView1.Columns("NAME").Width = 250
        DataGridView1.Columns("AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' The count here is donators, not donations. The total adds each donator's AMOUNT, which
        ' equals the sum of all their listed donations.
        LblTotal.Text = "Donators: " & Dt.Rows.Count & "    Total Amount: " & If(Dt.Rows.Count = 0, "0", Dt.Compute("SUM(AMOUNT)", "").ToString)
    End Sub

    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        FormName = Me.Name
        Export("Donation of Group " & CmbGroup.Text & " During The Date " & DTP1.Value.Date & " To " & DTP2.Value.Date)
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
