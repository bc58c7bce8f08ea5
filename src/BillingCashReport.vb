Imports System.Data.SqlClient
''' <summary>
''' Form that builds a cash report into DataGridView1 from one batched SQL query and prints that
''' grid page by page through PrintDocument1. BtnGenerateReport_Click fills the grid and sets
''' ReportTitle. The print handlers read both the grid rows and ReportTitle, so a report should be
''' generated before printing. The grid holds two stacked sections: charge heads with credit rows,
''' then operators, each with its own header and total rows.
''' </summary>
Public Class BillingCashReport
    ''' <summary>
    ''' Y and X are the drawing position for the page heading. PrintPage resets them to these same
    ''' starting values at the top of every page.
    ''' </summary>
    Dim R As Integer = 0, Y As Integer = 50, X As Integer = 250
    ''' <summary>
    ''' Runs when the form is first displayed and maximizes it.
    ''' </summary>
    Private Sub CategorywiseAdmissionReport_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.WindowState = FormWindowState.Maximized
    End Sub
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Picks the "Old" or "New" query batch from the date range, clears the grid, and runs one
    ''' batch that returns fifteen result sets. It then writes four row groups that depend on fixed
    ''' table positions: charge heads with a total, corporate and card rows with a net row, an
    ''' operator header, and operators with a total. Both batches must return the same number of
    ''' sets, in the same order and with the same column names, or the index and Compute lookups
    ''' below fail.
    ''' </summary>
    Private Sub BtnGenerateReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGenerateReport.Click
        Dim I As Int16
        Dim TotalAmount As Double = 0
        Dim RefundAmount As Double = 0
        Dim TransactionAmount As Double = 0
        Dim CardRefundAmount As Double = 0
        ' Returns the cutoff date stored under control code 'NABSSD' only when it is on or before
        ' the start date. SQL is set before each ReturnQueryValue call, which is passed only the
        ' connection. Dates are sent as MM/dd/yyyy text.
        SQL = "SELECT CONTROL_VALUE FROM FRONT_END_CONTROL_PARAMETERS WHERE FEPCONTROL_CODE='NABSSD' AND CAST(CONTROL_VALUE AS datetime)<='" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "'"
        Dim ret As String
        ' An empty result means the start date is before the cutoff, so the Old tables are used.
        ' The end date is then checked against the same cutoff. For example, with cutoff 04/01,
        ' start 03/15 and end 04/10, the first lookup is empty but the second returns the cutoff,
        ' so the range straddles it and is rejected.
        If ReturnQueryValue(ConSNC) = "" Then
            ' AdmBillingReportCode is shared state outside this form. It decides which query batch
            ' is built below.
            AdmBillingReportCode = "Old"
            SQL = "SELECT CONTROL_VALUE FROM FRONT_END_CONTROL_PARAMETERS WHERE FEPCONTROL_CODE='NABSSD' AND CAST(CONTROL_VALUE AS datetime)<='" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "'"
            ret = ReturnQueryValue(ConSNC)
            If ret <> "" Then
                MessageBox.Show("Date from: and Date To: both date must be < or >= To Date: " & ret & vbCrLf & "Given Date in [MM/DD/YYYY] formate", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                DTP1.Focus()
                ' Leaves before the working label is shown and before the grid is cleared, so the
                ' previous report stays on screen.
                Exit Sub
            End If
            ret = Nothing
        Else
            ' The start date is on or after the cutoff, so the New tables are used for the whole
            ' range.
            AdmBillingReportCode = "New"
        End If
        MDIEHMS.TSSLblWorking.Visible = True
        ' Refresh repaints the status strip now, so the working label is visible before the long
        ' query holds the UI thread.
        MDIEHMS.StatusStrip.Refresh()
        ' Kept in a field and printed by PrintPage as the second heading line.
        ReportTitle = "Billing Cash Report During the Date: " & DTP1.Value.Date & " To: " & DTP2.Value.Date
        Dim ColDelete As Int16 = DataGridView1.Rows.Count - 1
        For I = 0 To ColDelete
            DataGridView1.Rows.RemoveAt(0)
        Next

        I = 0
        ' A scratch string that holds each Compute result in turn: subsidy, charge-head refund and
        ' corporate refund. A sum over no matching rows is DBNull, which becomes "" after
        ' ToString.
        Dim SubsidyAmount As String
        If AdmBillingReportCode = "Old" Then
            SQL = "SELECT B.ACCOUNT_NAME AS CHARGE_HEAD,SUM(CONVERT(NUMERIC,A.ACTUAL_AMOUNT)) as TOTAL_AMOUNT FROM CASHTABLE A,ACCOUNTTABLE B Where A.CANCEL='NO' AND a.reciept_date Between '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' and a.ACCOUNT_CODE = b.ACCOUNT_CODE GROUP BY B.ACCOUNT_NAME order by B.ACCOUNT_NAME SELECT '0' AS ADMISSION_AMOUNT SELECT  SUM(CONVERT(NUMERIC,C.REFOUND_AMOUNT)) as REFUND_AMOUNT FROM CASHTABLE A,ACCOUNTTABLE B,REFOUNDTABLE C WHERE C.REFOUND_DATE Between '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' AND C.RECIEPT_NO=A.RECIEPT_NO AND A.CANCEL='NO' and A.ACCOUNT_CODE = B.ACCOUNT_CODE SELECT O.USER_NAME AS OPERATOR_NAME,SUM(CONVERT(NUMERIC,A.ACTUAL_AMOUNT)) as TOTAL_AMOUNT FROM CASHTABLE A,OPERATOR_MASTER_CASH O  Where A.CANCEL='NO' AND a.reciept_date between '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' AND A.USER_CODE=O.USER_CODE GROUP BY O.USER_NAME order BY O.USER_NAME SELECT  O.USER_NAME AS OPERATOR_NAME,SUM(CONVERT(NUMERIC,C.REFOUND_AMOUNT)) as REFUND FROM CASHTABLE A,OPERATOR_MASTER_CASH O,REFOUNDTABLE C Where C.REFOUND_DATE between '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' AND C.RECIEPT_NO=A.RECIEPT_NO AND A.CANCEL='NO' AND C.USER_CODE=O.USER_CODE GROUP BY O.USER_NAME ORDER BY O.USER_NAME SELECT '' AS CHARGE_HEAD,'0' AS SUBSIDY_AMOUNT WHERE 1<>1 SELECT '' AS OPERATOR_NAME,'0' AS AMT WHERE 1<>1 SELECT  B.ACCOUNT_NAME AS CHARGE_HEAD,SUM(CONVERT(NUMERIC,C.REFOUND_AMOUNT)) AS REFUND_AMOUNT FROM CASHTABLE A,ACCOUNTTABLE B,REFOUNDTABLE C WHERE C.REFOUND_DATE Between '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' AND C.RECIEPT_NO=A.RECIEPT_NO AND A.CANCEL='NO' and A.ACCOUNT_CODE = B.ACCOUNT_CODE GROUP BY B.ACCOUNT_NAME ORDER BY B.ACCOUNT_NAME SELECT '' AS OPERATOR_NAME,'0' AS SUBSIDY_AMOUNT WHERE 1<>1 SELECT '' AS CORPORATE_NAME,0 AS AMOUNT WHERE 1<>1 SELECT '' AS CORPORATE_NAME,0 AS REFUND_AMOUNT WHERE 1<>1 SELECT '' AS CREDIT_CARD_PAYMENT SELECT '' AS CANCELED_TRANSACTION_CHARGE SELECT '' AS CREDIT_PAYMENT_REFUND SELECT 0 AS CREDIT_CARD_PAYMENT "
        Else
            ' Table 0 unions non-cancelled charges, cancelled transaction charges, and zero-amount
            ' rows for every refund head in range. The zero rows make a head with refunds but no
            ' charges still appear, so its refund from table 7 is shown. The half-open DATE >=
            ' start AND < end+1 form covers any time of day on the end date, for example < 04/11
            ' for an end date of 04/10.
            SQL = "SELECT S.CHARGE_HEAD,SUM(S.TOTAL_AMOUNT) AS TOTAL_AMOUNT FROM (SELECT CH.CHARGE_HEAD,SUM(C.AMOUNT) AS TOTAL_AMOUNT FROM CASH_DETAIL_MASTER C,CHARGE_TYPE_MASTER CT,CHARGE_HEAD_MASTER CH WHERE C.CHARGE_TYPE_CODE=CT.CODE AND CT.CHARGE_HEAD_CODE=CH.CODE AND C.CATEGORY_CODE IN ('CATC001','CATC003') AND C.DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' AND C.BILL_STATUS<>'CANCEL' GROUP BY CH.CHARGE_HEAD UNION ALL SELECT CH.CHARGE_HEAD,SUM(C.AMOUNT) AS TOTAL_AMOUNT FROM CASH_DETAIL_MASTER C,CHARGE_TYPE_MASTER CT,CHARGE_HEAD_MASTER CH WHERE C.CHARGE_TYPE_CODE=CT.CODE AND CT.CHARGE_HEAD_CODE=CH.CODE AND C.CATEGORY_CODE IN ('CATC001','CATC003') AND C.DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' AND C.BILL_STATUS='CANCEL' AND CT.CHARGE_TYPE='TRANSACTION CHARGE' GROUP BY CH.CHARGE_HEAD UNION ALL SELECT CH.CHARGE_HEAD,'0' AS TOTAL_AMOUNT FROM BILL_STATUS_MASTER B,CHARGE_HEAD_MASTER CH WHERE CH.CODE=B.REFUND_HEAD_CODE AND BILL_MODE='REFUND' AND DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND DATE < '" & DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") & "' GROUP BY CH.CHARGE_HEAD)S GROUP BY S.CHARGE_HEAD ORDER BY S.CHARGE_HEAD "

            ' Table 1 is a constant that only holds set position 1.
            SQL = SQL & "SELECT 0 AS ADMISSION_AMOUNT "

            ' Table 2 is the total refund for the range.
            SQL = SQL & "SELECT SUM(REFUND_AMOUNT) AS REFUND_AMOUNT FROM BILL_STATUS_MASTER WHERE BILL_MODE='REFUND' AND DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND DATE < '" & DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") & "' "

            SQL = SQL & "SELECT S.OPERATOR_NAME,SUM(S.TOTAL_AMOUNT) AS TOTAL_AMOUNT FROM (SELECT O.OPERATOR_NAME,SUM(C.AMOUNT) AS TOTAL_AMOUNT FROM CASH_DETAIL_MASTER C,OPERATOR_MASTER O WHERE C.CATEGORY_CODE IN ('CATC001','CATC003') AND C.USER_CODE=O.OPERATOR_CODE AND C.DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' AND C.BILL_STATUS<>'CANCEL' AND C.PAYMENT_MODE='PC001' GROUP BY O.OPERATOR_NAME UNION ALL SELECT O.OPERATOR_NAME,'0' AS REFUND FROM BILL_STATUS_MASTER B,OPERATOR_MASTER O WHERE B.BILL_MODE='REFUND' AND B.CASHIER_CODE=O.OPERATOR_CODE AND B.DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND B.DATE < '" & DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") & "' AND B.REFUND_MODE='PC001' GROUP BY O.OPERATOR_NAME "

            ' Adds the first-mode share of mixed-payment receipts whose first mode is 'PC001',
            ' leaving out receipts cancelled within the range.
            SQL = SQL & "UNION ALL SELECT O.OPERATOR_NAME,SUM(M.FIRST_MODE_AMOUNT) AS FIRST_MODE_AMOUNT FROM MIX_PAYMENT_MODE_DETAIL M,OPERATOR_MASTER O WHERE O.OPERATOR_CODE=M.LOGIN_CODE AND M.DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND M.DATE < '" & DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") & "' AND M.FIRST_PAYMENT_MODE='PC001' AND M.RECEIPT_NO NOT IN (SELECT RECEIPT_NO FROM BILL_STATUS_MASTER WHERE BILL_MODE='CANCEL' AND DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND DATE < '" & DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") & "') GROUP BY O.OPERATOR_NAME "

            ' Same as the first-mode part, but for the second-mode share when the second mode is
            ' 'PC001'.
            SQL = SQL & "UNION ALL SELECT O.OPERATOR_NAME,SUM(M.SECOND_MODE_AMOUNT) AS SECOND_MODE_AMOUNT FROM MIX_PAYMENT_MODE_DETAIL M,OPERATOR_MASTER O WHERE O.OPERATOR_CODE=M.LOGIN_CODE AND M.DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND M.DATE < '" & DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") & "' AND M.SECOND_PAYMENT_MODE='PC001' AND M.RECEIPT_NO NOT IN (SELECT RECEIPT_NO FROM BILL_STATUS_MASTER WHERE BILL_MODE='CANCEL' AND DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND DATE < '" & DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") & "') GROUP BY O.OPERATOR_NAME "

            ' Adds billing rows with an empty RECEIPT_NO and mode 'PC008' whose mixed-payment
            ' first mode is 'PC001'. Only invoices that had a receipt cancelled within the range
            ' count.
            SQL = SQL & "UNION ALL SELECT O.OPERATOR_NAME,SUM(C.AMOUNT) AS TOTAL_AMOUNT FROM CASH_DETAIL_MASTER C,OPERATOR_MASTER O,MIX_PAYMENT_MODE_DETAIL M WHERE C.RECEIPT_NO='' AND C.PAYMENT_MODE='PC008' AND C.BILL_STATUS='BILLING' AND C.INVOICE_NO=M.INVOICE_NO AND C.MR_NO=M.MR_NO AND M.FIRST_PAYMENT_MODE='PC001' AND C.INVOICE_NO IN (SELECT C.INVOICE_NO FROM BILL_STATUS_MASTER B,CASH_DETAIL_MASTER C WHERE B.BILL_MODE='CANCEL' AND B.DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND B.DATE < '" & DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") & "' AND B.RECEIPT_NO=C.RECEIPT_NO) AND C.USER_CODE=O.OPERATOR_CODE AND C.DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' GROUP BY O.OPERATOR_NAME "

            ' Closes S and sums all its parts per operator name into one row each.
            SQL = SQL & ")S GROUP BY S.OPERATOR_NAME "

            ' Table 4 holds 'PC001' refunds per cashier. It is grouped by name, so the name match
            ' in the operator loop finds at most one row.
            SQL = SQL & "SELECT O.OPERATOR_NAME,SUM(B.REFUND_AMOUNT) AS REFUND FROM BILL_STATUS_MASTER B,OPERATOR_MASTER O WHERE B.BILL_MODE='REFUND' AND B.CASHIER_CODE=O.OPERATOR_CODE AND B.DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND B.DATE < '" & DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") & "' AND B.REFUND_MODE='PC001' GROUP BY O.OPERATOR_NAME ORDER BY O.OPERATOR_NAME "

            ' Table 5 is the subsidy per charge head for category 'CATC003', excluding receipts
            ' cancelled in the range. It is subtracted from each charge-head amount.
            SQL = SQL & "SELECT CM.CHARGE_HEAD,SUM(C.SUBSIDY_AMOUNT) AS SUBSIDY_AMOUNT FROM CASH_PAYMENT_DETAIL C,CHARGE_HEAD_MASTER CM WHERE C.CATEGORY_CODE='CATC003' AND CM.CODE=C.SUBSIDY_HEAD AND C.DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' AND C.RECEIPT_NO NOT IN (SELECT RECEIPT_NO FROM CASH_DETAIL_MASTER WHERE BILL_STATUS='CANCEL' AND DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "') GROUP BY CM.CHARGE_HEAD "

            ' Table 6 is a placeholder with no rows and the columns OPERATOR_NAME and AMT, which
            ' the operator loop reads.
            SQL = SQL & "SELECT '' AS OPERATOR_NAME,0 AS AMT WHERE 1<>1 "

            ' Table 7 is the refund per charge head. It fills the refund column of the charge-head
            ' rows.
            SQL = SQL & "SELECT CH.CHARGE_HEAD,SUM(B.REFUND_AMOUNT) AS REFUND_AMOUNT FROM BILL_STATUS_MASTER B,CHARGE_HEAD_MASTER CH WHERE CH.CODE=B.REFUND_HEAD_CODE AND BILL_MODE='REFUND' AND DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND DATE < '" & DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") & "' GROUP BY CH.CHARGE_HEAD ORDER BY CH.CHARGE_HEAD "

            ' Table 8 is the subsidy per operator. DISTINCT on operator, receipt and subsidy
            ' counts a receipt once even when the join to CASH_DETAIL_MASTER repeats it. A receipt
            ' with three detail lines and a subsidy of 100 sums to 100, not 300.
            SQL = SQL & "SELECT S.OPERATOR_NAME,SUM(S.SUBSIDY_AMOUNT) AS SUBSIDY_AMOUNT FROM (SELECT DISTINCT O.OPERATOR_NAME,C.RECEIPT_NO,C.SUBSIDY_AMOUNT FROM CASH_PAYMENT_DETAIL C,OPERATOR_MASTER O,CASH_DETAIL_MASTER CD WHERE C.CATEGORY_CODE='CATC003' AND C.PAYMENT_MODE='PC001' AND CD.RECEIPT_NO=C.RECEIPT_NO AND CD.USER_CODE=O.OPERATOR_CODE AND C.DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' AND C.RECEIPT_NO NOT IN (SELECT RECEIPT_NO FROM CASH_DETAIL_MASTER WHERE BILL_STATUS='CANCEL' AND DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "'))S GROUP BY S.OPERATOR_NAME ORDER BY S.OPERATOR_NAME "

            SQL = SQL & "SELECT S.CORPORATE_NAME,SUM(S.AMOUNT) AS AMOUNT FROM (SELECT CM.CORPORATE_NAME+' Credit Amount' AS CORPORATE_NAME,SUM(CPD.TOTAL_AMOUNT-CPD.SUBSIDY_AMOUNT) AS AMOUNT  FROM CORPORATE_PAYMENT_DETAIL CPD,CORPORATE_MASTER CM WHERE CM.CORPORATE_CODE=CPD.CORPORATE_CODE And CPD.DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' AND CPD.RECEIPT_NO NOT IN (SELECT RECEIPT_NO FROM BILL_STATUS_MASTER WHERE BILL_MODE='CANCEL' AND DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND DATE < '" & DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") & "') GROUP BY CM.CORPORATE_NAME "

            ' Adds 'PC006' billing rows with an empty RECEIPT_NO, only for invoices that had a
            ' corporate receipt cancelled within the range.
            SQL = SQL & "UNION ALL SELECT CM.CORPORATE_NAME,SUM(C.AMOUNT) AS AMOUNT FROM CASH_DETAIL_MASTER C,CORPORATE_PAYMENT_DETAIL CPD,CORPORATE_MASTER CM WHERE C.RECEIPT_NO='' AND C.PAYMENT_MODE='PC006' AND C.BILL_STATUS='BILLING' AND C.DATE BETWEEN  '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' AND C.INVOICE_NO=CPD.INVOICE_NO AND CPD.CORPORATE_CODE=CM.CORPORATE_CODE AND C.INVOICE_NO IN (SELECT C.INVOICE_NO FROM BILL_STATUS_MASTER B,CORPORATE_PAYMENT_DETAIL C WHERE B.BILL_MODE='CANCEL' AND B.DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND B.DATE < '" & DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") & "' AND B.RECEIPT_NO=C.RECEIPT_NO) GROUP BY CM.CORPORATE_NAME "


            SQL = SQL & "UNION ALL SELECT CM.CORPORATE_NAME,SUM(C.AMOUNT) AS AMOUNT FROM CASH_DETAIL_MASTER C,CORPORATE_PAYMENT_DETAIL CPD,CORPORATE_MASTER CM,MIX_PAYMENT_MODE_DETAIL M WHERE C.RECEIPT_NO='' AND C.PAYMENT_MODE='PC008' AND C.BILL_STATUS='BILLING' AND C.INVOICE_NO=M.INVOICE_NO AND C.MR_NO=M.MR_NO AND M.FIRST_PAYMENT_MODE='PC006' AND C.DATE BETWEEN  '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' AND C.INVOICE_NO=CPD.INVOICE_NO AND CPD.CORPORATE_CODE=CM.CORPORATE_CODE AND C.INVOICE_NO IN (SELECT C.INVOICE_NO FROM BILL_STATUS_MASTER B,CORPORATE_PAYMENT_DETAIL C WHERE B.BILL_MODE='CANCEL' AND B.DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND B.DATE < '" & DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") & "' AND B.RECEIPT_NO=C.RECEIPT_NO) GROUP BY CM.CORPORATE_NAME "

            ' Zero rows for corporates with 'PC006' refunds in range make them appear in table 9
            ' so their refund from table 10 is shown.
            SQL = SQL & "UNION ALL SELECT CM.CORPORATE_NAME+' Credit Amount' AS CORPORATE_NAME,'0' AS AMOUNT FROM CORPORATE_PAYMENT_DETAIL CPD,CORPORATE_MASTER CM,BILL_STATUS_MASTER B WHERE CM.CORPORATE_CODE=CPD.CORPORATE_CODE AND CPD.RECEIPT_NO=B.RECEIPT_NO AND B.BILL_MODE='REFUND' AND B.REFUND_MODE='PC006' AND B.DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND B.DATE < '" & DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") & "' GROUP BY CM.CORPORATE_NAME)S GROUP BY S.CORPORATE_NAME ORDER BY S.CORPORATE_NAME "

            SQL = SQL & "SELECT CM.CORPORATE_NAME+' Credit Amount' AS CORPORATE_NAME,SUM(B.REFUND_AMOUNT) AS REFUND_AMOUNT FROM CORPORATE_PAYMENT_DETAIL CPD,CORPORATE_MASTER CM,BILL_STATUS_MASTER B WHERE CM.CORPORATE_CODE=CPD.CORPORATE_CODE AND CPD.RECEIPT_NO=B.RECEIPT_NO AND B.BILL_MODE='REFUND' AND B.REFUND_MODE='PC006' AND B.DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND B.DATE < '" & DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") & "' GROUP BY CM.CORPORATE_NAME ORDER BY CM.CORPORATE_NAME "

            ' Table 11 is one row: card payments not cancelled in the range. With no rows it is
            ' NULL, which reads as "" after ToString.
            SQL = SQL & "SELECT SUM(NET_CREDIT_AMOUNT) AS CREDIT_CARD_PAYMENT FROM CREDIT_CARD_PAYMENT_DETAIL C WHERE C.DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' AND C.RECEIPT_NO NOT IN (SELECT RECEIPT_NO FROM BILL_STATUS_MASTER WHERE BILL_MODE='CANCEL' AND DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND DATE < '" & DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") & "') "
            ' Table 12 is one row: transaction charges on cancelled bills. The condition continues
            ' on the next line.
            SQL = SQL & "SELECT SUM(C.AMOUNT) AS CANCELED_TRANSACTION_CHARGE FROM CASH_DETAIL_MASTER C,CHARGE_TYPE_MASTER CT WHERE C.CHARGE_TYPE_CODE=CT.CODE AND C.BILL_STATUS='CANCEL' "
            SQL = SQL & "AND CT.CHARGE_TYPE='TRANSACTION CHARGE' AND C.DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' "
            ' Table 13 is one row: refunds made in mode 'PC002'.
            SQL = SQL & "SELECT SUM(B.REFUND_AMOUNT) AS CREDIT_PAYMENT_REFUND FROM BILL_STATUS_MASTER B WHERE B.BILL_MODE='REFUND' AND B.REFUND_MODE='PC002' AND B.DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND B.DATE < '" & DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") & "' "

            ' Table 14 is one row that adds two COALESCE-wrapped sums, so it is never NULL. For
            ' example, NULL plus 250 gives 0 + 250 = 250. It covers 'PC002' billing rows and
            ' mixed-payment rows with first mode 'PC002' on invoices whose card receipt was
            ' cancelled.
            SQL = SQL & "SELECT COALESCE((SELECT SUM(AMOUNT) FROM CASH_DETAIL_MASTER WHERE RECEIPT_NO='' AND PAYMENT_MODE='PC002' AND BILL_STATUS='BILLING' AND DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' AND INVOICE_NO IN (SELECT C.INVOICE_NO FROM BILL_STATUS_MASTER B,CREDIT_CARD_PAYMENT_DETAIL C WHERE B.BILL_MODE='CANCEL' AND B.DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND B.DATE < '" & DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") & "' AND B.RECEIPT_NO=C.RECEIPT_NO)),0) "

            SQL = SQL & "+COALESCE((SELECT SUM(C.AMOUNT) FROM CASH_DETAIL_MASTER C,MIX_PAYMENT_MODE_DETAIL M WHERE C.RECEIPT_NO='' AND C.PAYMENT_MODE='PC008' AND C.BILL_STATUS='BILLING' AND C.INVOICE_NO=M.INVOICE_NO AND C.MR_NO=M.MR_NO AND M.FIRST_PAYMENT_MODE='PC002' AND C.DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' AND C.INVOICE_NO IN (SELECT C.INVOICE_NO FROM BILL_STATUS_MASTER B,CREDIT_CARD_PAYMENT_DETAIL C WHERE B.BILL_MODE='CANCEL' AND B.DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND B.DATE < '" & DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") & "' AND B.RECEIPT_NO=C.RECEIPT_NO)),0) AS CREDIT_CARD_PAYMENT "
        End If
        TotalAmount = 0
        RefundAmount = 0
        ' Fill names the sets RECORD, RECORD1 and so on, and the code reads them by index 0 to 14.
        Dim da As New SqlDataAdapter(SQL, ConSNC)
        Dim ds As New DataSet
        Dim TotalBalance As Double = 0
        ' Allows up to 300 seconds for the batch instead of the default 30.
        da.SelectCommand.CommandTimeout = 300
        da.Fill(ds, "RECORD")
        SubsidyAmount = ""
        ' One grid row per charge head: Sr. No., head, amount less subsidy, refund, net. For
        ' example, amount 1000, subsidy 200 and refund 50 give 800, 50 and 750. TotalBalance keeps
        ' the sum of the amounts after subsidy.
        For Each MyDataRow As DataRow In ds.Tables(0).Rows
            I = I + 1
            DataGridView1.Rows.Add(I, MyDataRow.Item(0), MyDataRow.Item(1), "", "")
            TotalBalance = TotalBalance + MyDataRow.Item(1)
            SubsidyAmount = ds.Tables(5).Compute("SUM(SUBSIDY_AMOUNT)", "CHARGE_HEAD='" & MyDataRow.Item(0).ToString.Trim & "'").ToString.Trim
            If SubsidyAmount <> "" Then
                ' Subtracts the string result from the cell through late-bound numeric conversion.
                DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(2).Value -= SubsidyAmount
                TotalBalance -= SubsidyAmount
            End If
            ' Reads the head name back from cell 1 of the row just added and looks up its refund
            ' in table 7.
            SubsidyAmount = ds.Tables(7).Compute("SUM(REFUND_AMOUNT)", "CHARGE_HEAD='" & DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(1).Value.ToString.Trim & "'").ToString.Trim
            If SubsidyAmount <> "" Then
                DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(3).Value = SubsidyAmount
            Else
                ' With no refund, the cell shows "0" and SubsidyAmount becomes "0", so the net
                ' below equals the amount.
                DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(3).Value = "0"
                SubsidyAmount = 0
            End If
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(4).Value = DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(2).Value - SubsidyAmount
        Next
        SubsidyAmount = Nothing
        ' At this point the grid holds only charge-head rows, so these sums cover that section.
        ' The string cell values are converted to Double as they are added.
        For Each MyDataRow As DataGridViewRow In DataGridView1.Rows
            RefundAmount = RefundAmount + MyDataRow.Cells("ColRefundAmount").Value.ToString.Trim
            TotalAmount = TotalAmount + MyDataRow.Cells("ColAmount").Value.ToString.Trim
        Next
        ' Section total: amount after subsidy, refunds, and net.
        DataGridView1.Rows.Add("", "Total Amount : ", TotalBalance, RefundAmount, TotalAmount)

        ' The row style set here is also used when printing, because PrintPage draws each cell
        ' with its inherited font and colour.
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.Font = HeadingFont

        Dim CPCardTransacAmount As Double = 0
        Dim CPCardRefundAmount As Double = 0
        ' One row per corporate from table 9. The refund comes from table 10 by exact name, and 0
        ' is used when there is none. For example, 500 with a refund of 100 gives a net of 400,
        ' which is removed from TotalAmount. The gross and refund totals are kept for the Net
        ' Amount row.
        For Each MyDataRow As DataRow In ds.Tables(9).Rows
            SubsidyAmount = ds.Tables(10).Compute("SUM(REFUND_AMOUNT)", "CORPORATE_NAME='" & MyDataRow.Item("CORPORATE_NAME").ToString.Trim & "'").ToString.Trim
            DataGridView1.Rows.Add("", MyDataRow.Item("CORPORATE_NAME").ToString.Trim, MyDataRow.Item("AMOUNT").ToString.Trim, If(SubsidyAmount = "", 0, SubsidyAmount), MyDataRow.Item("AMOUNT").ToString.Trim - If(SubsidyAmount = "", 0, SubsidyAmount))
            TotalAmount = TotalAmount - (MyDataRow.Item("AMOUNT").ToString.Trim - If(SubsidyAmount = "", 0, SubsidyAmount))
            CPCardTransacAmount = CPCardTransacAmount + MyDataRow.Item("AMOUNT").ToString.Trim
            CPCardRefundAmount = CPCardRefundAmount + If(SubsidyAmount = "", 0, SubsidyAmount)
        Next

        ' Folds table 14 into table 11. An empty value is replaced by table 14, and otherwise the
        ' two are added through late binding, so 300 and "50" become 350.
        If ds.Tables(11).Rows(0).Item(0).ToString.Trim = "" Then ds.Tables(11).Rows(0).Item(0) = ds.Tables(14).Rows(0).Item(0).ToString Else ds.Tables(11).Rows(0).Item(0) += ds.Tables(14).Rows(0).Item(0).ToString
        ' The card row is added only when the merged card value is not "0" or tables 12 or 13 have
        ' a value. In the Old batch, table 11 becomes "0" and tables 12 and 13 are "", so no card
        ' row appears.
        If ds.Tables(11).Rows(0).Item(0).ToString.Trim <> "0" Or ds.Tables(12).Rows(0).Item(0).ToString.Trim <> "" Or ds.Tables(13).Rows(0).Item(0).ToString.Trim <> "" Then
            ' Card row: amount is card payments plus cancelled transaction charges, refund is card
            ' refunds, net is the difference. For example, 350 + 20 = 370, less 70, gives 300.
            DataGridView1.Rows.Add("", "Credit/Debit Card Payment", CDbl(If(ds.Tables(11).Rows(0).Item(0).ToString.Trim = "", 0, ds.Tables(11).Rows(0).Item(0).ToString.Trim)) + CDbl(If(ds.Tables(12).Rows(0).Item(0).ToString.Trim = "", 0, ds.Tables(12).Rows(0).Item(0).ToString.Trim)), If(ds.Tables(13).Rows(0).Item(0).ToString.Trim = "", 0, ds.Tables(13).Rows(0).Item(0).ToString.Trim), CDbl(If(ds.Tables(11).Rows(0).Item(0).ToString.Trim = "", 0, ds.Tables(11).Rows(0).Item(0).ToString.Trim)) + CDbl(If(ds.Tables(12).Rows(0).Item(0).ToString.Trim = "", 0, ds.Tables(12).Rows(0).Item(0).ToString.Trim)) - CDbl(If(ds.Tables(13).Rows(0).Item(0).ToString.Trim = "", 0, ds.Tables(13).Rows(0).Item(0).ToString.Trim)))
            ' Removes the card row's net from TotalAmount, just as the corporate nets were
            ' removed.
            TotalAmount = TotalAmount - DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells("ColAmount").Value.ToString.Trim
            TransactionAmount += CDbl(If(ds.Tables(11).Rows(0).Item(0).ToString.Trim = "", 0, ds.Tables(11).Rows(0).Item(0).ToString.Trim)) + CDbl(If(ds.Tables(12).Rows(0).Item(0).ToString.Trim = "", 0, ds.Tables(12).Rows(0).Item(0).ToString.Trim))
            CardRefundAmount = CardRefundAmount + If(ds.Tables(13).Rows(0).Item(0).ToString.Trim = "", 0, ds.Tables(13).Rows(0).Item(0).ToString.Trim)
        End If

        ' And binds tighter than Or, so the test is: corporate rows exist, or (table 11 is
        ' non-empty and not 0), or table 12 has a value, or table 13 has a value.
        If ds.Tables(9).Rows.Count <> 0 Or ds.Tables(11).Rows(0).Item(0).ToString.Trim <> "" And ds.Tables(11).Rows(0).Item(0).ToString.Trim <> 0 Or ds.Tables(12).Rows(0).Item(0).ToString.Trim <> "" Or ds.Tables(13).Rows(0).Item(0).ToString.Trim <> "" Then
            ' Net row: the section total less corporate and card gross amounts, refunds less their
            ' refunds, and TotalAmount already reduced by their nets.
            DataGridView1.Rows.Add("", "Net Amount:", TotalBalance - CPCardTransacAmount - TransactionAmount, RefundAmount - CPCardRefundAmount - CardRefundAmount, TotalAmount)
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.Font = HeadingFont
        End If
        CPCardTransacAmount = 0
        CPCardRefundAmount = 0
        CardRefundAmount = 0
        TransactionAmount = 0
        ' A blank spacer row and a header row are added as ordinary grid rows, so the operator
        ' section prints with its own heading.
        DataGridView1.Rows.Add("", "", "", "", "")
        DataGridView1.Rows.Add("Sr. No.", "Operator Name", "Receipt Amount", "Refund Amount", "Net Amount")
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.Font = New Font("Calibri", 11, FontStyle.Bold)
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Black
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightCyan
        ' The accumulators and the counter are reused for the operator section.
        TotalBalance = 0
        RefundAmount = 0
        I = 0
        ' One row per operator from table 3. Refund and net start at 0 so operators without
        ' refunds still show numbers. The refund is matched from table 4, the subsidy from table 8
        ' is subtracted, and AMT from table 6 is added.
        For Each MyDataRow As DataRow In ds.Tables(3).Rows
            I = I + 1
            DataGridView1.Rows.Add(I, MyDataRow.Item(0), MyDataRow.Item(1), 0, 0)
            TotalBalance = TotalBalance + MyDataRow.Item(1)
            For Each DRefund As DataRow In ds.Tables(4).Rows
                ' The names are compared with =, so the match must be exact apart from the
                ' comparison rules late binding applies.
                If MyDataRow.Item("OPERATOR_NAME") = DRefund.Item("OPERATOR_NAME") Then
                    DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(3).Value = DRefund.Item("REFUND")
                    RefundAmount = RefundAmount + DRefund.Item("REFUND")
                End If
            Next
            ' The subsidy is looked up by the trimmed operator name and lowers both the cell and
            ' TotalBalance.
            SubsidyAmount = ds.Tables(8).Compute("SUM(SUBSIDY_AMOUNT)", "OPERATOR_NAME='" & MyDataRow.Item(0).ToString.Trim & "'").ToString.Trim
            If SubsidyAmount <> "" Then
                DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(2).Value -= SubsidyAmount
                TotalBalance -= SubsidyAmount
            End If
            For Each DCredit As DataRow In ds.Tables(6).Rows
                If MyDataRow.Item("OPERATOR_NAME") = DCredit.Item("OPERATOR_NAME") Then
                    DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(2).Value += DCredit.Item("AMT")
                    TotalBalance = TotalBalance + DCredit.Item("AMT")
                End If
            Next
            ' Net equals receipt amount minus refund, both read back from the cells after the
            ' changes above.
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(4).Value = DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(2).Value - DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(3).Value
        Next
        ' This is the last grid row, so its net in cell 4 is the amount PrintPage writes out in
        ' words.
        DataGridView1.Rows.Add("", "Total Amount : ", TotalBalance, RefundAmount, TotalBalance - RefundAmount)
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.Font = HeadingFont
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
        TotalBalance = 0
        ' Drops the DataSet and adapter references, and the counters are reset for the next run.
        ds = Nothing
        da = Nothing
        I = 0
        RefundAmount = 0
        TotalAmount = 0
        MDIEHMS.TSSLblWorking.Visible = False
    End Sub
    ''' <summary>
    ''' Copies the chosen printer settings into PrintDocument1 and sets a PrinterPageController
    ''' before Print. Print raises BeginPrint once and then PrintPage for each page.
    ''' </summary>
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.PrintController = New PrinterPageController
            PrintDocument1.Print()
        End If
    End Sub
    Private Sub BtnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrintPreview.Click
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private PageSize As Integer = 1050
    Dim TextFont As New Font("Calibri", 10, FontStyle.Regular)
    Dim HeadingFont As New Font("Calibri", 12, FontStyle.Bold)
    Dim AmtHeadingFont As New Font("Courier New", 12, FontStyle.Bold)
    Dim AmtFont As New Font("Courier New", 10, FontStyle.Regular)
    ''' <summary>
    ''' strformat draws text left-aligned and strformatAmount draws it right-aligned, both centred
    ''' vertically. BeginPrint builds them before the first page.
    ''' </summary>
    Dim strformat, strformatAmount As StringFormat
    ''' <summary>
    ''' The left edge and width of each printed column. They are filled on the first page and reused
    ''' by every later page of the same job.
    ''' </summary>
    Dim arrColumnlefts As New ArrayList
    Dim arrColumnWidths As New ArrayList
    Dim iCellHeight As Integer = 0
    Dim iTotalWidth As Integer = 0
    ''' <summary>
    ''' iRow carries across PrintPage calls, so each page resumes at the first row that did not fit.
    ''' </summary>
    Dim iRow As Integer = 0
    ''' <summary>
    ''' bFirstPage gates the column measuring. bNewPage makes the header row draw at the top of each
    ''' page.
    ''' </summary>
    Dim bFirstPage As Boolean = False
    Dim bNewPage As Boolean = False
    Dim iHeaderHeight As Integer = 0
    Dim ReportTitle As String
    ''' <summary>
    ''' Resets all paging state for each print job, so a second print starts from row 0 with fresh
    ''' column arrays.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        Try
            strformat = New StringFormat()
            strformat.Alignment = StringAlignment.Near
            strformat.LineAlignment = StringAlignment.Center
            strformat.Trimming = StringTrimming.EllipsisCharacter

            strformatAmount = New StringFormat()
            strformatAmount.Alignment = StringAlignment.Far
            strformatAmount.LineAlignment = StringAlignment.Center
            strformatAmount.Trimming = StringTrimming.EllipsisCharacter

            arrColumnlefts.Clear()
            arrColumnWidths.Clear()
            iCellHeight = 0
            iRow = 0
            bFirstPage = True
            bNewPage = True
            iTotalWidth = 0

            'Calculating Total Widths
            For Each dgvGridCol As DataGridViewColumn In DataGridView1.Columns
                iTotalWidth += dgvGridCol.Width
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the heading and then rows until one would pass the bottom limit. Below the last row on
    ''' the page it draws the amount in words and the signature line. HasMorePages then makes the
    ''' framework call this handler again for the rest.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Try
            Dim iLeftMargin As Integer = e.MarginBounds.Left
            Dim iTopMargin As Integer = e.MarginBounds.Top
            Dim bMorePagesToPrint As Boolean = False
            Dim iTmpWidth As Integer = 0

            'Printing HeadMargin
            Y = 50
            X = 250

            ' The heading string is drawn 40 pixels right of X on the first line.
            e.Graphics.DrawString("CITY EYE CARE HOSPITAL", HeadingFont, Brushes.Black, X + 40, Y)
            Y = Y + 35
            e.Graphics.DrawString(ReportTitle, TextFont, Brushes.Black, 100, Y)
            Y = Y + 50
            ' After the two heading lines iTopMargin is 135. The fit test for a page's first row
            ' uses this value before the header block moves iTopMargin to MarginBounds.Top + 20.
            iTopMargin = Y
            '---------------------------------------------------------------------------------
            'For the first page to print set the cell width and header height
            If bFirstPage Then
                For Each GridCol As DataGridViewColumn In Me.DataGridView1.Columns
                    ' Dividing by iTotalWidth and multiplying back keeps each grid width. For
                    ' example, 120 / 600 * 600 = 120, so printed columns match screen widths.
                    iTmpWidth = CInt(Math.Floor(CDbl(CDbl(GridCol.Width) / CDbl(iTotalWidth) * CDbl(iTotalWidth))))
                    ' Each pass overwrites iHeaderHeight, so the height kept is the last column's
                    ' measured header plus 11.
                    iHeaderHeight = CInt(e.Graphics.MeasureString(GridCol.HeaderText, If(GridCol.InheritedStyle.Font, DataGridView1.DefaultCellStyle.Font), iTmpWidth).Height) + 11
                    ' Save width and height of headres
                    arrColumnlefts.Add(iLeftMargin)
                    arrColumnWidths.Add(iTmpWidth)
                    ' The left edges add up from the margin. A margin of 100 and widths of 50 and
                    ' 200 give left edges 100 and 150.
                    iLeftMargin += iTmpWidth
                Next
            End If
            '---------------------------------------------
            'Loop till all the grid rows not get printed
            Do While iRow <= Me.DataGridView1.Rows.Count - 1
                Dim GridRow As DataGridViewRow = Me.DataGridView1.Rows(iRow)
                'Set the cell height
                iCellHeight = GridRow.Height + 5
                Dim iCount As Integer = 0
                'Check whether the current page settings allo more rows to print
                If iTopMargin + iCellHeight >= e.MarginBounds.Height + e.MarginBounds.Top + 20 Then
                    bNewPage = True
                    bFirstPage = False
                    bMorePagesToPrint = True
                    Exit Do
                Else
                    If bNewPage Then
                        'Draw Columns
                        iTopMargin = e.MarginBounds.Top + 20
                        For Each GridCol As DataGridViewColumn In Me.DataGridView1.Columns
                            e.Graphics.FillRectangle(New SolidBrush(Drawing.Color.LightGray), New Rectangle(arrColumnlefts.Item(iCount), iTopMargin, _
                            CInt(arrColumnWidths(iCount)), iHeaderHeight))

                            e.Graphics.DrawRectangle(Pens.Black, New Rectangle(arrColumnlefts.Item(iCount), iTopMargin, _
                            CInt(arrColumnWidths(iCount)), iHeaderHeight))
                            ' The charge-head column header is left-aligned and the others are
                            ' right-aligned.
                            If GridCol.Name = "ColChargeHead" Then
                                e.Graphics.DrawString(GridCol.HeaderText, Me.DataGridView1.ColumnHeadersDefaultCellStyle.Font, _
                                New SolidBrush(If(GridCol.InheritedStyle.ForeColor.IsEmpty, DataGridView1.DefaultCellStyle.ForeColor, GridCol.InheritedStyle.ForeColor)), New RectangleF(CInt(arrColumnlefts(iCount)), iTopMargin, _
                                CInt(arrColumnWidths(iCount)), iHeaderHeight), strformat)
                            Else
                                e.Graphics.DrawString(GridCol.HeaderText, Me.DataGridView1.ColumnHeadersDefaultCellStyle.Font, _
                                New SolidBrush(If(GridCol.InheritedStyle.ForeColor.IsEmpty, DataGridView1.DefaultCellStyle.ForeColor, GridCol.InheritedStyle.ForeColor)), New RectangleF(CInt(arrColumnlefts(iCount)), iTopMargin, _
                                CInt(arrColumnWidths(iCount)), iHeaderHeight), strformatAmount)
                            End If
                            iCount += 1
                        Next
                        bNewPage = False
                        iTopMargin += iHeaderHeight
                    End If
                    iCount = 0
                    'Draw Columns Contents
                    For Each Cel As DataGridViewCell In GridRow.Cells
                        ' Empty cells get no text but still get a border.
                        If Cel.Value.ToString() <> "" Then
                            ' Column 1 text is left-aligned, except the "Total Amount : " label.
                            ' Every other column is right-aligned, which covers amounts and Sr.
                            ' No.
                            If Cel.ColumnIndex <> 1 Or Cel.Value.ToString = "Total Amount : " Then
                                e.Graphics.DrawString(Cel.Value.ToString(), Cel.InheritedStyle.Font, New SolidBrush(Cel.InheritedStyle.ForeColor), _
                           New RectangleF(CInt(arrColumnlefts(iCount)), CType(iTopMargin, Integer), CInt(arrColumnWidths(iCount)), CType(iCellHeight, Integer)), strformatAmount)
                            Else
                                e.Graphics.DrawString(Cel.Value.ToString(), Cel.InheritedStyle.Font, New SolidBrush(Cel.InheritedStyle.ForeColor), _
                            New RectangleF(CInt(arrColumnlefts(iCount)), CType(iTopMargin, Integer), CInt(arrColumnWidths(iCount)), CType(iCellHeight, Integer)), strformat)
                            End If
                        End If
                        'Drawing Cells Borders 
                        e.Graphics.DrawRectangle(Pens.Black, New Rectangle(CInt(arrColumnlefts(iCount)), iTopMargin, _
                           CInt(arrColumnWidths(iCount)), iCellHeight))
                        iCount += 1
                    Next
                End If

                iRow += 1
                ' Moves down one cell height after each row, whether or not the header was drawn
                ' first.
                iTopMargin += iCellHeight
            Loop
            ' Text is placed 15 below the last row drawn on this page. It takes cell 4 of the last
            ' grid row, the operator net total, whichever page is printing.
            Y = iTopMargin + 15
            e.Graphics.DrawString(AmtInWord(DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(4).Value.ToString.Trim), New Font("Calibri", 10, FontStyle.Bold), Brushes.Black, 100, Y)
            Y = Y + 30
            e.Graphics.DrawString("Sign. Cash Collector                             Sign. Authority                                Sign. Cashier                           Sign. Finance Manager", TextFont, Brushes.Black, 75, Y)
            ' HasMorePages follows bMorePagesToPrint, which is true only when a row did not fit.
            If bMorePagesToPrint Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
            End If
        Catch ex As Exception
            ' Errors during a page are shown in a message box and not rethrown.
            MessageBox.Show(ex.Message, "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
