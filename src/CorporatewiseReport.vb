' Builds a corporate payment report for a date range and shows it in a grid, either summed per
' corporate or listed per receipt. Load fills the corporate combo with active corporates plus an
' 'ALL' entry; choosing ALL drops the corporate filter from later queries. The generate handler
' builds SQL in the shared SQL variable, fills a DataSet, adds a totals row in code and styles
' that row. In summary mode the credit and refund result sets are merged in memory by corporate
' name. Export reuses SQL as the report title.
Imports System.Data.SqlClient
Public Class CorporatewiseReport
    Private Sub CategorywiseAdmissionReport_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub CategorywiseAdmissionReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The extra 'ALL' row is unioned in so the combo offers a no-filter choice; its code 'ALL'
        ' is the value the generate handler tests for.
        SQL = "SELECT CORPORATE_CODE,CORPORATE_NAME FROM CORPORATE_MASTER WHERE ACTIVE='Y' 
        UNION ALL
        SELECT 'ALL','--- ALL ---'
        ORDER BY CORPORATE_NAME"
        Dim DA As New SqlDataAdapter(SQL, ConSNC)
        Dim DT As New DataTable
        DA.Fill(DT)
        CmbCorporateName.DataSource = DT
        CmbCorporateName.DisplayMember = "CORPORATE_NAME"
        CmbCorporateName.ValueMember = "CORPORATE_CODE"

        DT = Nothing
        DA = Nothing
    End Sub

    Private Sub BtnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnGenerateReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnGenerateReport.Click
        ' The working label is shown and the strip refreshed so it paints before the query runs on
        ' the UI thread; it is hidden again at the end.
        MDIEHMS.TSSLblWorking.Visible = True
        MDIEHMS.StatusStrip.Refresh()
        Me.DataGridView1.DataSource = Nothing
        If RDBSummaryReport.Checked = True Then
            ' REFUND_CREDIT and NET_CREDIT start as empty strings and are filled in code from the
            ' second result set. SL NO. is cast to text so the totals row can hold an empty string
            ' there. Credit is total less subsidy, e.g. 5000 with 500 subsidy gives 4500.
            SQL = "SELECT CAST(ROW_NUMBER() OVER (ORDER BY C.CORPORATE_NAME) AS VARCHAR) AS 'SL NO.',C.CORPORATE_NAME,SUM(CD.TOTAL_AMOUNT-CD.SUBSIDY_AMOUNT) AS TOTAL_CREDIT,'' AS REFUND_CREDIT,'' AS NET_CREDIT
            FROM CORPORATE_PAYMENT_DETAIL CD,CORPORATE_MASTER C
            WHERE CD.CORPORATE_CODE=C.CORPORATE_CODE
            AND CD.DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' "
            If CmbCorporateName.SelectedValue.ToString.Trim <> "ALL" Then
                SQL = SQL & "AND C.CORPORATE_CODE=@CORPORATE_CODE "
            End If
            ' Cancellations are matched up to, not at, midnight after the end date, so a cancel logged late
            ' on the last day still removes that receipt.
            SQL = SQL & "AND CD.RECEIPT_NO NOT IN 
            (SELECT RECEIPT_NO FROM BILL_STATUS_MASTER WHERE DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND DATE < '" & DTP2.Value.AddDays(1).Date.ToString("MM/dd/yyyy") & "' AND BILL_MODE='CANCEL')
            GROUP BY C.CORPORATE_NAME
            ORDER BY C.CORPORATE_NAME "

            ' This second SELECT is appended to the same batch and becomes Tables(1) of the
            ' DataSet: refunds per corporate, dated by the refund record rather than the payment
            ' date.
            SQL = SQL & "SELECT C.CORPORATE_NAME,SUM(B.REFUND_AMOUNT) AS REFUND_CREDIT
            FROM CORPORATE_PAYMENT_DETAIL CD,CORPORATE_MASTER C,BILL_STATUS_MASTER B
            WHERE CD.CORPORATE_CODE=C.CORPORATE_CODE AND CD.RECEIPT_NO=B.RECEIPT_NO
            AND B.BILL_MODE='REFUND'
            AND B.DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND B.DATE < '" & DTP2.Value.AddDays(1).Date.ToString("MM/dd/yyyy") & "' "
            If CmbCorporateName.SelectedValue.ToString.Trim <> "ALL" Then
                SQL = SQL & "AND C.CORPORATE_CODE=@CORPORATE_CODE "
            End If
            SQL = SQL & "GROUP BY C.CORPORATE_NAME
            ORDER BY C.CORPORATE_NAME"
        Else
            SQL = "SELECT P.MR_NO,CD.IPA_NO,P.PATIENT_NAME,P.SEX,DATEDIFF(YEAR,P.DATE_OF_BIRTH,CD.DATE) AS AGE,
            C.CORPORATE_NAME,CD.INVOICE_NO,CD.RECEIPT_NO,CONVERT(VARCHAR(11),CD.DATE,113) AS DATE,
            S.CATEGORY_DESCRIPTION AS PAYMENT_CATEGORY,CD.TOTAL_AMOUNT,CD.SUBSIDY_AMOUNT,O.OPERATOR_NAME
            FROM CORPORATE_PAYMENT_DETAIL CD,CORPORATE_MASTER C,PATIENT_REGISTRATION_MASTER P,
            SERVICE_CATEGORY S,OPERATOR_MASTER O
            WHERE CD.CORPORATE_CODE=C.CORPORATE_CODE
            AND P.MR_NO=CD.MR_NO AND S.CATEGORY_CODE=CD.CORPORATE_PAYMENT_TYPE_CODE
            AND CD.LOGIN_CODE=O.OPERATOR_CODE
            AND CD.DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "'
            AND CD.RECEIPT_NO NOT IN 
            (SELECT RECEIPT_NO FROM BILL_STATUS_MASTER WHERE DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND DATE < '" & DTP2.Value.AddDays(1).Date.ToString("MM/dd/yyyy") & "' AND BILL_MODE='CANCEL') "
            If CmbCorporateName.SelectedValue.ToString.Trim <> "ALL" Then
                SQL = SQL & "AND C.CORPORATE_CODE=@CORPORATE_CODE "
            End If
            SQL = SQL & "ORDER BY CD.DATE"
        End If

        Dim DA As New SqlDataAdapter(SQL, ConSNC)
        ' The parameter is bound every time, but the SQL text only references it when a corporate
        ' other than ALL is selected.
        DA.SelectCommand.Parameters.AddWithValue("@CORPORATE_CODE", CmbCorporateName.SelectedValue.ToString.Trim)
        Dim DS As New DataSet
        DA.Fill(DS)
        Dim Tot1, Tot2 As Integer
        If RDBSummaryReport.Checked = True Then
            For Each DR As DataRow In DS.Tables(0).Rows
                ' Looks up refunds for this corporate by name, doubling quotes to keep the filter
                ' expression valid. With no refund the result is empty and becomes 0 below. E.g.
                ' credit 4500 and refund 1200 give NET_CREDIT 3300.
                Temp = DS.Tables(1).Compute("SUM(REFUND_CREDIT)", "CORPORATE_NAME='" & DR("CORPORATE_NAME").ToString.Trim.Replace("'", "''") & "'").ToString.Trim
                Temp = IIf(Temp = "", "0", Temp)
                DR("REFUND_CREDIT") = Temp
                DR("NET_CREDIT") = DR("TOTAL_CREDIT") - Temp
                Tot1 += DR("TOTAL_CREDIT")
                Tot2 += DR("REFUND_CREDIT")
            Next
            ' Corporates with refunds in range but no credit rows get their own line with zero
            ' credit and a negative net built as text, e.g. a refund of 300 gives '-300'. Their
            ' refund is still added to Tot2.
            For Each DRR As DataRow In DS.Tables(1).Rows
                If DS.Tables(0).Compute("SUM(TOTAL_CREDIT)", "CORPORATE_NAME='" & DRR("CORPORATE_NAME").ToString.Replace("'", "''") & "'").ToString.Trim = "" Then
                    DS.Tables(0).Rows.Add("", DRR("CORPORATE_NAME").ToString, 0, DRR("REFUND_CREDIT"), "-" & DRR("REFUND_CREDIT"))
                    Tot2 += DRR("REFUND_CREDIT")
                End If
            Next
            ' Totals row. Continuing the examples, Tot1 4500 and Tot2 1500 (1200 + 300) give a net
            ' of 3000.
            DS.Tables(0).Rows.Add("", "Total:", Tot1, Tot2, Tot1 - Tot2)
            Me.DataGridView1.DataSource = DS.Tables(0)
            Me.DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            ' Widths and alignments are set by position, so they follow the column order of the
            ' first SELECT: serial, name, total, refund, net.
            Me.DataGridView1.Columns(0).Width = 80
            Me.DataGridView1.Columns(1).Width = 370
            Me.DataGridView1.Columns(2).Width = 150
            Me.DataGridView1.Columns(3).Width = 150
            Me.DataGridView1.Columns(4).Width = 150
            Me.DataGridView1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Me.DataGridView1.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Me.DataGridView1.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Me.DataGridView1.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Me.LblTotalRecords.Visible = False
        Else
            For Each DR As DataRow In DS.Tables(0).Rows
                Tot1 += DR("TOTAL_AMOUNT")
                Tot2 += DR("SUBSIDY_AMOUNT")
            Next
            ' Totals row with blank cells. AGE is numeric, so 0 is supplied there instead of an
            ' empty string, and the TOTAL: label sits under PAYMENT_CATEGORY.
            DS.Tables(0).Rows.Add("", "", "", "", 0, "", "", "", "", "TOTAL:", Tot1, Tot2, "")
            Me.DataGridView1.DataSource = DS.Tables(0)
            Me.DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            Me.DataGridView1.Columns("TOTAL_AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Me.DataGridView1.Columns("SUBSIDY_AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' One is subtracted so the appended totals row is not counted as a record.
            LblTotalRecords.Text = "Total Records: " & (DataGridView1.RowCount - 1)
            LblTotalRecords.Visible = True
        End If
        ' The last grid row is the totals row added in either branch, so it is highlighted in both
        ' modes.
        Me.DataGridView1.Rows(Me.DataGridView1.Rows.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.DataGridView1.Rows(Me.DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
        Me.DataGridView1.Rows(Me.DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray

        DA = Nothing
        DS = Nothing
        Tot1 = Nothing
        Tot2 = Nothing
        MDIEHMS.TSSLblWorking.Visible = False
    End Sub

    Private Sub BtnExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        ' FormName and SQL are shared values read by Export. Here SQL carries the title text, not
        ' a query.
        FormName = "CorporatewiseReport"
        SQL = "Corporate wise Patient Report, during : " & DTP1.Value.Date & " To : " & DTP2.Value.Date
        Export(SQL)
    End Sub

End Class
