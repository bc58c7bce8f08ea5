''' <summary>
''' Builds a billing or refund report for a date range in a grid, filtered by category and payment
''' mode picked from two combo boxes. Loading fills both combos from one database batch, and the
''' mode list depends on which report radio button is checked, so toggling it reloads them.
''' Generating a report assembles SQL text from the current selections, binds the filter values as
''' parameters, and appends a bold total row whose cell positions must match the columns the query
''' produced. Double-clicking a billing row hands that row's mode, MR number, IPA number and receipt
''' to PaymentModeDetail.
''' </summary>
Public Class BillCategorywiseReport

    Private Sub CategorywiseAdmissionReport_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.WindowState = FormWindowState.Maximized
    End Sub
    Private Sub CategorywiseAdmissionReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' One batch with two SELECTs yields two result tables: Tables(0) holds categories and
        ' Tables(1) holds payment modes. Each list gets an extra 'ALL' row, which the report code
        ' treats as "no filter".
        SQL = "SELECT CATEGORY_CODE,CATEGORY_DESCRIPTION FROM SERVICE_CATEGORY WHERE ADMISSION_ACTIVE='Y' UNION SELECT 'ALL','--- ALL ---' " & _
                "SELECT PAYMODE_CODE,DESCRIPTION FROM MODE_OF_PAYMENT WHERE "
        ' Billing lists modes flagged for bills and refunds list modes flagged for refunds, so
        ' this choice must be re-run whenever the radio button changes.
        If RdbBillingDetail.Checked Then
            SQL = SQL & "BILL_FLAG='Y' "
        Else
            SQL = SQL & "ACTIVE_IN_REFUND='Y' "
        End If
        SQL = SQL & "UNION SELECT 'ALL','--- ALL ---'"

        Dim ADP As New SqlClient.SqlDataAdapter(SQL, ConSNC)
        Dim DS As New DataSet
        ADP.Fill(DS, "RECORD")
        CmbPaymentType.DataSource = DS.Tables(0)
        CmbPaymentType.DisplayMember = "CATEGORY_DESCRIPTION"
        CmbPaymentType.ValueMember = "CATEGORY_CODE"

        CmbPaymentMode.DataSource = DS.Tables(1)
        CmbPaymentMode.DisplayMember = "DESCRIPTION"
        CmbPaymentMode.ValueMember = "PAYMODE_CODE"

        DS = Nothing : ADP = Nothing
    End Sub
    Private Sub BtnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
    Private Sub BtnGenerateReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGenerateReport.Click
        DataGridView1.DataSource = Nothing
        ' Refresh repaints the status strip so the working label shows before the query blocks the
        ' UI thread.
        MDIEHMS.TSSLblWorking.Visible = True
        MDIEHMS.StatusStrip.Refresh()

        Dim FirstQry As String
        Dim SecondQry As String
        Dim TotAmt As Double
        Dim TotSubsidyAmt As Double
        If RdbBillingDetail.Checked Then
            FirstQry = "SELECT P.MR_NO,C.IPA_NO,P.PATIENT_NAME,C.RECEIPT_NO,CONVERT(VARCHAR(11),C.DATE,113) AS DATE,SUM(C.AMOUNT) AS BILL_AMT"
            If CmbPaymentType.SelectedValue.ToString.Trim = "ALL" Then FirstQry = FirstQry & ",S.CATEGORY_DESCRIPTION AS PAYMENT_TYPE "
            FirstQry = FirstQry & ",M.DESCRIPTION AS PAYMENT_MODE"
            ' The first query is padded with blank SUBSIDY and AUTHORITY_NAME columns so that its
            ' column count and order match the second query when both are joined by UNION.
            If CmbPaymentType.SelectedValue.ToString.Trim = "ALL" Or CmbPaymentType.SelectedValue.ToString.Trim = "CATC003" Then
                FirstQry = FirstQry & ",'' AS SUBSIDY,'' AS AUTHORITY_NAME"
            ElseIf CmbPaymentType.SelectedValue.ToString.Trim = "CATC002" Then
                FirstQry = FirstQry & ",'' AS AUTHORITY_NAME"
            End If
            ' The first query covers only category CATC001 and needs no payment-detail or
            ' authority join.
            FirstQry = FirstQry & ",C.BILL_STATUS,O.OPERATOR_NAME AS CASHIER_NAME FROM CASH_DETAIL_MASTER C,PATIENT_REGISTRATION_MASTER P,OPERATOR_MASTER O,SERVICE_CATEGORY S,MODE_OF_PAYMENT M " & _
                        "WHERE C.MR_NO = P.MR_NO And C.USER_CODE = O.OPERATOR_CODE AND C.RECEIPT_NO<>'' AND C.CATEGORY_CODE=S.CATEGORY_CODE AND C.PAYMENT_MODE=M.PAYMODE_CODE AND C.CATEGORY_CODE='CATC001' "
            ' The mode filter is added only when a specific mode is chosen; with 'ALL' every mode
            ' is included.
            If CmbPaymentMode.SelectedValue.ToString.Trim <> "ALL" Then FirstQry = FirstQry & "AND C.PAYMENT_MODE=@PAYMENT_MODE "
            ' BETWEEN includes both ends, and both bounds are midnight dates from the pickers.
            FirstQry = FirstQry & "AND C.DATE BETWEEN @FROM_DATE AND @TO_DATE " & _
                        "GROUP BY P.MR_NO,C.IPA_NO,P.PATIENT_NAME,C.RECEIPT_NO,C.DATE,S.CATEGORY_DESCRIPTION,M.DESCRIPTION,C.BILL_STATUS,O.OPERATOR_NAME "

            SecondQry = "SELECT P.MR_NO,C.IPA_NO,P.PATIENT_NAME,C.RECEIPT_NO,CONVERT(VARCHAR(11),C.DATE,113) AS DATE,SUM(C.AMOUNT) AS BILL_AMT"
            If CmbPaymentType.SelectedValue.ToString.Trim = "ALL" Then SecondQry = SecondQry & ",S.CATEGORY_DESCRIPTION AS PAYMENT_TYPE"
            SecondQry = SecondQry & ",M.DESCRIPTION AS PAYMENT_MODE"
            If CmbPaymentType.SelectedValue.ToString.Trim = "ALL" Or CmbPaymentType.SelectedValue.ToString.Trim = "CATC003" Then
                SecondQry = SecondQry & ",CP.SUBSIDY_AMOUNT AS SUBSIDY,CA.AUTHORITY_NAME"
            ElseIf CmbPaymentType.SelectedValue.ToString.Trim = "CATC002" Then
                SecondQry = SecondQry & ",CA.AUTHORITY_NAME"
            End If
            ' The second query joins CASH_PAYMENT_DETAIL and CASH_AUTHORITY_MASTER, so it returns
            ' only receipts with a payment-detail row whose authority code matches.
            SecondQry = SecondQry & ",C.BILL_STATUS,O.OPERATOR_NAME AS CASHIER_NAME FROM CASH_DETAIL_MASTER C,PATIENT_REGISTRATION_MASTER P,OPERATOR_MASTER O,SERVICE_CATEGORY S,MODE_OF_PAYMENT M,CASH_PAYMENT_DETAIL CP,CASH_AUTHORITY_MASTER CA " & _
                        "WHERE C.MR_NO = P.MR_NO And C.USER_CODE = O.OPERATOR_CODE AND CP.RECEIPT_NO=C.RECEIPT_NO AND CP.AUTHORITY_CODE=CA.CODE AND C.RECEIPT_NO<>'' AND C.CATEGORY_CODE=S.CATEGORY_CODE AND C.PAYMENT_MODE=M.PAYMODE_CODE "
            ' With 'ALL' both subsidised categories are taken here, while CATC001 comes from the
            ' first query through the UNION.
            If CmbPaymentType.SelectedValue.ToString.Trim = "ALL" Then
                SecondQry = SecondQry & "AND C.CATEGORY_CODE IN ('CATC002','CATC003') "
            Else
                SecondQry = SecondQry & "AND C.CATEGORY_CODE=@CATEGORY_CODE "
            End If
            If CmbPaymentMode.SelectedValue.ToString.Trim <> "ALL" Then SecondQry = SecondQry & "AND C.PAYMENT_MODE=@PAYMENT_MODE "
            SecondQry = SecondQry & "AND C.DATE BETWEEN @FROM_DATE AND @TO_DATE " & _
                        "GROUP BY P.MR_NO,C.IPA_NO,P.PATIENT_NAME,C.RECEIPT_NO,C.DATE,S.CATEGORY_DESCRIPTION,M.DESCRIPTION,C.BILL_STATUS,CP.SUBSIDY_AMOUNT,CA.AUTHORITY_NAME,O.OPERATOR_NAME "
            ' 'ALL' unions both queries, CATC001 uses only the first, and CATC002 or CATC003 use
            ' only the second. ORDER BY is added once, at the very end.
            If CmbPaymentType.SelectedValue.ToString.Trim = "ALL" Then
                SQL = FirstQry & "UNION " & SecondQry & "ORDER BY C.RECEIPT_NO"
            ElseIf CmbPaymentType.SelectedValue.ToString.Trim = "CATC001" Then
                SQL = FirstQry & "ORDER BY C.RECEIPT_NO"
            ElseIf CmbPaymentType.SelectedValue.ToString.Trim = "CATC002" Or CmbPaymentType.SelectedValue.ToString.Trim = "CATC003" Then
                SQL = SecondQry & "ORDER BY C.RECEIPT_NO"
            End If
        Else
            SQL = "SELECT P.MR_NO,P.PATIENT_NAME,B.RECEIPT_NO,CONVERT(VARCHAR(11),B.DATE,113) AS REFUND_DATE,B.TOTAL_AMOUNT,B.REFUND_AMOUNT,CH.CHARGE_HEAD AS REFUND_HEAD"
            ' The refund mode column is returned only for 'ALL', since a single chosen mode would
            ' be the same in every row.
            If CmbPaymentMode.SelectedValue.ToString.Trim = "ALL" Then SQL = SQL & ",M.DESCRIPTION AS REFUND_MODE"
            SQL = SQL & ",R.REFUND_CATEGORY,CA.AUTHORITY_NAME AS REFUND_AUTHORITY,O.OPERATOR_NAME AS CASHIER_NAME " & _
                        ",B.REMARK FROM BILL_STATUS_MASTER B,CASH_AUTHORITY_MASTER CA,OPERATOR_MASTER O,PATIENT_REGISTRATION_MASTER P,MODE_OF_PAYMENT M," & _
                        "REFUND_CATEGORY_MASTER R,CHARGE_HEAD_MASTER CH " & _
                        "WHERE B.CASHIER_CODE = O.OPERATOR_CODE And B.REFUND_AUTHORITY_CODE = CA.CODE And P.MR_NO = B.MR_NO AND M.PAYMODE_CODE=B.REFUND_MODE " & _
                        "AND B.REFUND_CATEGORY_CODE=R.CATEGORY_CODE AND CH.CODE=B.REFUND_HEAD_CODE AND B.BILL_MODE='REFUND' " & _
                        "AND B.DATE >= @FROM_DATE AND B.DATE < @TO_DATE "
            If CmbPaymentMode.SelectedValue.ToString.Trim <> "ALL" Then SQL = SQL & "AND B.REFUND_MODE=@PAYMENT_MODE "
            SQL = SQL & "ORDER BY B.DATE,B.RECEIPT_NO"
        End If

        Dim ADP As New SqlClient.SqlDataAdapter(SQL, ConSNC)
        ' Every parameter is added whatever the query text. A parameter the text never references
        ' is simply unused.
        ADP.SelectCommand.Parameters.AddWithValue("@PAYMENT_MODE", CmbPaymentMode.SelectedValue.ToString.Trim)
        ' An empty string is sent when no category is selected.
        ADP.SelectCommand.Parameters.AddWithValue("@CATEGORY_CODE", If(CmbPaymentType.SelectedValue Is Nothing, "", CmbPaymentType.SelectedValue.ToString.Trim))
        ADP.SelectCommand.Parameters.AddWithValue("@FROM_DATE", DTP1.Value.Date)
        If RdbBillingDetail.Checked Then
            ADP.SelectCommand.Parameters.AddWithValue("@TO_DATE", DTP2.Value.Date)
        Else
            ' The refund end date is pushed one day later so that the range also covers refunds
            ' stamped at any time on the chosen last day. For example, To = 5 March gives an upper
            ' bound of 6 March 00:00, left out.
            ADP.SelectCommand.Parameters.AddWithValue("@TO_DATE", DTP2.Value.Date.AddDays(1))
        End If
        Dim DS As New DataSet
        ADP.Fill(DS, "RECORD")
        If RdbBillingDetail.Checked Then
            For Each DRow As DataRow In DS.Tables(0).Rows
                ' The SUBSIDY column exists only for 'ALL' or CATC003. A blank subsidy, such as
                ' the '' placeholder from the first query, counts as zero.
                If CmbPaymentType.SelectedValue.ToString.Trim = "ALL" Or CmbPaymentType.SelectedValue.ToString.Trim = "CATC003" Then TotSubsidyAmt = TotSubsidyAmt + IIf(DRow.Item("SUBSIDY").ToString = "", 0, DRow.Item("SUBSIDY").ToString)
                TotAmt = TotAmt + DRow.Item("BILL_AMT")
            Next
            If CmbPaymentType.SelectedValue.ToString.Trim = "ALL" Then
                ' Rows.Add fills columns by position. Each value's place must therefore match
                ' the column order the query produced for this type, with any mode picked.
                DS.Tables(0).Rows.Add("", "", "", "", "Total : ", TotAmt, "", "", TotSubsidyAmt)
            ElseIf CmbPaymentType.SelectedValue.ToString.Trim = "CATC003" Then
                ' For CATC003 there is no PAYMENT_TYPE column, so position 6 is PAYMENT_MODE and
                ' position 7 is SUBSIDY.
                DS.Tables(0).Rows.Add("", "", "", "", "Total : ", TotAmt, "", TotSubsidyAmt)
            Else
                ' Here PAYMENT_TYPE is absent, so only the date and BILL_AMT positions are filled.
                DS.Tables(0).Rows.Add("", "", "", "", "Total : ", TotAmt)
            End If
        Else
            For Each DRow As DataRow In DS.Tables(0).Rows
                TotAmt = TotAmt + DRow.Item("TOTAL_AMOUNT")
                TotSubsidyAmt = TotSubsidyAmt + DRow.Item("REFUND_AMOUNT")
            Next
            ' The refund columns start MR_NO, PATIENT_NAME, RECEIPT_NO, REFUND_DATE, TOTAL_AMOUNT,
            ' REFUND_AMOUNT, so "Total : " lands under the date and the two sums under their
            ' amounts.
            DS.Tables(0).Rows.Add("", "", "", "Total : ", TotAmt, TotSubsidyAmt)
        End If

        DataGridView1.DataSource = DS.Tables(0)
        ' Styles the grid's last row so the appended total row stands out.
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.Font = New Font("Calibri", 11, FontStyle.Bold)
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Silver
        ' One is subtracted to leave out the total row; for example, 12 data rows plus the total
        ' give 13 rows and a count of 12.
        LblMessage.Text = "Total No. of record is " & DS.Tables(0).Rows.Count - 1

        ' The grid still references the table through DataSource, so clearing these locals does
        ' not empty it.
        DS = Nothing : ADP = Nothing : FirstQry = Nothing : SecondQry = Nothing

        If RdbBillingDetail.Checked Then
            DataGridView1.Columns("BILL_AMT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            If CmbPaymentType.SelectedValue.ToString.Trim = "ALL" Or CmbPaymentType.SelectedValue.ToString.Trim = "CATC003" Then
                DataGridView1.Columns("SUBSIDY").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            ' Rows are coloured by BILL_STATUS: REFUND in blue and CANCEL in red. The total row's
            ' status is null, which becomes an empty string, so it keeps its own styling.
            For Each DGR As DataGridViewRow In DataGridView1.Rows
                If DGR.Cells("BILL_STATUS").Value.ToString.Trim = "REFUND" Then
                    DataGridView1.Rows(DGR.Index).DefaultCellStyle.ForeColor = Color.Blue
                ElseIf DGR.Cells("BILL_STATUS").Value.ToString.Trim = "CANCEL" Then
                    DataGridView1.Rows(DGR.Index).DefaultCellStyle.ForeColor = Color.Red
                End If
            Next
        Else
            DataGridView1.Columns("TOTAL_AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView1.Columns("REFUND_AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End If

        MDIEHMS.TSSLblWorking.Visible = False
    End Sub
    Private Sub RdbBillingDetail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdbBillingDetail.CheckedChanged
        If RdbBillingDetail.Checked Then
            LblDate.Text = "Billing Date:" : LblPaymentType.Visible = True : CmbPaymentType.Visible = True : LblPaymentMode.Text = "Payment Mode:"
        Else
            LblDate.Text = "Refund Date:" : LblPaymentType.Visible = False : CmbPaymentType.Visible = False : LblPaymentMode.Text = "Refund Mode:"
        End If
        ' Reloads both combos, because the mode list query depends on which radio button is
        ' checked.
        CategorywiseAdmissionReport_Load(New Object, New System.EventArgs)
    End Sub
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' Only billing rows carry the PAYMENT_MODE and IPA_NO columns read below; refund rows have
        ' neither.
        If RdbBillingDetail.Checked Then
            Call PaymentModeDetail.GetMixPaymentModeDetail(DataGridView1.CurrentRow.Cells("PAYMENT_MODE").Value.ToString.Trim, DataGridView1.CurrentRow.Cells("MR_NO").Value.ToString.Trim, DataGridView1.CurrentRow.Cells("IPA_NO").Value.ToString.Trim, DataGridView1.CurrentRow.Cells("RECEIPT_NO").Value.ToString.Trim)
        End If
    End Sub
End Class
