Imports System.Data.SqlClient
''' <summary>
''' Dispense report: the spectacles booked in the date range (orders still open or delivered, not
''' refunded or cancelled), one row an order, for one shop or all and one patient type or all, with
''' a total row.
''' </summary>
Public Class DispenseReport

    Private Sub DispenseReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each list gets a '--- ALL ---' row through UNION ALL. BtnShow_Click compares the combo
        ' text with that exact string to drop a filter, so the strings must match.
        SQL = "SELECT SHOP_NAME FROM SHOP_MASTER WHERE ACTIVE='Y' UNION ALL SELECT '--- ALL ---' ORDER BY SHOP_NAME "
        SQL = SQL & "SELECT PTS_TYPE FROM PTS_MASTER WHERE ACTIVE='Y' UNION ALL SELECT '--- ALL ---' ORDER BY PTS_TYPE"
        DSGlobalRowsLoad(ConOptical)
        CmbShop.DisplayMember = "SHOP_NAME"
        CmbShop.DataSource = DSGlobal.Tables(0)
        CmbPatientType.DisplayMember = "PTS_TYPE"
        CmbPatientType.DataSource = DSGlobal.Tables(1)
    End Sub

    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        SQL = "SELECT ORDER_DATE,ORDER_NO,REG_NO,PATIENT_NAME,AGE,SEX,PATIENT_TYPE,OPTICALSHOP,GLASS_TYPE,FRAME_TYPE,FITTED_TYPE,REMARK,TOTAL_AMOUNT,DISCOUNT,ACTUAL_AMOUNT,OD AS STATUS " &
              "FROM OPTICAL_SHOP WHERE OD IN ('ORDER','DELIVERY') AND ORDER_DATE BETWEEN @D1 AND @D2 "
        If CmbShop.Text <> "--- ALL ---" Then SQL = SQL & "AND OPTICALSHOP=@SHOP "
        If CmbPatientType.Text <> "--- ALL ---" Then SQL = SQL & "AND PATIENT_TYPE=@PATIENT_TYPE "
        SQL = SQL & "ORDER BY ORDER_DATE,ORDER_NO"
        Dim Da As New SqlDataAdapter(SQL, ConOptical)
        Da.SelectCommand.Parameters.AddWithValue("@D1", DTP1.Value.Date)
        Da.SelectCommand.Parameters.AddWithValue("@D2", DTP2.Value.Date)
        ' Both filter parameters are added every time; when a filter is left out of the query
        ' text, its parameter is simply not referenced.
        Da.SelectCommand.Parameters.AddWithValue("@SHOP", CmbShop.Text)
        Da.SelectCommand.Parameters.AddWithValue("@PATIENT_TYPE", CmbPatientType.Text)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        ' The sums are computed before the total row is added, so it never counts itself. With no
        ' orders, Compute returns DBNull and the sum cells stay empty.
        Dim Total As DataRow = Dt.NewRow
        ' The count is also taken before the Add, so three orders show "TOTAL : 3".
        Total("PATIENT_NAME") = "TOTAL : " & Dt.Rows.Count
        For Each Col As String In {"TOTAL_AMOUNT", "DISCOUNT", "ACTUAL_AMOUNT"}
            Total(Col) = Dt.Compute("SUM(" & Col & ")", "")
        Next
        Dt.Rows.Add(Total)
        DataGridView1.DataSource = Dt
    End Sub

    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        FormName = "DispenseReport"
        Export("Dispense Report, During the Date : " & DTP1.Value.Date & " To : " & DTP2.Value.Date)
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
