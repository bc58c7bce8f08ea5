Imports System.Data.SqlClient
''' <summary>
''' Date range of the admission reports opened from MDIEHMS's report menu. FormName names the
''' report when the dialog opens: "CashRefund" (BillRefundReport), "Bill Detail"
''' (BillingCashDetailReport), both of which read DTP1/DTP2 and close this dialog when loaded, or
''' "CancelBill", whose cancelled bills are listed in this dialog's own grid.
''' </summary>
Public Class ReportGeneration
    Dim ReportName As String = ""

    Private Sub ReportGeneration_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReportName = FormName
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGenerate.Click
        ' As in BillingCashReport: bills before the new billing start date (NABSSD) are read from
        ' the old tables, and a range may not span that date.
        AdmBillingReportCode = If(NewBillingSince(DTP1.Value.Date), "New", "Old")
        If AdmBillingReportCode = "Old" And NewBillingSince(DTP2.Value.Date) Then
            MessageBox.Show("Date from: and Date To: both date must be before or after the new billing start date !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            DTP1.Focus()
            Exit Sub
        End If
        Select Case ReportName
            Case "CashRefund"
                BillRefundReport.MdiParent = MDIEHMS
                BillRefundReport.BillRefundReport_Load(Me, New EventArgs)
                BillRefundReport.Show()
            Case "Bill Detail"
                BillingCashDetailReport.MdiParent = MDIEHMS
                BillingCashDetailReport.BillRefundReport_Load(Me, New EventArgs)
                BillingCashDetailReport.Show()
            Case "CancelBill"
                CancelBillReport()
        End Select
    End Sub

    Private Function NewBillingSince(ByVal D As Date) As Boolean
        Dim Cmd As New SqlCommand("SELECT COUNT(*) FROM FRONT_END_CONTROL_PARAMETERS WHERE FEPCONTROL_CODE='NABSSD' AND CAST(CONTROL_VALUE AS datetime)<=@DATE", ConSNC)
        Cmd.Parameters.AddWithValue("@DATE", D)
        ConSNC.Open()
        NewBillingSince = CInt(Cmd.ExecuteScalar) > 0
        ConSNC.Close()
    End Function

    Private Sub CancelBillReport()
        SQL = "SELECT B.RECEIPT_NO,B.MR_NO,P.PATIENT_NAME,CONVERT(VARCHAR(11),B.DATE,113) AS DATE,B.TOTAL_AMOUNT,CA.AUTHORITY_NAME,B.REMARK," & _
              "O.OPERATOR_NAME AS CASHIER_NAME FROM BILL_STATUS_MASTER B LEFT JOIN PATIENT_REGISTRATION_MASTER P ON P.MR_NO=B.MR_NO " & _
              "LEFT JOIN CASH_AUTHORITY_MASTER CA ON CA.CODE=B.REFUND_AUTHORITY_CODE LEFT JOIN OPERATOR_MASTER O ON O.OPERATOR_CODE=B.CASHIER_CODE " & _
              "WHERE B.BILL_MODE='CANCEL' AND B.DATE >= @DateFrom AND B.DATE < @DateTo ORDER BY B.DATE,B.RECEIPT_NO"
        Dim Da As New SqlDataAdapter(SQL, ConSNC)
        Da.SelectCommand.Parameters.AddWithValue("@DateFrom", DTP1.Value.Date)
        ' B.DATE holds the time of cancelling, so the range ends before midnight after the last day.
        Da.SelectCommand.Parameters.AddWithValue("@DateTo", DTP2.Value.Date.AddDays(1))
        Dim Dt As New DataTable
        Da.Fill(Dt)
        Dim Total As Double = 0
        For Each DR As DataRow In Dt.Rows
            Total += CDbl(DR("TOTAL_AMOUNT"))
        Next
        Dim TotalRow As DataRow = Dt.NewRow
        TotalRow("PATIENT_NAME") = "Total :"
        TotalRow("TOTAL_AMOUNT") = Total
        Dt.Rows.Add(TotalRow)
        Me.ClientSize = New Size(800, 450)
        DataGridView1.Visible = True
        BtnExport.Visible = True
        DataGridView1.DataSource = Dt
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Silver
        Da = Nothing
    End Sub

    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        FormName = "ReportGeneration"
        Export(LblMessage.Text & " during : " & DTP1.Value.Date & " To : " & DTP2.Value.Date)
    End Sub

End Class
