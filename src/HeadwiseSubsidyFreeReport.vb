Imports System.Data.SqlClient
''' <summary>
''' Free and subsidy amounts per charge head in the date range: free bills (CATC002) by the head of
''' each charge, subsidies (CATC003) by their SUBSIDY_HEAD; cancelled receipts are left out.
''' </summary>
Public Class HeadwiseSubsidyFreeReport

    Private Sub HeadwiseSubsidyFreeReport_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' The form is maximised each time it is shown.
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExecute.Click
        ' The working label is shown and the status strip is repainted before the query runs,
        ' since the query blocks the UI thread.
        MDIEHMS.TSSLblWorking.Visible = True
        MDIEHMS.StatusStrip.Refresh()
        ' Free rows carry their amount with a 0 subsidy, and subsidy rows the other way round.
        ' UNION ALL keeps equal rows, so repeated amounts are not merged before the outer GROUP BY
        ' sums per head. For example, free 200 and 100 plus subsidy 50 on one head give 300 and
        ' 50. Receipts in the cancel list are dropped from both halves.
        SQL = "SELECT S.CHARGE_HEAD,SUM(S.FREE_AMOUNT) AS FREE_AMOUNT,SUM(S.SUBSIDY_AMOUNT) AS SUBSIDY_AMOUNT FROM (" & _
              "SELECT CH.CHARGE_HEAD,C.AMOUNT AS FREE_AMOUNT,0 AS SUBSIDY_AMOUNT FROM CASH_DETAIL_MASTER C,CHARGE_TYPE_MASTER CT,CHARGE_HEAD_MASTER CH " & _
              "WHERE C.CHARGE_TYPE_CODE=CT.CODE AND CT.CHARGE_HEAD_CODE=CH.CODE AND C.CATEGORY_CODE='CATC002' AND C.DATE BETWEEN @FromDate AND @ToDate " & _
              "AND C.RECEIPT_NO NOT IN (SELECT RECEIPT_NO FROM BILL_STATUS_MASTER WHERE BILL_MODE='CANCEL') " & _
              "UNION ALL SELECT CH.CHARGE_HEAD,0,P.SUBSIDY_AMOUNT FROM CASH_PAYMENT_DETAIL P,CHARGE_HEAD_MASTER CH " & _
              "WHERE P.SUBSIDY_HEAD=CH.CODE AND P.CATEGORY_CODE='CATC003' AND P.DATE BETWEEN @FromDate AND @ToDate " & _
              "AND P.RECEIPT_NO NOT IN (SELECT RECEIPT_NO FROM BILL_STATUS_MASTER WHERE BILL_MODE='CANCEL')" & _
              ")S GROUP BY S.CHARGE_HEAD ORDER BY S.CHARGE_HEAD"
        Dim Da As New SqlDataAdapter(SQL, ConSNC)
        Da.SelectCommand.Parameters.AddWithValue("@FromDate", DTP1.Value.Date)
        Da.SelectCommand.Parameters.AddWithValue("@ToDate", DTP2.Value.Date)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        ' TOTAL is computed here in the client, not in the query.
        Dt.Columns.Add("TOTAL", GetType(Double))
        Dim FreeTotal, SubsidyTotal As Double
        For Each DR As DataRow In Dt.Rows
            DR("TOTAL") = CDbl(DR("FREE_AMOUNT")) + CDbl(DR("SUBSIDY_AMOUNT"))
            FreeTotal += CDbl(DR("FREE_AMOUNT"))
            SubsidyTotal += CDbl(DR("SUBSIDY_AMOUNT"))
        Next
        ' The grand total row is added after the loop, so it is not counted into itself. Its
        ' values follow the column order CHARGE_HEAD, FREE_AMOUNT, SUBSIDY_AMOUNT, TOTAL. An empty
        ' result still gets a zero Grand Total row.
        Dt.Rows.Add("Grand Total:", FreeTotal, SubsidyTotal, FreeTotal + SubsidyTotal)
        DataGridView1.DataSource = Dt
        For Each Col As String In {"FREE_AMOUNT", "SUBSIDY_AMOUNT", "TOTAL"}
            DataGridView1.Columns(Col).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next
        ' Rows.Count - 1 picks the last grid row, and the Grand Total row was the last one added
        ' to the table.
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Silver
        Da = Nothing
        MDIEHMS.TSSLblWorking.Visible = False
    End Sub

    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        ' The literal is the same as this class's name.
        FormName = "HeadwiseSubsidyFreeReport"
        Export("Charge Head wise Subsidy/Free Report during : " & DTP1.Value.Date & " To : " & DTP2.Value.Date)
    End Sub

End Class
