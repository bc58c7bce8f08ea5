Imports System.Data.SqlClient
''' <summary>
''' Search (not registered): finds the orders of patients without a registration number (patient
''' types of group "1", whose orders Patient_Registration keys by SER_NO_OP and leaves REG_NO blank),
''' by the start of the name, in the date range, for one shop or all. The order number and date
''' found are what Delevary and RefundOrder look the order up by.
''' </summary>
Public Class SearchNotEntry

    Private Sub SearchNotEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SQL = "SELECT SHOP_NAME FROM SHOP_MASTER WHERE ACTIVE='Y' UNION ALL SELECT '--- ALL ---' ORDER BY SHOP_NAME"
        DSGlobalRowsLoad(ConOptical)
        CmbShop.DisplayMember = "SHOP_NAME"
        CmbShop.DataSource = DSGlobal.Tables(0)
    End Sub

    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        SQL = "SELECT SER_NO_OP,ORDER_DATE,ORDER_NO,PATIENT_NAME,NEXT_OF_KIN,AGE,SEX,VILLEGE_POST AS ADDRESS,DISTRICT,PATIENT_TYPE,OPTICALSHOP,OD AS STATUS,TOTAL_AMOUNT,BALANCE_AMOUNT " &
              "FROM OPTICAL_SHOP WHERE (REG_NO='' OR REG_NO IS NULL) AND PATIENT_NAME LIKE @NAME AND ORDER_DATE BETWEEN @D1 AND @D2 "
        If CmbShop.Text <> "--- ALL ---" Then SQL = SQL & "AND OPTICALSHOP=@SHOP "
        SQL = SQL & "ORDER BY ORDER_DATE,PATIENT_NAME"
        Dim Da As New SqlDataAdapter(SQL, ConOptical)
        Da.SelectCommand.Parameters.AddWithValue("@NAME", TxtName.Text.Trim & "%")
        Da.SelectCommand.Parameters.AddWithValue("@D1", DTP1.Value.Date)
        Da.SelectCommand.Parameters.AddWithValue("@D2", DTP2.Value.Date)
        Da.SelectCommand.Parameters.AddWithValue("@SHOP", CmbShop.Text)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        DataGridView1.DataSource = Dt
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
