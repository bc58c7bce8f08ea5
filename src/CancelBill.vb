' Looks up a receipt, shows its patient and bill lines along with any refund or earlier
' cancellation, and lets the user cancel the bill by writing a CANCEL status record.
' BtnSubmit_Click runs one batch of six SELECTs and builds the display table, appending total,
' refund and cancel rows tagged in TYPE_CODE. It then enables or disables the cancel controls
' according to the bill's state and date. TSReceiptDetail_Click colours the rows by those tags.
' BtnRefundAmount_Click needs the grid and TxtTotalAmount that a prior submit filled, and
' afterwards reruns submit with MessageFlag cleared. Query text is placed in the shared SQL
' variable before each adapter or ReturnQueryValue call.
Imports System.Data.SqlClient
Public Class CancelBill
    Dim AdpDistrict As SqlDataAdapter
    Dim DSDistrict As New DataSet
    ''' <summary>
    ''' When True, BtnSubmit_Click shows its already-cancelled and already-refunded errors. It is
    ''' set False just before the refresh that follows a cancel, and TSClear_Click sets it back to
    ''' True.
    ''' </summary>
    Dim MessageFlag As Boolean = True
    Private Sub TSEnterReceiptNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSEnterReceiptNo.Click
        TabControl1.SelectedTab = TPStep1
    End Sub
    ''' <summary>
    ''' Disposing the form closes it; FormClosing below does the same.
    ''' </summary>
    Private Sub TSClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSClose.Click
        Me.Dispose()
    End Sub

    Private Sub TxtReceiptNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtReceiptNo.KeyPress
        ' Runs the submit handler when the pressed character's hash code equals 851981; any other
        ' key is typed as usual.
        If e.KeyChar.GetHashCode = 851981 Then Call BtnSubmit_Click(New Object, New EventArgs)
    End Sub

    Private Sub TxtReceiptNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtReceiptNo.KeyUp
        ' Submit is enabled only for text that is not blank after trimming; TextChanged applies
        ' the same rule, so pasted text also updates the button.
        If TxtReceiptNo.Text.Trim = "" Then BtnSubmit.Enabled = False Else BtnSubmit.Enabled = True
    End Sub
    Private Sub BtnSubmit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSubmit.Click
        If TxtReceiptNo.Text.Trim = "" Then Exit Sub
        ' TOP 1 gives a single patient row even when the receipt has several cash lines. DATEDIFF
        ' counts year boundaries crossed, so AGE can be one higher than completed years before the
        ' birthday.
        SQL = "SELECT TOP 1 P.MR_NO,P.PATIENT_NAME,P.NEXT_OF_KIN,DATEDIFF(YEAR,P.DATE_OF_BIRTH,GETDATE()) AS AGE,P.SEX,P.TOWN_CITY AS ADDRESS FROM CASH_DETAIL_MASTER C,PATIENT_REGISTRATION_MASTER P WHERE P.MR_NO=C.MR_NO AND C.RECEIPT_NO=@RECEIPT_NO"
        Dim AdpPatientName As SqlDataAdapter
        Dim DSPatientName As DataSet
        AdpPatientName = New SqlDataAdapter(SQL, ConSNC)
        AdpPatientName.SelectCommand.Parameters.AddWithValue("@RECEIPT_NO", TxtReceiptNo.Text.Trim)
        DSPatientName = New DataSet
        AdpPatientName.Fill(DSPatientName, "RECORD")
        ' An unknown receipt stops here, before any grid or button is changed.
        If DSPatientName.Tables(0).Rows.Count = 0 Then
            MessageBox.Show("Record not founded, invalid receipt no. !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtReceiptNo.Focus()
            Exit Sub
        End If
        DataGridView1.DataSource = DSPatientName.Tables(0)
        DataGridView1.Columns("PATIENT_NAME").Width = 160
        DataGridView1.Columns("NEXT_OF_KIN").Width = 150
        DataGridView1.Columns("AGE").Width = 50
        DataGridView1.Columns("SEX").Width = 50
        DataGridView1.Columns("ADDRESS").Width = 200
        ' Six result sets, read below by index: 0 is bill lines, 1 is refunds newest first, 2 is
        ' cancel records, 3 is CASH_PAID rows for module MOD4, 4 is the receipt's patient if
        ' currently admitted, and 5 is the server's current date. The constant 'BILL' tags each
        ' original line in TYPE_CODE.
        SQL = "SELECT C.MR_NO,C.IPA_NO,CT.CHARGE_TYPE,C.AMOUNT,CONVERT(VARCHAR(10),C.DATE,103) AS DATE,S.CATEGORY_DESCRIPTION AS CATEGORY,M.DESCRIPTION AS PAYMENT_MODE,O.OPERATOR_NAME AS CASHIER_NAME,'BILL' AS TYPE_CODE FROM CASH_DETAIL_MASTER C,CHARGE_TYPE_MASTER CT,SERVICE_CATEGORY S,OPERATOR_MASTER O,MODE_OF_PAYMENT M WHERE C.CHARGE_TYPE_CODE = CT.CODE And C.CATEGORY_CODE = S.CATEGORY_CODE And C.USER_CODE = O.OPERATOR_CODE AND C.PAYMENT_MODE=M.PAYMODE_CODE AND C.RECEIPT_NO=@RECEIPT_NO " & _
         "SELECT B.REFUND_AMOUNT,R.REFUND_CATEGORY,M.DESCRIPTION AS REFUND_MODE,C.AUTHORITY_NAME,B.DATE,B.REMARK,O.OPERATOR_NAME AS CASHIER_NAME FROM BILL_STATUS_MASTER B,REFUND_CATEGORY_MASTER R,CASH_AUTHORITY_MASTER C,OPERATOR_MASTER O,MODE_OF_PAYMENT M  WHERE R.CATEGORY_CODE = B.REFUND_CATEGORY_CODE And B.REFUND_AUTHORITY_CODE = C.CODE AND M.PAYMODE_CODE=B.REFUND_MODE AND O.OPERATOR_CODE=B.CASHIER_CODE AND B.BILL_MODE='REFUND' AND B.RECEIPT_NO=@RECEIPT_NO ORDER BY B.DATE DESC " & _
         "SELECT B.REFUND_AMOUNT,R.REFUND_CATEGORY,C.AUTHORITY_NAME,B.DATE,B.REMARK,O.OPERATOR_NAME AS CASHIER_NAME FROM BILL_STATUS_MASTER B,REFUND_CATEGORY_MASTER R,CASH_AUTHORITY_MASTER C,OPERATOR_MASTER O WHERE R.CATEGORY_CODE = B.REFUND_CATEGORY_CODE And B.REFUND_AUTHORITY_CODE = C.CODE AND O.OPERATOR_CODE=B.CASHIER_CODE AND B.BILL_MODE='CANCEL' AND B.RECEIPT_NO=@RECEIPT_NO " & _
         "SELECT IPA_NO FROM CASH_PAID WHERE MODULE_CODE='MOD4' AND RECEIPT_NO=@RECEIPT_NO " & _
         "SELECT TOP 1 C.MR_NO,C.MODULE_CODE FROM CASH_DETAIL_MASTER C,IP_ADMISSION I WHERE C.MR_NO=I.MR_NO AND I.DISCHARGE_STATUS='ADM' AND C.RECEIPT_NO=@RECEIPT_NO " & _
         "SELECT GETDATE() AS DATE"
        Dim DSBillPrint As New DataSet
        Dim AdpBillPrint As New SqlDataAdapter(SQL, ConSNC)
        AdpBillPrint.SelectCommand.Parameters.AddWithValue("@RECEIPT_NO", TxtReceiptNo.Text.Trim)
        AdpBillPrint.Fill(DSBillPrint, "RECORD")
        Dim Total_Amount As Double = 0
        For Each DR As DataRow In DSBillPrint.Tables(0).Rows
            ' Each amount goes through its trimmed text and back to Double by implicit conversion.
            Total_Amount = Total_Amount + DR.Item("Amount").ToString.Trim
        Next
        ' Only the first line's CATEGORY decides the adjustment: FREE zeroes the total, SUBSIDY
        ' subtracts the subsidy amount, and CORPORATE subtracts it only for a CATC004 row. For
        ' example, lines of 300 and 200 under SUBSIDY with a subsidy of 100 give 400.
        If DSBillPrint.Tables(0).Rows(0).Item("CATEGORY") = "FREE" Then
            Total_Amount = 0
        ElseIf DSBillPrint.Tables(0).Rows(0).Item("CATEGORY") = "SUBSIDY" Then
            SQL = "SELECT SUBSIDY_AMOUNT FROM CASH_PAYMENT_DETAIL WHERE RECEIPT_NO='" & TxtReceiptNo.Text.Trim.Replace("'", "''") & "'"
            Total_Amount = Total_Amount - CDbl(ReturnQueryValue(ConSNC))
        ElseIf DSBillPrint.Tables(0).Rows(0).Item("CATEGORY") = "CORPORATE" Then
            SQL = "SELECT SUBSIDY_AMOUNT FROM CASH_PAYMENT_DETAIL WHERE RECEIPT_NO='" & TxtReceiptNo.Text.Trim.Replace("'", "''") & "' AND CATEGORY_CODE='CATC004'"
            ' SQL is reused to hold the returned value; the empty check lets a receipt without a
            ' CATC004 subsidy row keep its full total.
            SQL = ReturnQueryValue(ConSNC)
            If SQL <> "" Then Total_Amount = Total_Amount - CDbl(SQL)
        End If
        ' Rows are added by position to match the nine columns of the first SELECT, so the label
        ' lands in CHARGE_TYPE, the amount in AMOUNT and the tag in TYPE_CODE. Any change to that
        ' column list must be mirrored in these Add calls.
        DSBillPrint.Tables(0).Rows.Add("", "", "Total Amount :", Total_Amount, "", "", "", "", "BILL TOTAL")
        For Each DR As DataRow In DSBillPrint.Tables(1).Rows
            ' Refund rows reuse bill columns: refund date goes in DATE, category in CATEGORY, mode
            ' in PAYMENT_MODE, and authority, cashier and remark are joined into CASHIER_NAME.
            DSBillPrint.Tables(0).Rows.Add("", "", "Refund Amount :", DR.Item("REFUND_AMOUNT"), DR.Item("DATE"), DR.Item("REFUND_CATEGORY"), DR.Item("REFUND_MODE").ToString.Trim, "Refund Authority : " & DR.Item("AUTHORITY_NAME").ToString.Trim & " | Refund by : " & DR.Item("CASHIER_NAME").ToString.Trim & " | Remark : " & DR.Item("REMARK").ToString.Trim, "REFUND")
            ' Continuing the example, a refund of 150 leaves 250 in TxtTotalAmount, which a cancel
            ' later stores as TOTAL_AMOUNT.
            Total_Amount = Total_Amount - DR.Item("REFUND_AMOUNT")
        Next
        TxtTotalAmount.Text = Total_Amount
        If DSBillPrint.Tables(2).Rows.Count <> 0 Then
            ' Only the first cancel record is shown, with an amount of 0.
            DSBillPrint.Tables(0).Rows.Add("", "", "BILL CANCELD", 0, DSBillPrint.Tables(2).Rows(0).Item("DATE"), DSBillPrint.Tables(2).Rows(0).Item("REFUND_CATEGORY"), "", "Cancel Authority : " & DSBillPrint.Tables(2).Rows(0).Item("AUTHORITY_NAME").ToString.Trim & " | Cancel by : " & DSBillPrint.Tables(2).Rows(0).Item("CASHIER_NAME").ToString.Trim & " | Remark : " & DSBillPrint.Tables(2).Rows(0).Item("REMARK").ToString.Trim, "CANCEL")
        End If
        DataGridView2.DataSource = DSBillPrint.Tables(0)
        ' TYPE_CODE stays in the table so rows can be coloured, but the user does not see it.
        DataGridView2.Columns("TYPE_CODE").Visible = False
        DataGridView2.Columns("AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        TSReceiptDetail.Enabled = True
        TSPrintBill.Enabled = True
        TSRefundDetail.Enabled = True
        TSEnterReceiptNo.Enabled = False
        TSClear.Enabled = True
        ' Switches to the detail tab and colours the rows now that the grid holds data.
        Call TSReceiptDetail_Click(New Object, New EventArgs)
        ' These checks are exclusive in this order: cancelled, then refunded, then discharged. The
        ' discharged case needs a MOD4 CASH_PAID row and no current admission, and unlike the
        ' first two its message ignores MessageFlag.
        If DSBillPrint.Tables(2).Rows.Count <> 0 Then
            If MessageFlag = True Then MessageBox.Show("This bill is already cancel, you can not cancel this bill !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TSRefundDetail.Enabled = False
            GroupBox4.Enabled = False
        ElseIf DSBillPrint.Tables(1).Rows.Count <> 0 Then
            If MessageFlag = True Then MessageBox.Show("This bill is already refunded, you can not cancel this bill !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TSRefundDetail.Enabled = False
            GroupBox4.Enabled = False
        ElseIf DSBillPrint.Tables(3).Rows.Count <> 0 Then
            If DSBillPrint.Tables(4).Rows.Count = 0 Then
                MessageBox.Show("This patient is discharged so you can not cancel this bill !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TSRefundDetail.Enabled = False
                GroupBox4.Enabled = False
            End If
        End If
        ' This check runs regardless of the ones above. The first bill line's day must equal the
        ' server's day, so a bill can only be cancelled on the day it was made, and this message
        ' also ignores MessageFlag.
        If CDate(DSBillPrint.Tables(0).Rows(0).Item("DATE")).Date <> CDate(DSBillPrint.Tables(5).Rows(0).Item("DATE")).Date Then
            MessageBox.Show("This Bill is not today generated, so you can not cancel this bill !", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TSRefundDetail.Enabled = False
            GroupBox4.Enabled = False
        End If
        Total_Amount = 0
        DSBillPrint = Nothing
        AdpBillPrint = Nothing
        ' GroupBox1 stays disabled until TSClear_Click re-enables it.
        GroupBox1.Enabled = False

    End Sub

    Private Sub CancelBill_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub

    Private Sub RefundBill_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only active authorities allowed to refund are listed; the CODE of the selected one
        ' becomes the cancel record's authority code.
        SQL = "SELECT CODE,AUTHORITY_NAME FROM CASH_AUTHORITY_MASTER WHERE ACTIVE='Y' AND REFUND='Y' ORDER BY AUTHORITY_NAME "
        Dim Adp As SqlDataAdapter
        Adp = New SqlDataAdapter(SQL, ConSNC)
        Dim DS As DataSet
        DS = New DataSet
        Adp.Fill(DS, "RECORD")
        CmbRefundAuthority.DataSource = DS.Tables(0)
        CmbRefundAuthority.DisplayMember = "AUTHORITY_NAME"
        CmbRefundAuthority.ValueMember = "CODE"
        Adp = Nothing
        DS = Nothing
    End Sub

    Private Sub RefundBill_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        TxtReceiptNo.Focus()
    End Sub

    Private Sub TSReceiptDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSReceiptDetail.Click
        TabControl1.SelectedTab = TPStep2
        ' Sorting is turned off so the appended total, refund and cancel rows stay after the bill
        ' lines.
        For Each Col As DataGridViewColumn In DataGridView2.Columns
            Col.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        ' Rows are coloured by the TYPE_CODE tag set in BtnSubmit_Click; rows tagged BILL keep the
        ' default colours.
        For Each Row As DataGridViewRow In DataGridView2.Rows
            If Row.Cells("TYPE_CODE").Value.ToString.Trim = "BILL TOTAL" Then
                DataGridView2.Rows(Row.Index).DefaultCellStyle.BackColor = Color.Silver
                DataGridView2.Rows(Row.Index).DefaultCellStyle.ForeColor = Color.Green
            ElseIf Row.Cells("TYPE_CODE").Value.ToString.Trim = "REFUND" Then
                DataGridView2.Rows(Row.Index).DefaultCellStyle.ForeColor = Color.Blue
            ElseIf Row.Cells("TYPE_CODE").Value.ToString.Trim = "CANCEL" Then
                DataGridView2.Rows(Row.Index).DefaultCellStyle.ForeColor = Color.Red
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the form to the receipt-entry step and restores MessageFlag so the next lookup shows
    ''' its warnings.
    ''' </summary>
    Private Sub TSClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSClear.Click
        TSReceiptDetail.Enabled = False
        TSPrintBill.Enabled = False
        TSRefundDetail.Enabled = False
        TSEnterReceiptNo.Enabled = True
        TSClear.Enabled = False
        TxtReceiptNo.Clear()
        BtnSubmit.Enabled = False
        GroupBox1.Enabled = True
        GroupBox4.Enabled = True
        TxtRemark.Clear()
        MessageFlag = True
        TabControl1.SelectedTab = TPStep1
        TxtReceiptNo.Focus()
    End Sub

    Private Sub TSRefundDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSRefundDetail.Click
        TabControl1.SelectedTab = TPStep3
    End Sub

    ''' <summary>
    ''' Cancels the loaded bill. BtnSubmit_Click must have run first, because MR_NO comes from the
    ''' first row of DataGridView1 and TOTAL_AMOUNT comes from TxtTotalAmount.
    ''' </summary>
    Private Sub BtnRefundAmount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefundAmount.Click
        If TxtRemark.Text.Trim = "" Then
            MessageBox.Show("Plz. enter remark about Bill Canceling !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtRemark.Focus()
            Exit Sub
        ElseIf TxtReceiptNo.Text.Trim = "" Then
            MessageBox.Show("Blank receipt no. not allowed !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If MessageBox.Show("You are sure to Cancel this bill", "Cancel ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        ' One batch writes the CANCEL status record, with a zero refund amount and refund category
        ' '4', and marks every CASH_DETAIL_MASTER line of the receipt as CANCEL. That record is
        ' what result set 2 in BtnSubmit_Click finds on the next lookup.
        SQL = "INSERT INTO BILL_STATUS_MASTER(RECEIPT_NO,MR_NO,TOTAL_AMOUNT,REFUND_AMOUNT,REFUND_AUTHORITY_CODE,REFUND_CATEGORY_CODE,REMARK,DATE,CASHIER_CODE,BILL_MODE) VALUES(@RECEIPT_NO,@MR_NO,@TOTAL_AMOUNT,0,@AUTHORITY_CODE,'4',@REMARK,GETDATE(),@CASHIER_CODE,'CANCEL') " & _
         "UPDATE CASH_DETAIL_MASTER SET BILL_STATUS='CANCEL' WHERE RECEIPT_NO=@RECEIPT_NO"
        Dim Cmd As New SqlCommand(SQL, ConSNC)
        Cmd.Parameters.AddWithValue("@RECEIPT_NO", TxtReceiptNo.Text.Trim)
        Cmd.Parameters.AddWithValue("@MR_NO", DataGridView1.Rows(0).Cells("MR_NO").Value.ToString.Trim)
        Cmd.Parameters.AddWithValue("@TOTAL_AMOUNT", CDbl(TxtTotalAmount.Text))
        ' Appending an empty string turns a missing selection into an empty code rather than
        ' Nothing.
        Cmd.Parameters.AddWithValue("@AUTHORITY_CODE", CmbRefundAuthority.SelectedValue & "")
        Cmd.Parameters.AddWithValue("@REMARK", TxtRemark.Text.Trim)
        Cmd.Parameters.AddWithValue("@CASHIER_CODE", USERCODE & "")
        ' The connection is opened here, stays open through the module lookup and the delete, and
        ' is closed afterwards.
        ConSNC.Open()
        Cmd.ExecuteNonQuery()
        SQL = "SELECT TOP 1 MODULE_CODE FROM CASH_DETAIL_MASTER WHERE RECEIPT_NO='" & TxtReceiptNo.Text.Trim.Replace("'", "''") & "'"
        If ReturnQueryValue(ConSNC) = "MOD4" Then
            ' For MOD4 receipts the CASH_PAID rows are removed. Cmd still holds @RECEIPT_NO from
            ' above, so only its text changes.
            SQL = "DELETE FROM CASH_PAID WHERE RECEIPT_NO=@RECEIPT_NO AND MODULE_CODE='MOD4'"
            Cmd.CommandText = SQL
            Cmd.ExecuteNonQuery()
        End If
        ConSNC.Close()
        NewPtsRegistration.UserCollection()
        MessageBox.Show("Congratulation, Bill successfully canceled !", "done", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Clearing MessageFlag before the refresh keeps the already-cancelled error from appearing
        ' for the bill just cancelled; the date and discharge checks still show their messages.
        MessageFlag = False
        Call BtnSubmit_Click(New Object, New EventArgs)
        Call TSReceiptDetail_Click(New Object, New EventArgs)
    End Sub

    Private Sub TxtReceiptNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtReceiptNo.TextChanged
        If TxtReceiptNo.Text.Trim <> "" Then BtnSubmit.Enabled = True Else BtnSubmit.Enabled = False
    End Sub
End Class
