' Builds a refund report for the date range picked on ReportGeneration and shows it in a Crystal
' Reports viewer. The load routine picks one of two SQL queries by AdmBillingReportCode, fills a
' DataSet table named RECORD, sums its REFUND_AMOUNT column, and binds the table to a CRCashRefund
' report. The dates and the total go to the viewer as the Date1, Date2 and ParTotal parameters.
' The ReportGeneration form is closed only after its date pickers have been read.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient

Public Class BillRefundReport
    ''' <summary>
    ''' Has no Handles clause, so it runs only when called, not on the form's Load event.
    ''' </summary>
    Public Sub BillRefundReport_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim rptBillRefund As New ReportDocument
        Dim DateTo As Date
        If AdmBillingReportCode = "Old" Then
            ' Column aliases give REFUND_AMOUNT the same name as in the other query, so the
            ' summing loop below works with either query.
            SQL = "select b.reciept_no AS RECEIPT_NO,b.regno AS MR_NO,a.name AS PATIENT_NAME,b.refound_amount as REFUND_AMOUNT,e.authority_name AS AUTHORITY_NAME,d.user_name AS CASHIER_NAME from cashtable a,refoundtable b,accounttable c,operator_master_CASH d,refund_authority e where refound_date between @DateFrom AND @DateTo and a.reciept_no=b.reciept_no and a.account_code=c.account_code and b.authority=e.authority_code and b.user_code=d.user_code"
            DateTo = ReportGeneration.DTP2.Value.Date
        Else
            SQL = "SELECT B.RECEIPT_NO,B.MR_NO,P.PATIENT_NAME,B.REFUND_AMOUNT,CA.AUTHORITY_NAME AS REFUND_AUTHORITY,O.OPERATOR_NAME AS CASHIER_NAME FROM BILL_STATUS_MASTER B,CASH_AUTHORITY_MASTER CA,OPERATOR_MASTER O,PATIENT_REGISTRATION_MASTER P WHERE B.CASHIER_CODE = O.OPERATOR_CODE And B.REFUND_AUTHORITY_CODE = CA.CODE And P.MR_NO = B.MR_NO AND B.BILL_MODE='REFUND' AND B.DATE >= @DateFrom AND B.DATE < @DateTo ORDER BY B.DATE,B.RECEIPT_NO"
            ' B.DATE is kept below midnight after the chosen end day, so the query keeps rows
            ' with any time on that day. A row stamped exactly at that midnight is not included.
            DateTo = ReportGeneration.DTP2.Value.Date.AddDays(1)
        End If
        Dim DACASH As New SqlDataAdapter(SQL, ConSNC)
        DACASH.SelectCommand.Parameters.AddWithValue("@DateFrom", ReportGeneration.DTP1.Value.Date)
        DACASH.SelectCommand.Parameters.AddWithValue("@DateTo", DateTo)
        Dim DSCASH As New DataSet
        Dim CASH As Double = 0
        Dim DR As DataRow
        DACASH.Fill(DSCASH, "RECORD")
        ' Adds up every refund row; for amounts 100 and 250.5 the total is 350.5, and an empty
        ' result leaves 0.
        For Each DR In DSCASH.Tables(0).Rows()
            CASH = CASH + (DR("REFUND_AMOUNT"))
        Next
        rptBillRefund = New CRCashRefund
        rptBillRefund.SetDataSource(DSCASH.Tables("RECORD"))
        CrystalReportViewer1.ReportSource = rptBillRefund
        Dim param1 As New ParameterField
        Dim param2 As New ParameterField
        Dim param3 As New ParameterField
        Dim param4 As New ParameterField
        Dim prams As New ParameterFields
        Dim disval As New ParameterDiscreteValue
        Dim disval1 As New ParameterDiscreteValue
        Dim disval2 As New ParameterDiscreteValue
        param1.Name = "Date1"
        param2.Name = "Date2"
        param4.Name = "ParTotal"
        ' The report shows the picked end day, not the widened DateTo used in the query.
        disval.Value = ReportGeneration.DTP1.Value.Date
        disval1.Value = ReportGeneration.DTP2.Value.Date
        disval2.Value = CASH
        param1.CurrentValues.Add(disval)
        prams.Add(param1)
        param2.CurrentValues.Add(disval1)
        prams.Add(param2)
        param4.CurrentValues.Add(disval2)
        prams.Add(param4)
        CrystalReportViewer1.ParameterFieldInfo = prams
        CASH = 0
        rptBillRefund = Nothing
        DACASH = Nothing
        DSCASH = Nothing
        ReportGeneration.Close()
    End Sub

    Private Sub BillRefundReport_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Switching to Normal first makes the change to Maximized take effect each time the form
        ' is shown.
        Me.WindowState = FormWindowState.Normal
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
