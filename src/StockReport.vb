Imports System.Data.SqlClient
''' <summary>
''' Detailed stock report: every stock movement of the date range, one row each, for one shop or all
''' and one item or all: receipts (StockEntry's STOCK_LEDGER rows, STORE on STORE_DATE), issues
''' (Patient_Registration's ledger rows, one article on ISSUE_DATE) and damage (DAMAGE_ITEM_DB). The
''' total row sums the three.
''' </summary>
Public Class StockReport

    Private Sub StockReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both SELECTs go in one batch, so Fill makes Tables(0) for shops and Tables(1) for items,
        ' in that order. UNION ALL adds the '--- ALL ---' entry, which is sorted in with the
        ' names.
        SQL = "SELECT SHOP_NAME FROM SHOP_MASTER WHERE ACTIVE='Y' UNION ALL SELECT '--- ALL ---' ORDER BY SHOP_NAME "
        SQL = SQL & "SELECT ITEM_NAME FROM ITEM_MASTER WHERE ACTIVE='Y' UNION ALL SELECT '--- ALL ---' ORDER BY ITEM_NAME"
        DSGlobalRowsLoad(ConOptical)
        CmbShop.DisplayMember = "SHOP_NAME"
        CmbShop.DataSource = DSGlobal.Tables(0)
        CmbItem.DisplayMember = "ITEM_NAME"
        CmbItem.DataSource = DSGlobal.Tables(1)
    End Sub

    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        Dim Filter As String = ""
        ' Filter is appended to both halves of the UNION, so the shop condition covers ledger and
        ' damage rows alike.
        If CmbShop.Text <> "--- ALL ---" Then Filter = Filter & "AND SHOP_NAME=@SHOP "
        ' A ledger row with no ISSUE_DATE is a receipt and counts 0 issues; any other row counts
        ' as one issued article. BETWEEN keeps both end dates.
        SQL = "SELECT COALESCE(STORE_DATE,ISSUE_DATE) AS DATE,SHOP_NAME,ITEM_NAME,ARTICLE_NAME,STORE AS RECEIVE,CASE WHEN ISSUE_DATE IS NULL THEN 0 ELSE 1 END AS ISSUE,0 AS DAMAGE,ORDER_NO,REG_SER_NO " &
              "FROM STOCK_LEDGER WHERE COALESCE(STORE_DATE,ISSUE_DATE) BETWEEN @D1 AND @D2 " & Filter
        If CmbItem.Text <> "--- ALL ---" Then SQL = SQL & "AND ITEM_NAME=@ITEM "
        ' Damage rows get 0 receive, 0 issue and NULL order numbers; the result's column names
        ' come from the first SELECT, so ITEM appears under ITEM_NAME.
        SQL = SQL & "UNION ALL SELECT DATE,SHOP_NAME,ITEM,ARTICLE_NAME,0,0,QUANTITY,NULL,NULL FROM DAMAGE_ITEM_DB WHERE DATE BETWEEN @D1 AND @D2 " & Filter
        If CmbItem.Text <> "--- ALL ---" Then SQL = SQL & "AND ITEM=@ITEM "
        SQL = SQL & "ORDER BY DATE,ARTICLE_NAME"
        Dim Da As New SqlDataAdapter(SQL, ConOptical)
        Da.SelectCommand.Parameters.AddWithValue("@D1", DTP1.Value.Date)
        Da.SelectCommand.Parameters.AddWithValue("@D2", DTP2.Value.Date)
        Da.SelectCommand.Parameters.AddWithValue("@SHOP", CmbShop.Text)
        Da.SelectCommand.Parameters.AddWithValue("@ITEM", CmbItem.Text)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        ' The total row is added after the sums are computed, so it is never summed into itself.
        ' For example, receipts of 6 and 4 and one issue give RECEIVE 10 and ISSUE 1.
        Dim Total As DataRow = Dt.NewRow
        Total("ARTICLE_NAME") = "TOTAL"
        For Each Col As String In {"RECEIVE", "ISSUE", "DAMAGE"}
            Total(Col) = Dt.Compute("SUM(" & Col & ")", "")
        Next
        Dt.Rows.Add(Total)
        DataGridView1.DataSource = Dt
    End Sub

    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        FormName = "StockReport"
        Export("Detailed Stock Report, During the Date : " & DTP1.Value.Date & " To : " & DTP2.Value.Date)
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
