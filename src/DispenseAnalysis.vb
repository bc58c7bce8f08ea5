Imports System.Data.SqlClient
''' <summary>
''' Spectacle dispense analysis: the booked orders of the date range (open or delivered) by patient
''' type, split by remark (PAID, FREE, SUBSIDY) with their amount and each type's share of all
''' orders, for one shop or all, with a total row.
''' </summary>
Public Class DispenseAnalysis

    Private Sub DispenseAnalysis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SQL = "SELECT SHOP_NAME FROM SHOP_MASTER WHERE ACTIVE='Y' UNION ALL SELECT '--- ALL ---' ORDER BY SHOP_NAME"
        DSGlobalRowsLoad(ConOptical)
        CmbShop.DisplayMember = "SHOP_NAME"
        CmbShop.DataSource = DSGlobal.Tables(0)
    End Sub

    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        SQL = "SELECT PATIENT_TYPE,COUNT(*) AS TOTAL,SUM(CASE WHEN REMARK='PAID' THEN 1 ELSE 0 END) AS PAID," &
              "SUM(CASE WHEN REMARK='FREE' THEN 1 ELSE 0 END) AS FREE,SUM(CASE WHEN REMARK='SUBSIDY' THEN 1 ELSE 0 END) AS SUBSIDY,SUM(ACTUAL_AMOUNT) AS AMOUNT " &
              "FROM OPTICAL_SHOP WHERE OD IN ('ORDER','DELIVERY') AND ORDER_DATE BETWEEN @D1 AND @D2 "
        If CmbShop.Text <> "--- ALL ---" Then SQL = SQL & "AND OPTICALSHOP=@SHOP "
        SQL = SQL & "GROUP BY PATIENT_TYPE ORDER BY PATIENT_TYPE"
        Dim Da As New SqlDataAdapter(SQL, ConOptical)
        Da.SelectCommand.Parameters.AddWithValue("@D1", DTP1.Value.Date)
        Da.SelectCommand.Parameters.AddWithValue("@D2", DTP2.Value.Date)
        Da.SelectCommand.Parameters.AddWithValue("@SHOP", CmbShop.Text)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        Dt.Columns.Add("%")
        Dim Total As DataRow = Dt.NewRow
        Total("PATIENT_TYPE") = "TOTAL"
        For Each Col As String In {"TOTAL", "PAID", "FREE", "SUBSIDY", "AMOUNT"}
            Total(Col) = Dt.Compute("SUM(" & Col & ")", "")
        Next
        ' Each type's share of all orders, e.g. 3 of 8 gives 37.5 %.
        For Each Row As DataRow In Dt.Rows
            Row("%") = Math.Round(Row("TOTAL") * 100 / Total("TOTAL"), 2) & " %"
        Next
        Dt.Rows.Add(Total)
        DataGridView1.DataSource = Dt
    End Sub

    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        FormName = "DispenseAnalysis"
        Export("Spectacle Dispense Analysis, During the Date : " & DTP1.Value.Date & " To : " & DTP2.Value.Date)
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
