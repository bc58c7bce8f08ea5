Imports System.Data.SqlClient
''' <summary>
''' Receipt-wise OPD (registration) collection: the CASH_PAID rows of module MOD1 in the date
''' range, of one operator or all, with their total.
''' </summary>
Public Class OPDCashDetail

    ''' <summary>
    ''' On first show, the operator list is filled with the active operators plus one "ALL" entry,
    ''' sorted together by the displayed name, and "ALL" is selected so that Execute starts with
    ''' every operator.
    ''' </summary>
    Private Sub OPDCashDetail_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.WindowState = FormWindowState.Maximized
        Dim Da As New SqlDataAdapter("SELECT OPERATOR_CODE,OPERATOR_NAME FROM OPERATOR_MASTER WHERE ACTIVE='Y' UNION SELECT 'ALL','--- ALL ---' ORDER BY OPERATOR_NAME", ConSNC)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        CmbOperatorName.DataSource = Dt
        CmbOperatorName.DisplayMember = "OPERATOR_NAME"
        CmbOperatorName.ValueMember = "OPERATOR_CODE"
        CmbOperatorName.SelectedValue = "ALL"
        Da = Nothing
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExecute.Click
        MDIEHMS.TSSLblWorking.Visible = True
        MDIEHMS.StatusStrip.Refresh()
        ' Both date parameters are midnight values of the chosen days, and BETWEEN includes both
        ' ends. The three LEFT JOINs keep a receipt even when its patient, category or operator
        ' row is absent.
        SQL = "SELECT C.RECEIPT_NO,CONVERT(VARCHAR(11),C.DATE,113) AS DATE,C.MR_NO,P.PATIENT_NAME,S.CATEGORY_DESCRIPTION AS CATEGORY," & _
              "C.FEES_PAID AS AMOUNT,O.OPERATOR_NAME FROM CASH_PAID C LEFT JOIN PATIENT_REGISTRATION_MASTER P ON P.MR_NO=C.MR_NO " & _
              "LEFT JOIN SERVICE_CATEGORY S ON S.CATEGORY_CODE=C.CATEGORY_CODE LEFT JOIN OPERATOR_MASTER O ON O.OPERATOR_CODE=C.OPERATOR_CODE " & _
              "WHERE C.MODULE_CODE='MOD1' AND C.DATE BETWEEN @FromDate AND @ToDate "
        ' The operator filter is appended only for a specific operator, but @OPERATOR_CODE is
        ' still added below and is simply not referenced when "ALL" is chosen.
        If CmbOperatorName.SelectedValue.ToString <> "ALL" Then SQL &= "AND C.OPERATOR_CODE=@OPERATOR_CODE "
        SQL &= "ORDER BY C.DATE,C.RECEIPT_NO"
        Dim Da As New SqlDataAdapter(SQL, ConSNC)
        Da.SelectCommand.Parameters.AddWithValue("@FromDate", DTP1.Value.Date)
        Da.SelectCommand.Parameters.AddWithValue("@ToDate", DTP2.Value.Date)
        ' SelectedValue must be set here, because ToString on Nothing throws.
        Da.SelectCommand.Parameters.AddWithValue("@OPERATOR_CODE", CmbOperatorName.SelectedValue.ToString)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        ' A receipt with a null FEES_PAID would make CDbl throw before the grid is bound.
        Dim Total As Double = 0
        For Each DR As DataRow In Dt.Rows
            Total += CDbl(DR("AMOUNT"))
        Next
        Dim TotalRow As DataRow = Dt.NewRow
        ' The count is read before the total row is added, so 12 receipts give "Total : 12
        ' Receipts" in a 13-row table, and an empty range gives "Total : 0 Receipts" with an
        ' amount of 0.
        TotalRow("PATIENT_NAME") = "Total : " & Dt.Rows.Count & " Receipts"
        TotalRow("AMOUNT") = Total
        Dt.Rows.Add(TotalRow)
        DataGridView1.DataSource = Dt
        DataGridView1.Columns("AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Silver
        Da = Nothing
        MDIEHMS.TSSLblWorking.Visible = False
    End Sub

    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        FormName = "OPDCashDetail"
        ' The title uses the combo's displayed text, so choosing ALL shows "--- ALL ---".
        Export("OPD Cash Detail during : " & DTP1.Value.Date & " To : " & DTP2.Value.Date & ", Operator : " & CmbOperatorName.Text)
    End Sub

End Class
