Imports System.Data.SqlClient
''' <summary>
''' Bill detail: the charge rows of CASH_DETAIL_MASTER for one MR number or one receipt, all of
''' them or today's only, with the total of the rows not cancelled.
''' </summary>
Public Class CashDetail

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Grid and total are emptied first, so a blank entry or a failed search never leaves the
    ''' previous result on screen.
    ''' </summary>
    Public Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        DataGridView1.DataSource = Nothing
        LblTotal.Text = ""
        If TxtSearch.Text.Trim = "" Then
            MessageBox.Show("Plz. enter " & If(RdbMrNo.Checked, "MR No.", "Receipt No.") & " !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtSearch.Focus()
            Exit Sub
        End If
        SQL = "SELECT C.RECEIPT_NO,CONVERT(VARCHAR(11),C.DATE,113) AS DATE,C.MR_NO,P.PATIENT_NAME,CT.CHARGE_TYPE,C.AMOUNT,S.CATEGORY_DESCRIPTION AS CATEGORY," & _
              "M.DESCRIPTION AS PAYMENT_MODE,C.BILL_STATUS,O.OPERATOR_NAME AS CASHIER_NAME FROM CASH_DETAIL_MASTER C " & _
              "LEFT JOIN PATIENT_REGISTRATION_MASTER P ON P.MR_NO=C.MR_NO LEFT JOIN CHARGE_TYPE_MASTER CT ON CT.CODE=C.CHARGE_TYPE_CODE " & _
              "LEFT JOIN SERVICE_CATEGORY S ON S.CATEGORY_CODE=C.CATEGORY_CODE LEFT JOIN MODE_OF_PAYMENT M ON M.PAYMODE_CODE=C.PAYMENT_MODE " & _
              "LEFT JOIN OPERATOR_MASTER O ON O.OPERATOR_CODE=C.USER_CODE WHERE "
        ' The radio buttons choose which column the single @SEARCH value is matched against; the
        ' same text box serves both.
        If RdbMrNo.Checked Then SQL &= "C.MR_NO=@SEARCH " Else SQL &= "C.RECEIPT_NO=@SEARCH "
        ' ServerDate.Date is midnight of the server's day, so this keeps only rows whose stored
        ' DATE equals that value exactly.
        If RdbTodayDetail.Checked Then SQL &= "AND C.DATE=@DATE "
        SQL &= "ORDER BY C.DATE,C.RECEIPT_NO"
        Dim Da As New SqlDataAdapter(SQL, ConSNC)
        Da.SelectCommand.Parameters.AddWithValue("@SEARCH", TxtSearch.Text.Trim)
        If RdbTodayDetail.Checked Then Da.SelectCommand.Parameters.AddWithValue("@DATE", ServerDate.Date)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        DataGridView1.DataSource = Dt
        ' The AMOUNT column exists only because the query names C.AMOUNT; the lookup fails if that
        ' column is renamed.
        DataGridView1.Columns("AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Dim Total As Double = 0
        For Each DR As DataRow In Dt.Rows
            ' Cancelled bills are counted in the records but not in the amount: rows of 100, 50
            ' (CANCEL) and 30 show "3 Record(s), Total Amount: Rs. 130". The trim lets a padded
            ' status still match CANCEL.
            If DR("BILL_STATUS").ToString.Trim <> "CANCEL" Then Total += CDbl(DR("AMOUNT"))
        Next
        LblTotal.Text = Dt.Rows.Count & " Record(s),  Total Amount: Rs. " & Total
        Da = Nothing
    End Sub

End Class
