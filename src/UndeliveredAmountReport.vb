Imports System.Data.SqlClient
''' <summary>
''' Undelivered spectacle report: the orders booked in the date range and not yet delivered (OD
''' still ORDER), for one shop or all, with the advance taken and the balance due; the total row
''' sums the amounts.
''' </summary>
Public Class UndeliveredAmountReport

    Private Sub UndeliveredAmountReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The '--- ALL ---' row comes from the query itself, not from the combo box. Its text must
        ' match the literal tested in BtnShow_Click, which treats it as no shop filter.
        SQL = "SELECT SHOP_NAME FROM SHOP_MASTER WHERE ACTIVE='Y' UNION ALL SELECT '--- ALL ---' ORDER BY SHOP_NAME"
        DSGlobalRowsLoad(ConOptical)
        CmbShop.DisplayMember = "SHOP_NAME"
        CmbShop.DataSource = DSGlobal.Tables(0)
    End Sub

    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        SQL = "SELECT ORDER_DATE,ORDER_NO,REG_NO,SER_NO_OP,PATIENT_NAME,PATIENT_TYPE,OPTICALSHOP,DELIVERY_DATE,TOTAL_AMOUNT,PREPAID_AMOUNT,BALANCE_AMOUNT " &
              "FROM OPTICAL_SHOP WHERE OD='ORDER' AND ORDER_DATE BETWEEN @D1 AND @D2 "
        ' Any other text becomes an exact OPTICALSHOP match, including text typed into the combo
        ' box. @SHOP is still added below in both cases and simply goes unused when all shops are
        ' shown.
        If CmbShop.Text <> "--- ALL ---" Then SQL = SQL & "AND OPTICALSHOP=@SHOP "
        SQL = SQL & "ORDER BY ORDER_DATE,ORDER_NO"
        Dim Da As New SqlDataAdapter(SQL, ConOptical)
        Da.SelectCommand.Parameters.AddWithValue("@D1", DTP1.Value.Date)
        Da.SelectCommand.Parameters.AddWithValue("@D2", DTP2.Value.Date)
        Da.SelectCommand.Parameters.AddWithValue("@SHOP", CmbShop.Text)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        ' The total row is built after Fill, so Rows.Count counts only the orders: five rows give
        ' 'TOTAL : 5'. With no rows each SUM gives DBNull and the amount cells stay empty. The row
        ' is appended to the table itself, so the grid shows it last.
        Dim Total As DataRow = Dt.NewRow
        Total("PATIENT_NAME") = "TOTAL : " & Dt.Rows.Count
        For Each Col As String In {"TOTAL_AMOUNT", "PREPAID_AMOUNT", "BALANCE_AMOUNT"}
            Total(Col) = Dt.Compute("SUM(" & Col & ")", "")
        Next
        Dt.Rows.Add(Total)
        DataGridView1.DataSource = Dt
    End Sub

    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        FormName = "UndeliveredAmountReport"
        Export("Undelivered Spectacle Report, During the Date : " & DTP1.Value.Date & " To : " & DTP2.Value.Date)
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
