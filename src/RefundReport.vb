' RefundReport_Load fills the shop list from the active shops plus an all-shops entry.
' BtnShow_Click builds the query from the chosen dates and shop, fills a table, appends a summary
' row and binds the table to the grid. BtnExport_Click passes the date range as the export title.
Imports System.Data.SqlClient
''' <summary>
''' Refund report: the orders refunded in the date range (REFUND_DB, written by RefundOrder), for one
''' shop or all, with the authority, the reason and the operator, and a total row.
''' </summary>
Public Class RefundReport

    Private Sub RefundReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The added "--- ALL ---" row is the entry that BtnShow_Click reads as no shop filter, so
        ' its text must match the text compared there.
        SQL = "SELECT SHOP_NAME FROM SHOP_MASTER WHERE ACTIVE='Y' UNION ALL SELECT '--- ALL ---' ORDER BY SHOP_NAME"
        DSGlobalRowsLoad(ConOptical)
        CmbShop.DisplayMember = "SHOP_NAME"
        CmbShop.DataSource = DSGlobal.Tables(0)
    End Sub

    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        SQL = "SELECT R.REFUND_DATE,R.SHOP_NAME,R.ORDER_NO,R.ORDER_DATE,R.REG_NO,R.PATIENT_NAME,R.TOTAL_AMOUNT,R.DISCOUNT,R.PREPAID_AMOUNT,R.ACTUAL_AMOUNT," &
              "R.REFUND_AUTHORITY,R.REASON,O.OPERATOR_NAME FROM REFUND_DB R LEFT JOIN OPERATOR_MASTER O ON R.OPERATOR_CODE=O.OPERATOR_CODE " &
              "WHERE R.REFUND_DATE BETWEEN @D1 AND @D2 "
        ' A named shop adds the filter; with "--- ALL ---" every shop's refunds are listed.
        If CmbShop.Text <> "--- ALL ---" Then SQL = SQL & "AND R.SHOP_NAME=@SHOP "
        SQL = SQL & "ORDER BY R.REFUND_DATE,R.ORDER_NO"
        Dim Da As New SqlDataAdapter(SQL, ConOptical)
        Da.SelectCommand.Parameters.AddWithValue("@D1", DTP1.Value.Date)
        Da.SelectCommand.Parameters.AddWithValue("@D2", DTP2.Value.Date)
        Da.SelectCommand.Parameters.AddWithValue("@SHOP", CmbShop.Text)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        ' The summary row is built before it is added, so its count covers only the refunds (three
        ' rows give "TOTAL : 3"), and each sum runs over those same rows.
        Dim Total As DataRow = Dt.NewRow
        Total("PATIENT_NAME") = "TOTAL : " & Dt.Rows.Count
        For Each Col As String In {"TOTAL_AMOUNT", "DISCOUNT", "PREPAID_AMOUNT", "ACTUAL_AMOUNT"}
            Total(Col) = Dt.Compute("SUM(" & Col & ")", "")
        Next
        Dt.Rows.Add(Total)
        DataGridView1.DataSource = Dt
    End Sub

    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        FormName = "RefundReport"
        Export("Refund Report, During the Date : " & DTP1.Value.Date & " To : " & DTP2.Value.Date)
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
