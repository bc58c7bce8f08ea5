' Builds and shows a billing cash detail report in a Crystal Reports viewer for the date range
' picked on the ReportGeneration form. The load routine sends one multi-statement SQL batch whose
' shape depends on AdmBillingReportCode, fills a DataSet, nets subsidies out of the per-receipt
' rows and folds the single-value result sets into totals. The receipt rows become the report's
' data source, while the dates, totals and net amount go in as named report parameters. Result
' sets are read by position, so the order of the SELECTs in the batch is a contract with the code
' that reads them.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Public Class BillingCashDetailReport

    ''' <summary>
    ''' Reads DTP1 and DTP2 from ReportGeneration throughout and closes that form as its last step,
    ''' so every read of the pickers must stay above that Close call.
    ''' </summary>
    Public Sub BillRefundReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim rptdoc As New ReportDocument
        Dim STR2, STR3 As String
        Dim DS As DataSet
        Dim DA As SqlDataAdapter
        If AdmBillingReportCode = "Old" Then
            ' Six result sets in this branch; the empty placeholders keep positions aligned: table
            ' 1 has no rows, so the subsidy loop does nothing, table 2 is a literal '0', and
            ' tables 4 and 5 are aggregates over no rows, each a single NULL row that the code
            ' reads as 0.
            SQL = "select a.reciept_no AS RECEIPT_NO,a.regno AS MR_NO,a.name AS PATIENT_NAME,'' AS NEXT_OF_KIN,a.actual_amount AS REFUND_AMOUNT,c.user_name AS CASHIER_NAME from cashtable a,accounttable b,operator_master_cash c where a.cancel='NO' and a.reciept_date between '" + ReportGeneration.DTP1.Value.Date.ToString("MM/dd/yyyy") + "' AND '" + ReportGeneration.DTP2.Value.Date.ToString("MM/dd/yyyy") + "' and a.account_code=b.account_code and a.user_code=c.user_code order by CONVERT(NUMERIC,a.reciept_no) SELECT '','' WHERE 1<>1 SELECT '0' AS ADM_CHARGE SELECT  SUM(CONVERT(NUMERIC,C.REFOUND_AMOUNT)) as REFUND_AMOUNT FROM CASHTABLE A,ACCOUNTTABLE B,REFOUNDTABLE C WHERE C.REFOUND_DATE Between '" + ReportGeneration.DTP1.Value.Date.ToString("MM/dd/yyyy") + "' AND '" + ReportGeneration.DTP2.Value.Date.ToString("MM/dd/yyyy") + "' AND C.RECIEPT_NO=A.RECIEPT_NO AND A.CANCEL='NO' and A.ACCOUNT_CODE = B.ACCOUNT_CODE SELECT SUM(0) AS AMOUNT WHERE 1<>1 SELECT SUM(0) AS REFUND_CREDIT WHERE 1<>1"
        Else
            ' Table 0: non-cancelled receipts in categories CATC001 and CATC003 with a non-empty
            ' receipt number, summed per receipt, followed by cancelled transaction-charge rows
            ' one by one. UNION drops rows equal in every column, and the ORDER BY sorts the
            ' combined result.
            SQL = "SELECT C.RECEIPT_NO,C.MR_NO,P.PATIENT_NAME,P.NEXT_OF_KIN AS REFUND_AUTHORITY,SUM(C.AMOUNT) AS REFUND_AMOUNT,O.OPERATOR_NAME AS CASHIER_NAME FROM CASH_DETAIL_MASTER C,PATIENT_REGISTRATION_MASTER P,OPERATOR_MASTER O WHERE C.CATEGORY_CODE IN ('CATC001','CATC003') AND P.MR_NO=C.MR_NO AND C.USER_CODE=O.OPERATOR_CODE AND C.DATE BETWEEN '" + ReportGeneration.DTP1.Value.Date.ToString("MM/dd/yyyy") + "' AND '" + ReportGeneration.DTP2.Value.Date.ToString("MM/dd/yyyy") + "' AND C.BILL_STATUS<>'CANCEL' AND C.RECEIPT_NO<>'' GROUP BY C.RECEIPT_NO,C.MR_NO,P.PATIENT_NAME,P.NEXT_OF_KIN,O.OPERATOR_NAME "
            ' Statements are joined by whitespace alone, which SQL Server accepts in a batch; each
            ' fragment ends in a space, and losing one would fuse two statements.
            SQL = SQL + "UNION SELECT C.RECEIPT_NO,C.MR_NO,P.PATIENT_NAME,P.NEXT_OF_KIN AS REFUND_AUTHORITY,C.AMOUNT AS REFUND_AMOUNT,O.OPERATOR_NAME AS CASHIER_NAME FROM CASH_DETAIL_MASTER C,CHARGE_TYPE_MASTER CT,PATIENT_REGISTRATION_MASTER P,OPERATOR_MASTER O WHERE C.CHARGE_TYPE_CODE=CT.CODE AND C.BILL_STATUS='CANCEL' " & _
                  "AND P.MR_NO=C.MR_NO AND C.USER_CODE=O.OPERATOR_CODE AND CT.CHARGE_TYPE='TRANSACTION CHARGE' AND C.DATE BETWEEN '" + ReportGeneration.DTP1.Value.Date.ToString("MM/dd/yyyy") + "' AND '" + ReportGeneration.DTP2.Value.Date.ToString("MM/dd/yyyy") + "' ORDER BY C.RECEIPT_NO "
            ' Some ranges end before DTP2 plus one day and others at DTP2 itself. Each bound decides
            ' which rows count, so change them one at a time, not uniformly. The literals are
            ' month-first and are parsed by the server's date format setting.
            SQL += "SELECT RECEIPT_NO,SUBSIDY_AMOUNT FROM CASH_PAYMENT_DETAIL WHERE CATEGORY_CODE='CATC003' AND DATE BETWEEN '" + ReportGeneration.DTP1.Value.Date.ToString("MM/dd/yyyy") + "' AND '" + ReportGeneration.DTP2.Value.Date.ToString("MM/dd/yyyy") + "' AND RECEIPT_NO NOT IN (SELECT RECEIPT_NO FROM BILL_STATUS_MASTER WHERE BILL_MODE='CANCEL' AND DATE >= '" + ReportGeneration.DTP1.Value.Date.ToString("MM/dd/yyyy") + "' AND DATE < '" + ReportGeneration.DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") + "') "
            ' Table 2 is the admission charge total and table 3 the refund total. An aggregate
            ' without GROUP BY returns one row even when nothing matches, holding NULL, which
            ' reads as empty text; hence the "" tests below.
            SQL += "SELECT SUM(C_AMT) AS ADM_CHARGE FROM IP_ADMISSION WHERE ADMISSION_DATE >= '" + ReportGeneration.DTP1.Value.Date.ToString("MM/dd/yyyy") + "' AND ADMISSION_DATE < '" + ReportGeneration.DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") + "' "
            SQL += "SELECT SUM(REFUND_AMOUNT) AS REFUND_AMOUNT FROM BILL_STATUS_MASTER WHERE BILL_MODE='REFUND' AND DATE >= '" + ReportGeneration.DTP1.Value.Date.ToString("MM/dd/yyyy") + "' AND DATE < '" + ReportGeneration.DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") + "' "
            ' Table 4 is corporate payments net of subsidy, leaving out receipts cancelled in the
            ' range; table 5 is refunds of mode PC006 against corporate receipts.
            SQL += "SELECT SUM(TOTAL_AMOUNT-SUBSIDY_AMOUNT) AS AMOUNT FROM CORPORATE_PAYMENT_DETAIL WHERE DATE BETWEEN '" + ReportGeneration.DTP1.Value.Date.ToString("MM/dd/yyyy") + "' AND '" + ReportGeneration.DTP2.Value.Date.ToString("MM/dd/yyyy") + "' AND RECEIPT_NO NOT IN (SELECT RECEIPT_NO FROM BILL_STATUS_MASTER WHERE BILL_MODE='CANCEL' AND DATE >= '" + ReportGeneration.DTP1.Value.Date.ToString("MM/dd/yyyy") + "' AND DATE < '" + ReportGeneration.DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") + "') "

            SQL += "SELECT SUM(B.REFUND_AMOUNT) AS REFUND_CREDIT FROM CORPORATE_PAYMENT_DETAIL CPD,BILL_STATUS_MASTER B WHERE CPD.RECEIPT_NO=B.RECEIPT_NO AND B.BILL_MODE='REFUND' AND B.REFUND_MODE='PC006' AND B.DATE >= '" + ReportGeneration.DTP1.Value.Date.ToString("MM/dd/yyyy") + "' AND B.DATE < '" + ReportGeneration.DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") + "' "
            ' Tables 6, 7 and 8: net credit card payments excluding receipts cancelled in the
            ' range, cancelled transaction charges (same filter as the second half of table 0),
            ' and refunds of mode PC002.
            SQL += "SELECT SUM(NET_CREDIT_AMOUNT) AS CREDIT_CARD_PAYMENT FROM CREDIT_CARD_PAYMENT_DETAIL C WHERE C.DATE BETWEEN '" + ReportGeneration.DTP1.Value.Date.ToString("MM/dd/yyyy") + "' AND '" + ReportGeneration.DTP2.Value.Date.ToString("MM/dd/yyyy") + "' AND C.RECEIPT_NO NOT IN (SELECT RECEIPT_NO FROM BILL_STATUS_MASTER WHERE BILL_MODE='CANCEL' AND DATE >= '" + ReportGeneration.DTP1.Value.Date.ToString("MM/dd/yyyy") + "' AND DATE < '" + ReportGeneration.DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") + "') "
            SQL += "SELECT SUM(C.AMOUNT) AS CANCELED_TRANSACTION_CHARGE FROM CASH_DETAIL_MASTER C,CHARGE_TYPE_MASTER CT WHERE C.CHARGE_TYPE_CODE=CT.CODE AND C.BILL_STATUS='CANCEL' " & _
                   "AND CT.CHARGE_TYPE='TRANSACTION CHARGE' AND C.DATE BETWEEN '" + ReportGeneration.DTP1.Value.Date.ToString("MM/dd/yyyy") + "' AND '" + ReportGeneration.DTP2.Value.Date.ToString("MM/dd/yyyy") + "' "
            SQL += "SELECT SUM(B.REFUND_AMOUNT) AS CREDIT_PAYMENT_REFUND FROM BILL_STATUS_MASTER B WHERE B.BILL_MODE='REFUND' AND B.DATE >= '" + ReportGeneration.DTP1.Value.Date.ToString("MM/dd/yyyy") + "' AND B.DATE < '" + ReportGeneration.DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") + "' AND B.REFUND_MODE='PC002' "
            ' Table 9: billing rows with no receipt number paid by PC002 directly, or by PC008
            ' with PC002 as first mode, limited to invoices of credit-card receipts cancelled in
            ' the range. Each COALESCE turns an empty sum into 0, so this set always yields a
            ' number.
            SQL += "SELECT COALESCE((SELECT SUM(AMOUNT) FROM CASH_DETAIL_MASTER WHERE RECEIPT_NO='' AND PAYMENT_MODE='PC002' AND BILL_STATUS='BILLING' AND DATE BETWEEN '" + ReportGeneration.DTP1.Value.Date.ToString("MM/dd/yyyy") + "' AND '" + ReportGeneration.DTP2.Value.Date.ToString("MM/dd/yyyy") + "' AND INVOICE_NO IN (SELECT C.INVOICE_NO FROM BILL_STATUS_MASTER B,CREDIT_CARD_PAYMENT_DETAIL C WHERE B.BILL_MODE='CANCEL' AND B.DATE >= '" + ReportGeneration.DTP1.Value.Date.ToString("MM/dd/yyyy") + "' AND B.DATE < '" + ReportGeneration.DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") + "' AND B.RECEIPT_NO=C.RECEIPT_NO)),0) "
            SQL += "+COALESCE((SELECT SUM(C.AMOUNT) " & _
            "FROM CASH_DETAIL_MASTER C,MIX_PAYMENT_MODE_DETAIL M " & _
            "WHERE C.RECEIPT_NO='' AND C.PAYMENT_MODE='PC008' AND C.BILL_STATUS='BILLING' " & _
            "AND C.INVOICE_NO=M.INVOICE_NO AND C.MR_NO=M.MR_NO AND M.FIRST_PAYMENT_MODE='PC002' " & _
            "AND C.DATE BETWEEN '" + ReportGeneration.DTP1.Value.Date.ToString("MM/dd/yyyy") + "' AND '" + ReportGeneration.DTP2.Value.Date.ToString("MM/dd/yyyy") + "' " & _
            "AND C.INVOICE_NO IN (SELECT C.INVOICE_NO FROM BILL_STATUS_MASTER B,CREDIT_CARD_PAYMENT_DETAIL C " & _
            "WHERE B.BILL_MODE='CANCEL' AND B.DATE >= '" + ReportGeneration.DTP1.Value.Date.ToString("MM/dd/yyyy") + "' AND B.DATE < '" + ReportGeneration.DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") + "' " & _
            "AND B.RECEIPT_NO=C.RECEIPT_NO)),0) AS CREDIT_CARD_PAYMENT "
            ' Table 10 repeats the table 9 logic for PC006 and corporate payment receipts.
            SQL += "SELECT COALESCE((SELECT SUM(AMOUNT) FROM CASH_DETAIL_MASTER WHERE RECEIPT_NO='' AND PAYMENT_MODE='PC006' AND BILL_STATUS='BILLING' AND DATE BETWEEN  '" + ReportGeneration.DTP1.Value.Date.ToString("MM/dd/yyyy") + "' AND '" + ReportGeneration.DTP2.Value.Date.ToString("MM/dd/yyyy") + "' AND INVOICE_NO IN (SELECT C.INVOICE_NO FROM BILL_STATUS_MASTER B,CORPORATE_PAYMENT_DETAIL C WHERE B.BILL_MODE='CANCEL' AND B.DATE >= '" + ReportGeneration.DTP1.Value.Date.ToString("MM/dd/yyyy") + "' AND B.DATE < '" + ReportGeneration.DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") + "' AND B.RECEIPT_NO=C.RECEIPT_NO)),0) "
            SQL += "+COALESCE((SELECT SUM(C.AMOUNT) " & _
            "From CASH_DETAIL_MASTER C, MIX_PAYMENT_MODE_DETAIL M " & _
            "Where C.RECEIPT_NO ='' AND C.PAYMENT_MODE='PC008' AND C.BILL_STATUS='BILLING' " & _
            "And C.INVOICE_NO = M.INVOICE_NO And C.MR_NO = M.MR_NO And M.FIRST_PAYMENT_MODE ='PC006' " & _
            "And C.DATE BETWEEN  '" + ReportGeneration.DTP1.Value.Date.ToString("MM/dd/yyyy") + "' AND '" + ReportGeneration.DTP2.Value.Date.ToString("MM/dd/yyyy") + "' " & _
            "AND C.INVOICE_NO IN (SELECT C.INVOICE_NO FROM BILL_STATUS_MASTER B,CORPORATE_PAYMENT_DETAIL C " & _
            "WHERE B.BILL_MODE='CANCEL' AND B.DATE >= '" + ReportGeneration.DTP1.Value.Date.ToString("MM/dd/yyyy") + "' AND B.DATE < '" + ReportGeneration.DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") + "' " & _
            "AND B.RECEIPT_NO=C.RECEIPT_NO)),0) AS AMOUNT "
        End If
        ' SQL and ConSNC are not declared in this class; the adapter runs the whole batch built
        ' above in one call.
        DA = New SqlDataAdapter(SQL, ConSNC)
        DS = New DataSet
        Dim REF_TOTAL As Double = 0
        Dim i, c As Integer
        ' Fill names the first table RECORD and the following ones RECORD1, RECORD2 and so on; the
        ' code below reaches them by index.
        DA.Fill(DS, "RECORD")
        ' For each subsidy row, the first table 0 row with the same receipt number loses that
        ' subsidy, e.g. refund 500 with subsidy 200 becomes 300. Exit For means a receipt
        ' appearing twice in table 0 is reduced only once per subsidy row.
        For i = 0 To DS.Tables(1).Rows.Count - 1
            For c = 0 To DS.Tables(0).Rows.Count - 1
                If DS.Tables(0).Rows(c)("RECEIPT_NO") = DS.Tables(1).Rows(i)("RECEIPT_NO") Then
                    DS.Tables(0).Rows(c)("REFUND_AMOUNT") -= DS.Tables(1).Rows(i)("SUBSIDY_AMOUNT")
                    Exit For
                End If
            Next
        Next
        c = 0 : i = 0
        ' REF_TOTAL sums the subsidy-adjusted amounts, e.g. rows of 300 and 700 give 1000.
        For Each ROW2 As DataRow In DS.Tables(0).Rows
            REF_TOTAL += ROW2("REFUND_AMOUNT")
        Next
        rptdoc = New CRBillDetail()
        ' Only table 0 feeds the report body; every other figure reaches it through the parameters
        ' set below.
        rptdoc.SetDataSource(DS.Tables("RECORD"))
        CrystalReportViewer1.ReportSource = rptdoc
        Dim para, para1, para2, para3, para4, para5, para6, para7 As New ParameterField
        Dim pfields As New ParameterFields
        Dim VA, VA1, VA2, VA3, VA4, val6, VA7 As New ParameterDiscreteValue
        ' These names must match the parameter names defined in the report.
        para.Name = "Date1"
        para1.Name = "Date2"
        para3.Name = "ParTotal"
        para4.Name = "ParAdmCharge"
        para5.Name = "ParRefundAmount"
        para6.Name = "ParNetAmount"
        para7.Name = "CreditAmount"
        VA.Value = ReportGeneration.DTP1.Value.Date
        VA1.Value = ReportGeneration.DTP2.Value.Date
        VA2.Value = REF_TOTAL
        ' No admissions in the range gives NULL, shown as "0".
        If DS.Tables(2).Rows(0).Item("ADM_CHARGE").ToString.Trim = "" Then
            VA3.Value = "0"
        Else
            VA3.Value = DS.Tables(2).Rows(0).Item("ADM_CHARGE").ToString.Trim
        End If
        STR2 = DS.Tables(3).Rows(0).Item("REFUND_AMOUNT").ToString.Trim
        ' Corporate amount minus corporate refund credit, with empty values read as 0; e.g. 1000 −
        ' 100 leaves 900 as text in STR3.
        STR3 = (If(DS.Tables(4).Rows(0).Item("AMOUNT").ToString.Trim = "", 0, DS.Tables(4).Rows(0).Item("AMOUNT").ToString.Trim) - If(DS.Tables(5).Rows(0).Item("REFUND_CREDIT").ToString.Trim = "", 0, DS.Tables(5).Rows(0).Item("REFUND_CREDIT").ToString.Trim))

        ' Adds table 9 into the credit card figure, or takes it alone when that figure is NULL;
        ' the next line adds table 10 as well.
        If DS.Tables(6).Rows(0).Item(0).ToString.Trim = "" Then
            DS.Tables(6).Rows(0).Item(0) = DS.Tables(9).Rows(0).Item(0).ToString
        Else
            DS.Tables(6).Rows(0).Item(0) += DS.Tables(9).Rows(0).Item(0).ToString
        End If
        DS.Tables(6).Rows(0).Item(0) += DS.Tables(10).Rows(0).Item(0).ToString
        ' Adds credit card total plus cancelled transaction charges minus PC002 refunds; e.g. 500
        ' + 50 − 20 = 530, so STR3 goes from 900 to 1430.
        STR3 += (CDbl(If(DS.Tables(6).Rows(0).Item(0).ToString.Trim = "", 0, DS.Tables(6).Rows(0).Item(0).ToString.Trim)) + CDbl(If(DS.Tables(7).Rows(0).Item(0).ToString.Trim = "", 0, DS.Tables(7).Rows(0).Item(0).ToString.Trim)) - CDbl(If(DS.Tables(8).Rows(0).Item(0).ToString.Trim = "", 0, DS.Tables(8).Rows(0).Item(0).ToString.Trim)))
        ' VA4 carries the refund as display text with a leading minus, while STR2 keeps the bare
        ' figure for the net calculation.
        If STR2 = "" Then
            STR2 = "0" : VA4.Value = "- 0"
        Else
            VA4.Value = "- " & DS.Tables(3).Rows(0).Item("REFUND_AMOUNT").ToString.Trim
            STR2 = DS.Tables(3).Rows(0).Item("REFUND_AMOUNT").ToString.Trim
        End If

        val6.Value = "- " & STR3
        ' ParNetAmount = REF_TOTAL + ADM_CHARGE − refund − STR3, e.g. 5000 + 300 − 200 − 1430 =
        ' 3670.
        VA7.Value = (VA2.Value + VA3.Value - STR2 - STR3)
        para.CurrentValues.Add(VA)
        pfields.Add(para)
        para1.CurrentValues.Add(VA1)
        pfields.Add(para1)
        para3.CurrentValues.Add(VA2)
        pfields.Add(para3)
        para4.CurrentValues.Add(VA3)
        pfields.Add(para4)
        para5.CurrentValues.Add(VA4)
        pfields.Add(para5)
        para6.CurrentValues.Add(VA7)
        pfields.Add(para6)
        para7.CurrentValues.Add(val6)
        pfields.Add(para7)
        ' The viewer receives all parameters at once, so the report does not prompt for them.
        CrystalReportViewer1.ParameterFieldInfo = pfields


        REF_TOTAL = 0
        rptdoc = Nothing
        DA = Nothing
        DS = Nothing
        STR2 = Nothing
        ' Closing ReportGeneration here is why all its date values are read earlier.
        ReportGeneration.Close()

    End Sub

    Private Sub BillRefundReport_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Setting Normal first makes the switch to Maximized a real state change, so the window is
        ' resized after it appears.
        WindowState = FormWindowState.Normal
        WindowState = FormWindowState.Maximized
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
