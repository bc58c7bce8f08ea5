Imports System.Data.SqlClient
''' <summary>
''' Return stock report: the frames and fitted items that came back into a shop's stock in the date
''' range, because RefundOrder refunded (REFUND_DB) or cancelled (CANCEL_MASTER) an order that had
''' taken one; RefundOrder skips the stock only when both types are 'NULL'. One shop or all, with
''' a total row.
''' </summary>
Public Class ReturnStockReport

    Private Sub ReturnStockReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SQL = "SELECT SHOP_NAME FROM SHOP_MASTER WHERE ACTIVE='Y' UNION ALL SELECT '--- ALL ---' ORDER BY SHOP_NAME"
        DSGlobalRowsLoad(ConOptical)
        CmbShop.DisplayMember = "SHOP_NAME"
        CmbShop.DataSource = DSGlobal.Tables(0)
    End Sub

    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        Dim AllShops As Boolean = (CmbShop.Text = "--- ALL ---")
        SQL = "SELECT R.REFUND_DATE AS RETURN_DATE,'REFUND' AS STATUS,R.SHOP_NAME,R.ORDER_NO,R.ORDER_DATE,R.REG_NO,R.PATIENT_NAME,R.FRAME_TYPE,R.FITTED_TYPE " &
              "FROM REFUND_DB R WHERE NOT (R.FRAME_TYPE='NULL' AND R.FITTED_TYPE='NULL') AND R.REFUND_DATE BETWEEN @D1 AND @D2 " &
              If(AllShops, "", "AND R.SHOP_NAME=@SHOP ") &
              "UNION ALL SELECT C.CANCEL_DATE,'CANCEL',O.OPTICALSHOP,O.ORDER_NO,O.ORDER_DATE,O.REG_NO,O.PATIENT_NAME,O.FRAME_TYPE,O.FITTED_TYPE " &
              "FROM CANCEL_MASTER C,OPTICAL_SHOP O WHERE C.ORDER_NO=O.ORDER_NO AND C.ORDER_DATE=O.ORDER_DATE AND O.OD='CANCEL' " &
              "AND NOT (O.FRAME_TYPE='NULL' AND O.FITTED_TYPE='NULL') AND C.CANCEL_DATE BETWEEN @D1 AND @D2 " &
              If(AllShops, "", "AND O.OPTICALSHOP=@SHOP ") & "ORDER BY RETURN_DATE,ORDER_NO"
        Dim Da As New SqlDataAdapter(SQL, ConOptical)
        Da.SelectCommand.Parameters.AddWithValue("@D1", DTP1.Value.Date)
        Da.SelectCommand.Parameters.AddWithValue("@D2", DTP2.Value.Date)
        Da.SelectCommand.Parameters.AddWithValue("@SHOP", CmbShop.Text)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        Dim Total As DataRow = Dt.NewRow
        Total("PATIENT_NAME") = "TOTAL : " & Dt.Rows.Count
        Dt.Rows.Add(Total)
        DataGridView1.DataSource = Dt
    End Sub

    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        FormName = "ReturnStockReport"
        Export("Return Stock Report, During the Date : " & DTP1.Value.Date & " To : " & DTP2.Value.Date)
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
