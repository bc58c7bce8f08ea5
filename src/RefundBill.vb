' A Windows form that records a refund against a cash receipt and prints a refund slip.
' BtnSubmit_Click loads the receipt from one of two sources: cashtable when "old receipt" is
' checked, otherwise CASH_DETAIL_MASTER with its patient, refund and cancel rows. It puts the
' receipt total, the amount already refunded and the remaining balance into three text boxes, then
' unlocks or blocks the refund step. BtnRefundAmount_Click checks the inputs and writes the refund
' rows in one transaction, then reloads the receipt. BillSlipPrinting rebuilds the slip from the
' grids and text boxes that BtnSubmit_Click filled, so a receipt must be submitted before saving
' or printing.
Imports System.Data.SqlClient
Imports System.IO

Public Class RefundBill
    Dim AdpDistrict As SqlDataAdapter
    Dim DSDistrict As New DataSet
    ''' <summary>
    ''' Second address line (taluk, district and state) of the patient on the current receipt.
    ''' BtnSubmit_Click sets it from the patient query and BillSlipPrinting prints it under the
    ''' first address line.
    ''' </summary>
    Dim Address1 As String = ""
    ''' <summary>
    ''' Printer target read when the form is shown. BillSlipPrinting writes it into the generated
    ''' batch file as the destination of the "type" redirection.
    ''' </summary>
    Dim BillingReceiptPrinter As String

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
    End Sub
    ''' <summary>
    ''' Toolbar entry that returns the user to the receipt-number tab without clearing anything.
    ''' </summary>
    Private Sub TSEnterReceiptNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSEnterReceiptNo.Click
        TabControl1.SelectedTab = TPStep1
    End Sub

    Private Sub TSClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSClose.Click
        Me.Dispose()
    End Sub

    Private Sub TxtReceiptNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtReceiptNo.KeyPress
        ' Compares the key character's hash code with a fixed value and, on a match, runs the same
        ' lookup as the Submit button with dummy sender and arguments.
        If e.KeyChar.GetHashCode = 851981 Then
            BtnSubmit_Click(New Object, New System.EventArgs)
        End If
    End Sub

    Private Sub TxtReceiptNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtReceiptNo.KeyUp
        ' Keeps Submit disabled while the box is blank or holds only spaces;
        ' TxtReceiptNo_TextChanged applies the same rule when text is pasted or set from code.
        If TxtReceiptNo.Text.Trim = "" Then
            BtnSubmit.Enabled = False
        Else
            BtnSubmit.Enabled = True
        End If
    End Sub

    Private Sub BtnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSubmit.Click
        ' A blank receipt number ends the lookup silently, so calls made from code with an empty
        ' box do nothing.
        If TxtReceiptNo.Text.Trim = "" Then
            Exit Sub
        End If
        ' Old-receipt mode reads the flat cashtable record and only fills the refund tab. The
        ' other branch reads the detailed bill, builds the receipt grid and enables printing.
        If ChkOldReceipt.Checked = True Then
            ' When refunding from an admission, an IPA number is required before any query runs;
            ' it is checked against CASH_PAID further down.
            If ChkRefundfromAdmission.Checked = True And TxtIPANo.Text.Trim = "" Then
                MessageBox.Show("Plz. Enter IPA No. !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtIPANo.Focus()
                Exit Sub
            End If
            ' A single batch of three SELECTs, which Fill returns as tables 0, 1 and 2. Table 0 is
            ' the receipt row, table 1 is one row holding the sum of earlier refunds from
            ' REFOUNDTABLE plus refund rows in BILL_STATUS_MASTER, and table 2 lists every charge
            ' head. ISNULL turns a missing sum into 0, so table 1 always has a row.
            SQL = "SELECT REGNO,NAME,actual_amount,refund,cancel,payment FROM cashtable WHERE reciept_no=@ReceiptNo" _
                & " SELECT ISNULL((SELECT SUM(CAST(REFOUND_AMOUNT AS INT)) FROM REFOUNDTABLE WHERE reciept_no=@ReceiptNo),0)" _
                & "+ISNULL((SELECT SUM(CAST(REFUND_AMOUNT AS DECIMAL(18,2))) FROM BILL_STATUS_MASTER WHERE BILL_MODE='REFUND' AND RECEIPT_NO=@ReceiptNo),0) AS REFUND_AMOUNT" _
                & " SELECT CODE,CHARGE_HEAD FROM CHARGE_HEAD_MASTER"

            Dim da As New SqlDataAdapter(SQL, ConCALLALIO)
            ' The receipt number is passed as a parameter and is used by both refund sums in the
            ' batch.
            da.SelectCommand.Parameters.AddWithValue("@ReceiptNo", TxtReceiptNo.Text.Trim)
            Dim ds As New DataSet
            da.Fill(ds, "RECORD")

            ' No cashtable row means the number is unknown; the form keeps its state and focus
            ' returns to the receipt box.
            If ds.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("Record not founded, invalid receipt no. !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtReceiptNo.Focus()
                Exit Sub
            Else
                'CODE,CHARGE_HEAD FROM CHARGE_HEAD_MASTER
                'Combo Box Refund Head

                CmbRefundHead.DataSource = ds.Tables(2)
                CmbRefundHead.DisplayMember = "CHARGE_HEAD"
                CmbRefundHead.ValueMember = "CODE"

                'Set MR_NO for Control Number
                MR_NO = ds.Tables(0).Rows(0).Item("REGNO").ToString.Trim

                ' Shows the bill holder's name so the cashier can confirm the receipt belongs to
                ' the right person before going on.
                MessageBox.Show("This Bill is the name of : " & ds.Tables(0).Rows(0).Item("NAME").ToString.Trim, "Info:", MessageBoxButtons.OK, MessageBoxIcon.Information)

                TxtTotalReceiptAmount.Text = ds.Tables(0).Rows(0).Item("ACTUAL_AMOUNT").ToString.Trim

                'Refund Amount
                If ds.Tables(1).Rows(0).Item("REFUND_AMOUNT").ToString.Trim = "" Then
                    TxtTotalRefundAmount.Text = 0
                Else
                    TxtTotalRefundAmount.Text = ds.Tables(1).Rows(0).Item("REFUND_AMOUNT").ToString.Trim
                End If

                ' The balance is the receipt amount minus all earlier refunds. For example, a
                ' receipt of 1000 with 300 already refunded gives 700. That balance becomes the
                ' NumericUpDown maximum, so no single refund can exceed it.
                TxtTotalAmount.Text = CDbl(TxtTotalReceiptAmount.Text) - CDbl(TxtTotalRefundAmount.Text)
                NUDRefundAmount.Maximum = CDec(TxtTotalAmount.Text)

                'Enable & Disable ToolMenu
                TSReceiptDetail.Enabled = False
                TSPrintBill.Enabled = False
                TSRefundDetail.Enabled = True
                TSEnterReceiptNo.Enabled = False
                TSClear.Enabled = True

                ' Goes straight to the refund tab. The receipt-detail and print buttons were just
                ' disabled, because this mode builds no detail grid or patient grid for them to
                ' use.
                TabControl1.SelectedTab = TPStep3

                ' Recomputes the refund amount for the selected category against the new balance.
                ' This must follow the Maximum update, or a FULL REFUND value could fall outside
                ' the allowed range.
                CmbRefundCategory_SelectedIndexChanged(New Object, New System.EventArgs)

                'Check Receipt is Canceld
                If ds.Tables(0).Rows(0).Item("CANCEL").ToString.Trim = "YES" Then
                    MessageBox.Show("This bill is already cancel, you can not refund this bill !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TSRefundDetail.Enabled = False
                    TSPrintBill.Enabled = False
                    GroupBox4.Enabled = False
                End If
                'Check IPA No and Receipt
                If ChkRefundfromAdmission.Checked = True Then
                    ' The IPA number is quoted with doubled apostrophes. The query is placed in
                    ' the shared SQL variable that ReturnQueryValue runs on the given connection.
                    SQL = "SELECT MR_NO FROM CASH_PAID WHERE MODULE_CODE='MOD4' AND TRANSACTION_CODE='RECPT' AND IPA_NO='" & TxtIPANo.Text.Trim.Replace("'", "''") & "'"

                    ' An empty result means no admission receipt exists for that IPA number, so
                    ' the refund step is locked in the same way as for a cancelled bill.
                    If ReturnQueryValue(ConCALLALIO).Trim = "" Then
                        MessageBox.Show("Invalid IPA No or it's receipt not generated, Try Again !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        TSRefundDetail.Enabled = False
                        TSPrintBill.Enabled = False
                        GroupBox4.Enabled = False
                    End If
                End If
                ds = Nothing
                da = Nothing

                ' Locks the receipt-entry group so the receipt number cannot change under a loaded
                ' refund; TSClear_Click unlocks it.
                GroupBox1.Enabled = False
            End If

        Else

            ' The first batch returns two tables. Table 0 holds the patient and address parts; TOP
            ' 1 keeps it to one row even though the receipt has several detail lines. Table 1
            ' holds the distinct charge heads billed on this receipt, excluding transaction
            ' charges. The inner joins to taluk, district and state mean a patient missing any of
            ' those codes yields no row, which is reported below as an invalid receipt.
            SQL = "SELECT TOP 1 P.MR_NO,P.PATIENT_NAME,P.NEXT_OF_KIN,DATEDIFF(YEAR,P.DATE_OF_BIRTH,GETDATE()) AS AGE,P.SEX,P.DOOR+','+P.TOWN_CITY AS ADDRESS," _
                & "T.TALUK_NAME+','+DIS.DISTRICT_NAME+','+S.STATE_NAME AS ADDRESS1" _
                & " FROM CASH_DETAIL_MASTER C,PATIENT_REGISTRATION_MASTER P,DISTRICT_MASTER DIS,STATE_MASTER S,TALUK_MASTER T" _
                & " WHERE P.MR_NO=C.MR_NO AND C.RECEIPT_NO=@ReceiptNo AND P.TALUK=T.TALUK_CODE AND P.DISTRICT=DIS.DISTRICT_CODE AND P.STATE=S.STATE_CODE" _
                & " SELECT DISTINCT CH.CODE,CH.CHARGE_HEAD FROM CASH_DETAIL_MASTER CD,CHARGE_TYPE_MASTER CT,CHARGE_HEAD_MASTER CH" _
                & " WHERE CD.CHARGE_TYPE_CODE=CT.CODE AND CT.CHARGE_HEAD_CODE=CH.CODE AND CD.RECEIPT_NO=@ReceiptNo AND CT.CHARGE_TYPE<>'TRANSACTION CHARGE'" _
                & " ORDER BY CH.CHARGE_HEAD"

            Dim da As New SqlDataAdapter(SQL, ConCALLALIO)
            da.SelectCommand.Parameters.AddWithValue("@ReceiptNo", TxtReceiptNo.Text.Trim)
            Dim ds As New DataSet
            da.Fill(ds, "RECORD")

            If ds.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("Record not founded, invalid receipt no. !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtReceiptNo.Focus()
                Exit Sub
            Else
                ' Only heads that actually appear on this receipt can be picked as the refund
                ' head.
                CmbRefundHead.DataSource = ds.Tables(1)
                CmbRefundHead.DisplayMember = "CHARGE_HEAD"
                CmbRefundHead.ValueMember = "CODE"

                ' DataGridView1 keeps the patient row. BtnRefundAmount_Click takes MR_NO from it,
                ' and BillSlipPrinting takes the name, kin, age, sex and address from it.
                DataGridView1.DataSource = ds.Tables(0)
                DataGridView1.Columns("PATIENT_NAME").Width = 160
                DataGridView1.Columns("NEXT_OF_KIN").Width = 150
                DataGridView1.Columns("AGE").Width = 50
                DataGridView1.Columns("SEX").Width = 50
                DataGridView1.Columns("ADDRESS").Width = 200
                Address1 = DataGridView1.Rows(0).Cells("ADDRESS1").Value.ToString.Trim

                ' The second batch returns five tables. Table 0 holds the bill lines, each tagged
                ' TYPE_CODE 'BILL'. Table 1 holds earlier refunds, newest first. Table 2 holds
                ' cancel records. Table 3 holds admission-payment rows in CASH_PAID for this
                ' receipt. Table 4 holds a detail row only if the patient is still admitted
                ' (DISCHARGE_STATUS 'ADM').
                SQL = "SELECT C.MR_NO,C.IPA_NO,CT.CHARGE_TYPE,C.AMOUNT,CONVERT(VARCHAR(10),C.DATE,103) AS DATE,S.CATEGORY_DESCRIPTION AS CATEGORY," _
                    & "M.DESCRIPTION AS PAYMENT_MODE,O.OPERATOR_NAME AS CASHIER_NAME,'BILL' AS TYPE_CODE" _
                    & " FROM CASH_DETAIL_MASTER C,CHARGE_TYPE_MASTER CT,SERVICE_CATEGORY S,OPERATOR_MASTER O,MODE_OF_PAYMENT M" _
                    & " WHERE C.CHARGE_TYPE_CODE = CT.CODE And C.CATEGORY_CODE = S.CATEGORY_CODE And C.USER_CODE = O.OPERATOR_CODE" _
                    & " AND C.PAYMENT_MODE=M.PAYMODE_CODE AND C.RECEIPT_NO=@ReceiptNo AND CT.CHARGE_TYPE<>'TRANSACTION CHARGE'" _
                    & " SELECT B.REFUND_AMOUNT,R.REFUND_CATEGORY,M.DESCRIPTION AS REFUND_MODE,C.AUTHORITY_NAME,B.DATE,B.REMARK,O.OPERATOR_NAME AS CASHIER_NAME" _
                    & " FROM BILL_STATUS_MASTER B,REFUND_CATEGORY_MASTER R,CASH_AUTHORITY_MASTER C,OPERATOR_MASTER O,MODE_OF_PAYMENT M" _
                    & " WHERE R.CATEGORY_CODE = B.REFUND_CATEGORY_CODE And B.REFUND_AUTHORITY_CODE = C.CODE AND M.PAYMODE_CODE=B.REFUND_MODE" _
                    & " AND O.OPERATOR_CODE=B.CASHIER_CODE AND B.BILL_MODE='REFUND' AND B.RECEIPT_NO=@ReceiptNo ORDER BY B.DATE DESC" _
                    & " SELECT B.REFUND_AMOUNT,R.REFUND_CATEGORY,C.AUTHORITY_NAME,B.DATE,B.REMARK,O.OPERATOR_NAME AS CASHIER_NAME" _
                    & " FROM BILL_STATUS_MASTER B,REFUND_CATEGORY_MASTER R,CASH_AUTHORITY_MASTER C,OPERATOR_MASTER O" _
                    & " WHERE R.CATEGORY_CODE = B.REFUND_CATEGORY_CODE And B.REFUND_AUTHORITY_CODE = C.CODE" _
                    & " AND O.OPERATOR_CODE=B.CASHIER_CODE AND B.BILL_MODE='CANCEL' AND B.RECEIPT_NO=@ReceiptNo" _
                    & " SELECT IPA_NO FROM CASH_PAID WHERE MODULE_CODE='MOD4' AND RECEIPT_NO=@ReceiptNo" _
                    & " SELECT TOP 1 C.MR_NO,C.MODULE_CODE FROM CASH_DETAIL_MASTER C,IP_ADMISSION I" _
                    & " WHERE C.MR_NO=I.MR_NO AND I.DISCHARGE_STATUS='ADM' AND C.RECEIPT_NO=@ReceiptNo"

                ' Reuses the same variables for the second query, replacing the first DataSet that
                ' the grids are already bound to.
                ds = New DataSet
                da = New SqlDataAdapter(SQL, ConCALLALIO)
                da.SelectCommand.Parameters.AddWithValue("@ReceiptNo", TxtReceiptNo.Text.Trim)
                da.Fill(ds, "RECORD")

                ' A receipt with patient data but only transaction-charge lines falls here, since
                ' those lines are filtered out.
                If ds.Tables(0).Rows.Count = 0 Then
                    MessageBox.Show("Record not found !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TxtReceiptNo.Focus()
                    Exit Sub
                Else
                    'Bill Total
                    Dim BillTotal As Double = 0
                    For Each row As DataRow In ds.Tables(0).Rows
                        ' With late binding, the trimmed text of each amount is converted to
                        ' Double before adding; a blank amount would fail the conversion.
                        BillTotal += row("Amount").ToString.Trim
                    Next

                    'Bill Totla Check Free / Subsidy
                    If ds.Tables(0).Rows(0).Item("CATEGORY") = "FREE" Then
                        BillTotal = 0
                    ElseIf ds.Tables(0).Rows(0).Item("CATEGORY") = "SUBSIDY" Then
                        SQL = "SELECT SUBSIDY_AMOUNT FROM CASH_PAYMENT_DETAIL WHERE RECEIPT_NO='" & TxtReceiptNo.Text.Trim.Replace("'", "''") & "'"
                        BillTotal = BillTotal - ReturnQueryValue(ConCALLALIO)
                    End If
                    'Bill Total
                    ds.Tables(0).Rows.Add("", "", "Total Amount :", BillTotal, "", "", "", "", "BILL TOTAL")
                    TxtTotalReceiptAmount.Text = BillTotal

                    'Refund Amount Find
                    TxtTotalRefundAmount.Text = 0
                    For Each row As DataRow In ds.Tables(1).Rows
                        ' Each earlier refund becomes a grid row tagged 'REFUND'. The category,
                        ' mode and a combined authority, cashier and remark text are placed in the
                        ' CATEGORY, PAYMENT_MODE and CASHIER_NAME columns.
                        ds.Tables(0).Rows.Add("", "", "Refund Amount :", row("REFUND_AMOUNT"), row("DATE"), row("REFUND_CATEGORY"), row("REFUND_MODE").ToString.Trim, "Refund Authority : " & row("AUTHORITY_NAME").ToString.Trim & " | Refund by : " & row("CASHIER_NAME").ToString.Trim & " | Remark : " & row("REMARK").ToString.Trim, "REFUND")
                        'Final Bill Total
                        BillTotal -= row("REFUND_AMOUNT")
                        'Total Refound Amount
                        TxtTotalRefundAmount.Text += row("REFUND_AMOUNT")
                    Next
                    TxtTotalAmount.Text = BillTotal
                    ' The balance after all refunds caps the next refund amount.
                    NUDRefundAmount.Maximum = BillTotal

                    'Bill Cancel
                    If ds.Tables(2).Rows.Count <> 0 Then
                        ds.Tables(0).Rows.Add("", "", "BILL CANCELD", 0, ds.Tables(2).Rows(0).Item("DATE"), ds.Tables(2).Rows(0).Item("REFUND_CATEGORY"), "", "Cancel Authority : " & ds.Tables(2).Rows(0).Item("AUTHORITY_NAME").ToString.Trim & " | Cancel by : " & ds.Tables(2).Rows(0).Item("CASHIER_NAME").ToString.Trim & " | Remark : " & ds.Tables(2).Rows(0).Item("REMARK").ToString.Trim, "CANCEL")
                    End If

                    DataGridView2.DataSource = ds.Tables(0)


                    ' TYPE_CODE stays in the table for row colouring but is hidden from the user.
                    DataGridView2.Columns("TYPE_CODE").Visible = False
                    DataGridView2.Columns("AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                    'Enable & Disable ToolMenu
                    TSReceiptDetail.Enabled = True
                    TSPrintBill.Enabled = True
                    TSRefundDetail.Enabled = True
                    TSEnterReceiptNo.Enabled = False
                    TSClear.Enabled = True

                    'Show Receipt Detail
                    TSReceiptDetail_Click(New Object, New System.EventArgs)

                    'Check Receipt is Canceld
                    If ds.Tables(2).Rows.Count <> 0 Then
                        MessageBox.Show("This bill is already cancel, you can not refund this bill !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        TSRefundDetail.Enabled = False
                        TSPrintBill.Enabled = False
                        GroupBox4.Enabled = False
                    ElseIf ds.Tables(3).Rows.Count <> 0 Then
                        'patient discharge than no refund allowed
                        If ds.Tables(4).Rows.Count = 0 Then
                            MessageBox.Show("This patient is discharged so you can not refund this bill !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            TSRefundDetail.Enabled = False
                            TSPrintBill.Enabled = False
                            GroupBox4.Enabled = False
                        End If
                    End If

                    ' Sets the refund amount for the current category against the freshly computed
                    ' balance.
                    CmbRefundCategory_SelectedIndexChanged(New Object, New System.EventArgs)

                    'Close and Dispose Resource facility
                    BillTotal = 0
                    ds = Nothing
                    da = Nothing
                    GroupBox1.Enabled = False
                End If
            End If
        End If
    End Sub

    Private Sub RefundBill_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Disposing during FormClosing releases the form so that a fresh instance is used next
        ' time.
        Me.Dispose()
    End Sub

    Private Sub RefundBill_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Load Cash Authority In ComboBox
        SQL = "SELECT CODE,AUTHORITY_NAME FROM CASH_AUTHORITY_MASTER WHERE ACTIVE='Y' AND REFUND='Y' ORDER BY AUTHORITY_NAME" _
            & " SELECT CATEGORY_CODE,REFUND_CATEGORY FROM REFUND_CATEGORY_MASTER WHERE ACTIVE='Y'" _
            & " SELECT PAYMODE_CODE,DESCRIPTION FROM MODE_OF_PAYMENT WHERE ACTIVE_IN_REFUND='Y'"

        Dim da As New SqlDataAdapter(SQL, ConCALLALIO)
        Dim ds As New DataSet
        da.Fill(ds, "RECORD")

        CmbRefundAuthority.DataSource = ds.Tables(0)
        CmbRefundAuthority.DisplayMember = "AUTHORITY_NAME"
        CmbRefundAuthority.ValueMember = "CODE"

        ' The category texts in this table must match the strings tested in
        ' CmbRefundCategory_SelectedIndexChanged exactly, or the amount is neither filled nor
        ' unlocked.
        CmbRefundCategory.DataSource = ds.Tables(1)
        CmbRefundCategory.DisplayMember = "REFUND_CATEGORY"
        CmbRefundCategory.ValueMember = "CATEGORY_CODE"

        CmbRefundMode.DataSource = ds.Tables(2)
        CmbRefundMode.ValueMember = "PAYMODE_CODE"
        CmbRefundMode.DisplayMember = "DESCRIPTION"

        da = Nothing
        ds = Nothing
    End Sub

    Private Sub RefundBill_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' An empty printer setting closes this form and opens the printer settings dialog instead,
        ' so no refund can be printed without a printer target.
        BillingReceiptPrinter = ReturnSoftwareSetting("[BILLING RECEIPT PRINTER]")
        If BillingReceiptPrinter = "" Then
            Me.Close()
            'Printer Settings
            PrinterSettingOption.Dispose()
            PrinterSettingOption.ShowDialog()
        End If

        TxtReceiptNo.Focus()
    End Sub

    ''' <summary>
    ''' Shows the receipt detail tab and colours rows by their hidden TYPE_CODE tag. Sorting is
    ''' turned off so the summary, refund and cancel rows stay below the bill lines;
    ''' BillSlipPrinting also reads row 0 as the first bill line.
    ''' </summary>
    Private Sub TSReceiptDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSReceiptDetail.Click
        TabControl1.SelectedTab = TPStep2

        For Each column As DataGridViewColumn In DataGridView2.Columns
            column.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        For Each row As DataGridViewRow In DataGridView2.Rows
            ' The summary row is grey with green text, refunds are blue, cancellations are red,
            ' and ordinary bill lines keep the default style.
            If row.Cells("TYPE_CODE").Value.ToString.Trim = "BILL TOTAL" Then
                DataGridView2.Rows(row.Index).DefaultCellStyle.BackColor = Color.Silver
                DataGridView2.Rows(row.Index).DefaultCellStyle.ForeColor = Color.Green
            ElseIf row.Cells("TYPE_CODE").Value.ToString.Trim = "REFUND" Then
                DataGridView2.Rows(row.Index).DefaultCellStyle.ForeColor = Color.Blue
            ElseIf row.Cells("TYPE_CODE").Value.ToString.Trim = "CANCEL" Then
                DataGridView2.Rows(row.Index).DefaultCellStyle.ForeColor = Color.Red
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the form to its starting state. Unchecking ChkOldReceipt triggers its handler, which
    ''' also unchecks admission mode, hides the IPA panel and clears the IPA number.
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

        ChkOldReceipt.Checked = False

        TxtRemark.Clear()
        ' Resetting to 0 is within any Maximum, so it cannot fail even after a small balance was
        ' loaded.
        NUDRefundAmount.Value = 0

        TabControl1.SelectedTab = TPStep1
        TxtReceiptNo.Focus()
    End Sub

    Private Sub TSRefundDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSRefundDetail.Click
        ' Re-applies the category rule each time the refund tab is opened, so the amount reflects
        ' the current balance.
        TabControl1.SelectedTab = TPStep3

        CmbRefundCategory_SelectedIndexChanged(New Object, New System.EventArgs)
    End Sub

    Private Sub CmbRefundCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbRefundCategory.SelectedIndexChanged
        ' The amount is locked by default and unlocked only for the "Custom" category, whose text
        ' is matched in mixed case unlike the other two.
        NUDRefundAmount.Enabled = False

        If CmbRefundCategory.Text.Trim = "FULL REFUND" Then
            ' FULL REFUND takes the whole balance, which equals NUDRefundAmount.Maximum, so the
            ' value stays in range.
            NUDRefundAmount.Value = CDec(TxtTotalAmount.Text)
        ElseIf CmbRefundCategory.Text.Trim = "HALF REFUND" Then
            ' Math.Round uses banker's rounding. A balance of 700 gives 350, and 701 (350.5) also
            ' gives 350, while 351 (175.5) gives 176.
            NUDRefundAmount.Value = Math.Round(CDbl(TxtTotalAmount.Text) / 2)
        ElseIf CmbRefundCategory.Text.Trim = "Custom" Then
            NUDRefundAmount.Enabled = True
        End If
    End Sub

    Private Sub BtnRefundAmount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefundAmount.Click
        ' The checks run in order and stop at the first failure: zero balance, zero amount, blank
        ' receipt number, blank remark, then missing refund head.
        If CDbl(TxtTotalAmount.Text.Trim) = 0 Then
            MessageBox.Show("Balance amount Zero/0 is not allowed for refund bill !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf CDbl(NUDRefundAmount.Value.ToString) = 0 Then
            MessageBox.Show("Refund Amount 0/Blank not valid !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
            NUDRefundAmount.Focus()
        ElseIf TxtReceiptNo.Text.Trim = "" Then
            MessageBox.Show("Blank receipt no. not allowed !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf TxtRemark.Text.Trim = "" Then
            MessageBox.Show("Plz. enter remark about refund bill !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtRemark.Focus()
        ElseIf CmbRefundHead.SelectedValue.ToString.Trim = "" Then
            MessageBox.Show("Plz. Select Refund Head !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbRefundHead.Focus()
            Exit Sub
        Else
            'Taking Confirmation
            Dim Ans As DialogResult = MessageBox.Show("You are sure to refund Rs. " & NUDRefundAmount.Value & " only", "Refund ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If Ans = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            Dim SaveSQL As String
            ' The balance and refund amount are written into the SQL text as numbers. Every other
            ' value is passed as a parameter of the same command.
            SaveSQL = "INSERT INTO BILL_STATUS_MASTER(RECEIPT_NO,MR_NO,TOTAL_AMOUNT" _
                & ",REFUND_AMOUNT,REFUND_HEAD_CODE,REFUND_AUTHORITY_CODE,REFUND_CATEGORY_CODE,REMARK,DATE,CASHIER_CODE,BILL_MODE,REFUND_MODE) VALUES(@ReceiptNo,@MRNo"

            SaveSQL += "," & TxtTotalAmount.Text & "," & NUDRefundAmount.Value & ",@RefundHead" _
                & ",@RefundAuthority,@RefundCategory,@Remark" _
                & ",GETDATE(),@UserCode,'REFUND',@RefundMode) "

            ' Only detailed receipts get their CASH_DETAIL_MASTER status set to 'REFUND';
            ' cashtable receipts have no status update.
            If ChkOldReceipt.Checked = False Then
                SaveSQL += "UPDATE CASH_DETAIL_MASTER SET BILL_STATUS='REFUND' WHERE RECEIPT_NO=@ReceiptNo "
            End If

            Dim cmdInsert As New SqlCommand
            Dim tran As SqlTransaction
            cmdInsert.Parameters.AddWithValue("@ReceiptNo", TxtReceiptNo.Text.Trim)
            ' Old receipts take MR_NO from the shared variable set at submit; detailed receipts
            ' take it from the patient grid's first row.
            If ChkOldReceipt.Checked = True Then
                cmdInsert.Parameters.AddWithValue("@MRNo", If(MR_NO, ""))
            Else
                cmdInsert.Parameters.AddWithValue("@MRNo", DataGridView1.Rows(0).Cells("MR_NO").Value.ToString.Trim)
            End If
            cmdInsert.Parameters.AddWithValue("@RefundHead", CmbRefundHead.SelectedValue.ToString)
            ' Convert.ToString turns a missing selection into an empty string instead of failing.
            cmdInsert.Parameters.AddWithValue("@RefundAuthority", Convert.ToString(CmbRefundAuthority.SelectedValue))
            cmdInsert.Parameters.AddWithValue("@RefundCategory", Convert.ToString(CmbRefundCategory.SelectedValue))
            cmdInsert.Parameters.AddWithValue("@Remark", TxtRemark.Text.Trim)
            cmdInsert.Parameters.AddWithValue("@UserCode", USERCODE & "")
            cmdInsert.Parameters.AddWithValue("@RefundMode", CmbRefundMode.SelectedValue.ToString)

            ' The connection is opened by hand here and closed after both Try blocks. The
            ' running-number update and the helper queries below share it before the transaction
            ' starts.
            ConCALLALIO.Open()
            cmdInsert.Connection = ConCALLALIO
            Try
                If ChkOldReceipt.Checked = True Then
                    ' For an admission refund on an old receipt, a new refund number is made by
                    ' incrementing the 'REFUND_NO' counter and reading its prefix plus value. For
                    ' example, prefix "RF" with value 41 becomes 42 and gives "RF42". These
                    ' statements run before BeginTransaction, so they are not part of the rollback
                    ' below.
                    If ChkRefundfromAdmission.Checked = True Then
                        'Generate Invoice No
                        SQL = "UPDATE RUNNING_NUMBER_CONTROL SET CONTROL_VALUE=CONTROL_VALUE+1 WHERE RNCONTROL_CODE='REFUND_NO'"
                        cmdInsert.CommandText = SQL
                        cmdInsert.ExecuteNonQuery()

                        SQL = "SELECT CONTROL_STRING_VALUE+CAST(CONTROL_VALUE AS VARCHAR) FROM RUNNING_NUMBER_CONTROL WHERE RNCONTROL_CODE='REFUND_NO'"
                        cmdInsert.CommandText = SQL
                        Dim RefundNo As String = cmdInsert.ExecuteScalar.ToString.Trim

                        SQL = "SELECT GETDATE()"
                        ' Only the date part of the server time is kept, and it is written as an
                        ' MM/dd/yyyy literal into the CASH_PAID insert.
                        Dim ReceiptDate As Date = CDate(ReturnQueryValue(ConCALLALIO)).Date

                        ' Appends a CASH_PAID row with transaction code 'REFND' to the same batch,
                        ' so it commits or rolls back together with the refund row. This path uses
                        ' a fixed pay mode, while the detailed path below uses the chosen refund
                        ' mode.
                        SaveSQL += "INSERT INTO CASH_PAID(OPERATOR_CODE,MODULE_CODE,MR_NO,IPA_NO,RECEIPT_NO" _
                            & ",FEES_PAID,DATE,TRANSACTION_CODE,CATEGORY_CODE,SYSDATE,OP_IP_FLAG,PAYMODE_CODE,INVOICE_NO) VALUES(@UserCode" _
                            & ",'MOD4',@MRNo,@IPANo,@RefundNo," & NUDRefundAmount.Value _
                            & ",'" & ReceiptDate.Date.ToString("MM/dd/yyyy") & "','REFND','CATC001',GETDATE(),'OP','PC001','RFNDINVOICE') "
                        cmdInsert.Parameters.AddWithValue("@IPANo", TxtIPANo.Text.Trim)
                        cmdInsert.Parameters.AddWithValue("@RefundNo", RefundNo)
                        RefundNo = Nothing
                    End If
                Else
                    ' For detailed receipts, a CASH_PAID row is added only when the receipt
                    ' belongs to module 'MOD4' and already has an admission payment carrying an
                    ' IPA number.
                    SQL = "SELECT MODULE_CODE FROM CASH_DETAIL_MASTER WHERE RECEIPT_NO='" & TxtReceiptNo.Text.Trim.Replace("'", "''") & "'"
                    If ReturnQueryValue(ConCALLALIO) = "MOD4" Then
                        SQL = "SELECT IPA_NO FROM CASH_PAID WHERE MODULE_CODE='MOD4' AND RECEIPT_NO='" & TxtReceiptNo.Text.Trim.Replace("'", "''") & "'"
                        If ReturnQueryValue(ConCALLALIO) <> "" Then
                            'Generate Invoice No
                            SQL = "UPDATE RUNNING_NUMBER_CONTROL SET CONTROL_VALUE=CONTROL_VALUE+1 WHERE RNCONTROL_CODE='REFUND_NO'"
                            cmdInsert.CommandText = SQL
                            cmdInsert.ExecuteNonQuery()

                            SQL = "SELECT CONTROL_STRING_VALUE+CAST(CONTROL_VALUE AS VARCHAR) FROM RUNNING_NUMBER_CONTROL WHERE RNCONTROL_CODE='REFUND_NO'"
                            cmdInsert.CommandText = SQL
                            Dim RefundNo As String = cmdInsert.ExecuteScalar.ToString.Trim

                            'Admited patient have admission charge so insert IPA_NO in cash paid
                            SQL = "SELECT IPA_NO FROM CASH_DETAIL_MASTER WHERE RECEIPT_NO='" & TxtReceiptNo.Text.Trim.Replace("'", "''") & "'"
                            ' The IPA number is read from the receipt's own detail row, not from
                            ' the text box, because the IPA panel is used only in old-receipt
                            ' mode.
                            Dim IPANo As String = ReturnQueryValue(ConCALLALIO)
                            SQL = "SELECT GETDATE()"
                            Dim ReceiptDate As Date = CDate(ReturnQueryValue(ConCALLALIO)).Date

                            SaveSQL += "INSERT INTO CASH_PAID(OPERATOR_CODE,MODULE_CODE,MR_NO,IPA_NO,RECEIPT_NO" _
                                & ",FEES_PAID,DATE,TRANSACTION_CODE,CATEGORY_CODE,SYSDATE,OP_IP_FLAG,PAYMODE_CODE,INVOICE_NO) VALUES(@UserCode" _
                                & ",'MOD4',@MRNo,@IPANo,@RefundNo," & NUDRefundAmount.Value _
                                & ",'" & ReceiptDate.Date.ToString("MM/dd/yyyy") & "','REFND','CATC001',GETDATE(),'OP',@RefundMode,'RFNDINVOICE') "
                            cmdInsert.Parameters.AddWithValue("@IPANo", If(IPANo, ""))
                            cmdInsert.Parameters.AddWithValue("@RefundNo", RefundNo)
                            IPANo = Nothing
                            RefundNo = Nothing
                        End If
                    End If
                End If

                ' Only the combined SaveSQL batch runs inside the transaction, as one
                ' ExecuteNonQuery.
                tran = ConCALLALIO.BeginTransaction()
                cmdInsert.Transaction = tran
                cmdInsert.CommandText = SaveSQL
                ' Tracks whether the commit happened. An exception after it, for example while
                ' refreshing the screen, is reported as a warning rather than rolled back.
                Dim Committed As Boolean = False
                Try
                    cmdInsert.ExecuteNonQuery()

                    tran.Commit()
                    Committed = True

                    'User Last Receipt No.
                    NewPtsRegistration.UserCollection()

                    MessageBox.Show("Congratulation, Refund successfully completed !", "done", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    If ChkOldReceipt.Checked = True Then
                        ' Old receipts have no detail grid to refresh, so the form is cleared.
                        ' Detailed receipts are reloaded so the new refund appears and the balance
                        ' drops.
                        TSClear_Click(New Object, New System.EventArgs)
                    Else
                        BtnSubmit_Click(New Object, New System.EventArgs)
                        TSReceiptDetail_Click(New Object, New System.EventArgs)
                    End If

                Catch ex As Exception
                    If Not Committed Then
                        tran.Rollback()
                        MessageBox.Show("Record Saving failed ! " & ex.Message, "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        MessageBox.Show("Refund saved, but the screen could not be refreshed ! " & ex.Message, "Warning:", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                End Try
            Catch ex As Exception
                ' Catches failures before the transaction starts, such as the refund-number
                ' queries. The connection is still closed after this block.
                MessageBox.Show("Record Saving failed ! " & ex.Message, "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            ConCALLALIO.Close()

            SaveSQL = Nothing
            tran = Nothing
            cmdInsert = Nothing

        End If
    End Sub

    Private Sub TxtReceiptNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtReceiptNo.TextChanged
        If TxtReceiptNo.Text.Trim <> "" Then
            BtnSubmit.Enabled = True
        Else
            BtnSubmit.Enabled = False
        End If
    End Sub

    Private Sub TSPrintBill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSPrintBill.Click
        ' Printing needs a receipt already loaded in detailed mode, because BillSlipPrinting reads
        ' both grids and the total text boxes.
        Dim Ans As DialogResult = MessageBox.Show("You r sure to Print Bill ?", "Print Bill ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If Ans = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        BillSlipPrinting()

        ' Clears the form after printing, so each printed slip ends the work on that receipt.
        TSClear_Click(New Object, New System.EventArgs)
    End Sub

    Sub BillSlipPrinting()
        ' Width of the amount column. Each amount is left-padded to 7 characters, so "250.00" (6
        ' characters) gets one leading space.
        Dim PrintFormat As Short = 7
        Dim FoderLocation As String = ""
        Dim FileName As String = ""
        ' Four tables: the slip folder, the slip file name, the subsidy or free authority for this
        ' receipt, and the receipt's system time and payment mode.
        SQL = "SELECT CONTROL_VALUE FROM FRONT_END_CONTROL_PARAMETERS WHERE FEPCONTROL_CODE='ABPSD'" _
            & " SELECT CONTROL_VALUE FROM FRONT_END_CONTROL_PARAMETERS WHERE FEPCONTROL_CODE='BFN'" _
            & " SELECT C.SUBSIDY_AMOUNT,A.AUTHORITY_NAME FROM CASH_PAYMENT_DETAIL C,CASH_AUTHORITY_MASTER A WHERE C.AUTHORITY_CODE=A.CODE AND C.RECEIPT_NO=@ReceiptNo" _
            & " SELECT TOP 1 SYS_DATE,PAYMENT_MODE FROM CASH_DETAIL_MASTER WHERE RECEIPT_NO=@ReceiptNo"

        Using da As New SqlDataAdapter(SQL, ConCALLALIO)
            da.SelectCommand.Parameters.AddWithValue("@ReceiptNo", TxtReceiptNo.Text.Trim)
            Using ds As New DataSet
                da.Fill(ds, "RECORD")
                If ds.Tables(0).Rows.Count <> 0 Then
                    FoderLocation = ds.Tables(0).Rows(0).Item(0).ToString.Trim
                End If
                If ds.Tables(1).Rows.Count <> 0 Then
                    FileName = ds.Tables(1).Rows(0).Item(0).ToString.Trim
                End If
                Dim fn As FileStream = Nothing
                Dim p As StreamWriter = Nothing
                Try
                    ' The folder and file name are joined with no separator, so the stored folder
                    ' value has to end with a path separator.
                    My.Computer.FileSystem.CreateDirectory(FoderLocation)

                    'Program For Printing
                    fn = New FileStream(FoderLocation & FileName & ".txt", FileMode.Create, FileAccess.Write)
                    p = New StreamWriter(fn)
                    p.WriteLine()
                    p.WriteLine(Space(40) & "REFUND")
                    p.WriteLine()
                    p.WriteLine()

                    'Receipt No Printing
                    Dim ReceiptLine As String = Space(8) & TxtReceiptNo.Text.Trim
                    ' Pads the line so the bill date starts at column 36. For example, an 8-space
                    ' indent plus "R123" is 12 characters and needs 23 spaces. A receipt number
                    ' longer than 27 characters makes the count negative, and Space then throws,
                    ' which the Catch below reports.
                    ReceiptLine += Space(35 - ReceiptLine.Length) & DataGridView2.Rows(0).Cells("DATE").Value.ToString.Trim
                    p.WriteLine(ReceiptLine)
                    'Receipt Time Printing
                    p.WriteLine(Space(35) & CDate(ds.Tables(3).Rows(0).Item("SYS_DATE")).ToShortTimeString)

                    'MR No 
                    p.WriteLine(Space(8) & DataGridView1.Rows(0).Cells("MR_NO").Value.ToString.Trim)
                    p.WriteLine()
                    ' The patient name is wrapped in a Chr(27) control pair before the next-of-kin
                    ' text; the same pairs surround every printed amount.
                    Dim ReceiptBodyL1 As String = Space(8) & Chr(27) & "E" & DataGridView1.Rows(0).Cells("PATIENT_NAME").Value.ToString.Trim & Chr(27) & "F " & DataGridView1.Rows(0).Cells("NEXT_OF_KIN").Value.ToString.Trim
                    p.WriteLine(ReceiptBodyL1)
                    Dim ReceiptBodyL2 As String = Space(8) & DataGridView1.Rows(0).Cells("Age").Value.ToString.Trim & "-" & DataGridView1.Rows(0).Cells("Sex").Value.ToString.Trim
                    p.WriteLine(ReceiptBodyL2)

                    p.WriteLine(Space(8) & DataGridView1.Rows(0).Cells("Address").Value.ToString.Trim)
                    p.WriteLine(Space(8) & Address1)
                    p.WriteLine()

                    p.WriteLine()
                    p.WriteLine()

                    ' Counts the lines already used by the header. FREE receipts get one extra
                    ' footer line and SUBSIDY receipts two, so the blank-line filler below can
                    ' reserve room for them.
                    Dim NoOfLineUsed As Short = 25
                    If DataGridView2.Rows(0).Cells("CATEGORY").Value.ToString.Trim = "FREE" Then
                        NoOfLineUsed += 1
                    ElseIf DataGridView2.Rows(0).Cells("CATEGORY").Value.ToString.Trim = "SUBSIDY" Then
                        NoOfLineUsed += 2
                    End If

                    'Make a query to take all column name of detail_description_master
                    SQL = "SELECT COLUMN_NAME,AMOUNT_COLUMN_NAME,COLUMN_TYPE FROM ROOM_TYPE_AND_SURGERY_DESCRIPTION_MASTER WHERE ACTIVE='Y' ORDER BY COLUMN_TYPE,COLUMN_NAME"
                    Dim daRoom As New SqlDataAdapter(SQL, ConCALLALIO)
                    Dim dsRoom As New DataSet

                    daRoom.Fill(dsRoom, "ROOM_DETAIL")

                    ' Builds the CHARGE_DESCRIPTION select from the active "SURGERY DESCRIPTION"
                    ' column pairs. For example, a row with A and A_AMT gives "SELECT
                    ' CODE,PACKAGE_AMOUNT,A,A_AMT FROM CHARGE_DESCRIPTION WHERE ACTIVE='Y'".
                    SQL = "SELECT CODE,PACKAGE_AMOUNT"
                    'Check Row Type Description or charge
                    For Each row As DataRow In dsRoom.Tables(0).Rows
                        If row("COLUMN_TYPE") = "SURGERY DESCRIPTION" Then
                            SQL += "," & row("COLUMN_NAME") & "," & row("AMOUNT_COLUMN_NAME")
                        End If
                    Next

                    SQL += " FROM CHARGE_DESCRIPTION WHERE ACTIVE='Y'"

                    Dim daCharge As New SqlDataAdapter(SQL, ConCALLALIO)
                    Dim dsCharge As New DataSet

                    daCharge.Fill(dsCharge, "CHARGE_DESCRIPTION")

                    'Make query to take Charge Head,Charge Description and amount
                    SQL = "SELECT CT.CODE,CT.CHARGE_TYPE,C.AMOUNT,CT.DESCRIPTION_AVAILABLE,CT.MULTIPLY FROM CASH_DETAIL_MASTER C,CHARGE_TYPE_MASTER CT WHERE C.CHARGE_TYPE_CODE=CT.CODE AND C.RECEIPT_NO=@ReceiptNo"

                    Using da1 As New SqlDataAdapter(SQL, ConCALLALIO)
                        da1.SelectCommand.Parameters.AddWithValue("@ReceiptNo", TxtReceiptNo.Text.Trim)
                        Using ds1 As New DataSet
                            da1.Fill(ds1, "RECORD")

                            Dim ChargeTypeCode As String

                            ' Each billed charge is printed in one of three ways. MULTIPLY 'Y'
                            ' prints its OTHER_CHARGE_DETAIL lines. DESCRIPTION_AVAILABLE 'Y'
                            ' prints the charge name followed by description lines. Anything else
                            ' prints the name with its amount.
                            For Each row As DataRow In ds1.Tables(0).Rows
                                ChargeTypeCode = row("MULTIPLY").ToString.Trim
                                If ChargeTypeCode = "Y" Then
                                    SQL = "SELECT CHARGE_TYPE,TOTAL_ROOM_CHARGE FROM OTHER_CHARGE_DETAIL WHERE RECEIPT_NO=@ReceiptNo AND CHARGE_CODE=@ChargeCode"
                                    Using da1A As New SqlDataAdapter(SQL, ConCALLALIO)
                                        da1A.SelectCommand.Parameters.AddWithValue("@ReceiptNo", TxtReceiptNo.Text.Trim)
                                        da1A.SelectCommand.Parameters.AddWithValue("@ChargeCode", row("CODE").ToString.Trim)
                                        Using ds1A As New DataSet
                                            da1A.Fill(ds1A, "RECORD")
                                            For Each row1 As DataRow In ds1A.Tables(0).Rows
                                                ReceiptBodyL1 = row1("CHARGE_TYPE").ToString.Trim
                                                'FacilityCharge In Two Line
                                                While ReceiptBodyL1.Trim <> ""
                                                    If ReceiptBodyL1.Length <= 39 Then
                                                        ReceiptBodyL1 += Space(39 - ReceiptBodyL1.Length)
                                                        ReceiptBodyL1 += Space(PrintFormat - row1("TOTAL_ROOM_CHARGE").ToString.Trim.Length) & Chr(27) & "E" & row1("TOTAL_ROOM_CHARGE").ToString.Trim & Chr(27) & "F"
                                                        p.WriteLine(ReceiptBodyL1)
                                                        NoOfLineUsed += 1
                                                        ReceiptBodyL1 = ""
                                                    Else
                                                        p.WriteLine(ReceiptBodyL1.Substring(0, 39))
                                                        NoOfLineUsed += 1
                                                        ReceiptBodyL1 = ReceiptBodyL1.Substring(39, ReceiptBodyL1.Length - 39)
                                                    End If
                                                End While
                                            Next
                                        End Using
                                    End Using
                                Else
                                    If row("DESCRIPTION_AVAILABLE").ToString.Trim = "Y" Then
                                        'All OtherCharge with Head Available Except Medicine & Surgery
                                        'Print Charge Head and Description 
                                        'Bring Procedure name
                                        ReceiptBodyL1 = row("CHARGE_TYPE").ToString.Trim

                                        ' Names of described charges are wrapped the same way but
                                        ' carry no amount, because the amounts come from the
                                        ' description lines below.
                                        While ReceiptBodyL1.Trim <> ""
                                            If ReceiptBodyL1.Length <= 39 Then
                                                p.WriteLine(ReceiptBodyL1)
                                                NoOfLineUsed += 1
                                                ReceiptBodyL1 = ""
                                            Else
                                                p.WriteLine(ReceiptBodyL1.Substring(0, 39))
                                                NoOfLineUsed += 1
                                                ReceiptBodyL1 = ReceiptBodyL1.Substring(39, ReceiptBodyL1.Length - 39)
                                            End If
                                        End While

                                        'Copying Schema from Charge Description With data from Charge_Description 
                                        Dim TempDT As DataTable
                                        Dim RowGetData() As DataRow

                                        'Create A Schema
                                        TempDT = dsCharge.Tables(0).Clone
                                        'Copying Extra Data from Charge Description for Procedure
                                        RowGetData = dsCharge.Tables(0).Select("CODE='" & row("CODE").ToString.Trim & "' AND PACKAGE_AMOUNT=" & row("AMOUNT").ToString.Trim, "CODE")
                                        For Each RowColumnD As DataRow In dsRoom.Tables(0).Rows
                                            If RowColumnD("COLUMN_TYPE") = "SURGERY DESCRIPTION" Then
                                                For Each RowCopy As DataRow In RowGetData
                                                    If RowCopy.Item(RowColumnD("COLUMN_NAME")).ToString.Trim <> "" Then
                                                        'Formating Line Alignment 
                                                        'Get Column Name
                                                        Dim GetColum As String
                                                        ' Each non-empty description is prefixed with " -"
                                                        ' and fitted to exactly 39 characters by padding or
                                                        ' cutting, then followed by its padded amount.
                                                        GetColum = " -" & RowCopy.Item(RowColumnD("COLUMN_NAME")).ToString
                                                        'Check the length
                                                        If GetColum.Length < 39 Then
                                                            GetColum += Space(39 - GetColum.Length)
                                                        Else
                                                            GetColum = GetColum.Substring(0, 39)
                                                        End If
                                                        'Add String To The Gotten Column Name
                                                        Dim RoomDescription As String() = New String(4) {}
                                                        RoomDescription(0) = GetColum
                                                        RoomDescription(1) = Space(PrintFormat - RowCopy.Item(RowColumnD("AMOUNT_COLUMN_NAME")).ToString.Length)
                                                        RoomDescription(2) = Chr(27) & "E"
                                                        RoomDescription(3) = RowCopy.Item(RowColumnD("AMOUNT_COLUMN_NAME")).ToString
                                                        RoomDescription(4) = Chr(27) & "F"
                                                        'Send To Print
                                                        ReceiptBodyL1 = String.Concat(RoomDescription)
                                                        p.WriteLine(ReceiptBodyL1)
                                                        NoOfLineUsed += 1
                                                    End If
                                                Next
                                            End If
                                        Next
                                        'Description printing complete
                                        'Charge_Head with Print New Line
                                    Else
                                        ReceiptBodyL1 = row("CHARGE_TYPE").ToString.Trim

                                        'FacilityCharge In Two Line
                                        While ReceiptBodyL1.Trim <> ""
                                            If ReceiptBodyL1.Length <= 39 Then
                                                ReceiptBodyL1 += Space(39 - ReceiptBodyL1.Length)
                                                ReceiptBodyL1 += Space(PrintFormat - row("AMOUNT").ToString.Trim.Length) & Chr(27) & "E" & row("AMOUNT").ToString.Trim & Chr(27) & "F"
                                                p.WriteLine(ReceiptBodyL1)
                                                NoOfLineUsed += 1
                                                ReceiptBodyL1 = ""
                                            Else
                                                p.WriteLine(ReceiptBodyL1.Substring(0, 39))
                                                NoOfLineUsed += 1
                                                ReceiptBodyL1 = ReceiptBodyL1.Substring(39, ReceiptBodyL1.Length - 39)
                                            End If
                                        End While
                                    End If
                                End If
                            Next
                        End Using
                    End Using
                    daRoom = Nothing
                    dsRoom = Nothing
                    daCharge = Nothing
                    dsCharge = Nothing

                    For i As Short = NoOfLineUsed To 34
                        p.WriteLine()
                    Next
                    p.WriteLine("----------------------------------------------")

                    If DataGridView2.Rows(0).Cells("CATEGORY").Value.ToString.Trim = "FREE" Then
                        ' Reads the authority from table 2, so a FREE or SUBSIDY receipt needs a
                        ' matching CASH_PAYMENT_DETAIL row; if it is missing, the row access
                        ' throws and the Catch reports it.
                        p.WriteLine("Free by : " & ds.Tables(2).Rows(0).Item("AUTHORITY_NAME").ToString.Trim)
                    ElseIf DataGridView2.Rows(0).Cells("CATEGORY").Value.ToString.Trim = "SUBSIDY" Then
                        p.WriteLine("Subsidy by: " & ds.Tables(2).Rows(0).Item("AUTHORITY_NAME").ToString.Trim)
                        ReceiptBodyL1 = Space(19) & "Subsidy Amount: Rs. "
                        ReceiptBodyL1 += Space(PrintFormat - ds.Tables(2).Rows(0).Item("SUBSIDY_AMOUNT").ToString.Trim.Length) & Chr(27) & "E" & ds.Tables(2).Rows(0).Item("SUBSIDY_AMOUNT").ToString.Trim & Chr(27) & "F"
                        p.WriteLine(ReceiptBodyL1)
                    End If
                    ' The three totals are offset by 20, 19 and 18 spaces. Their labels differ in
                    ' length by one character each, so every "Rs." and amount starts at the same
                    ' column.
                    ReceiptBodyL1 = Space(20) & "Total Charge : Rs. "
                    ReceiptBodyL1 += Space(PrintFormat - TxtTotalReceiptAmount.Text.Length) & Chr(27) & "E" & TxtTotalReceiptAmount.Text.Trim & Chr(27) & "F"
                    p.WriteLine(ReceiptBodyL1)

                    ReceiptBodyL1 = Space(19) & "Refund Amount : Rs. "
                    ReceiptBodyL1 += Space(PrintFormat - TxtTotalRefundAmount.Text.Length) & Chr(27) & "E" & TxtTotalRefundAmount.Text.Trim & Chr(27) & "F"
                    p.WriteLine(ReceiptBodyL1)

                    ReceiptBodyL1 = Space(18) & "Balance Amount : Rs. "
                    ReceiptBodyL1 += Space(PrintFormat - TxtTotalAmount.Text.Length) & Chr(27) & "E" & TxtTotalAmount.Text.Trim & Chr(27) & "F"
                    p.WriteLine(ReceiptBodyL1)
                    p.WriteLine("----------------------------------------------")

                    'Amount in Word
                    Try
                        ' A zero balance is written directly; otherwise AmtInWord converts it. Any
                        ' failure there prints an empty line instead of stopping the slip.
                        If CDbl(TxtTotalAmount.Text) = 0 Then
                            ReceiptBodyL1 = "Rs. Zero Only"
                        Else
                            ReceiptBodyL1 = AmtInWord(CDec(TxtTotalAmount.Text))
                        End If
                    Catch ex As Exception
                        ReceiptBodyL1 = ""
                    End Try

                    p.WriteLine(ReceiptBodyL1)

                    'Mode of Payment
                    If CDbl(TxtTotalRefundAmount.Text.Trim) <> 0 Then
                        ' The refund mode printed is taken from the first BILL_STATUS_MASTER
                        ' refund row, ordered by date descending.
                        SQL = "SELECT M.DESCRIPTION AS REFUND_MODE FROM BILL_STATUS_MASTER B,MODE_OF_PAYMENT M" _
                            & " WHERE B.REFUND_MODE=M.PAYMODE_CODE AND B.BILL_MODE='REFUND'" _
                            & " AND RECEIPT_NO='" & TxtReceiptNo.Text.Trim.Replace("'", "''") & "' ORDER BY B.DATE DESC"
                        p.WriteLine("Refund Mode: " & ReturnQueryValue(ConCALLALIO))
                        p.WriteLine("Operator   : " & MDIEHMS.TSUserName.Text.Trim)
                    Else
                        p.WriteLine("Operator   : " & MDIEHMS.TSUserName.Text.Trim)
                        ' The extra blank line keeps the slip the same length whether or not the
                        ' refund-mode line is printed.
                        p.WriteLine()
                    End If

                    p.WriteLine()
                    p.WriteLine()
                    p.WriteLine()

                    ' The text file is closed before the batch file that prints it is written and
                    ' run.
                    p.Close()
                    fn.Close()

                    ReceiptBodyL1 = Nothing

                    Dim fbat As New FileStream(FoderLocation & FileName & ".bat", FileMode.Create, FileAccess.Write)
                    Dim pbat As New StreamWriter(fbat)
                    ' The batch copies the slip text to BillingReceiptPrinter with "type" and
                    ' output redirection. Shell starts it minimized and returns without waiting
                    ' for printing to finish.
                    pbat.WriteLine("type " & FoderLocation & FileName & ".txt> " & BillingReceiptPrinter)
                    pbat.Close()
                    fbat.Close()
                    Shell(FoderLocation & FileName & ".bat", AppWinStyle.MinimizedFocus)
                Catch ex As Exception
                    MsgBox(ex.Message)
                Finally
                    ' Close is called again in Finally so that the file is released when an
                    ' exception happens before the normal close.
                    If p IsNot Nothing Then p.Close()
                    If fn IsNot Nothing Then fn.Close()
                End Try
            End Using
        End Using

        FoderLocation = Nothing
        FileName = Nothing
        PrintFormat = 0
    End Sub

    Private Sub ChkOldReceipt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkOldReceipt.CheckedChanged
        ' Admission mode is offered only for old receipts. Unchecking old-receipt mode also
        ' unchecks it, so its IPA check and CASH_PAID insert cannot apply to detailed receipts.
        If ChkOldReceipt.Checked Then
            ChkRefundfromAdmission.Visible = True
        Else
            ChkRefundfromAdmission.Visible = False
            ChkRefundfromAdmission.Checked = False
        End If
    End Sub

    Private Sub ChkRefundfromAdmission_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkRefundfromAdmission.CheckedChanged
        ' Showing the panel moves focus to the IPA box. Hiding it clears the number, so a stale
        ' IPA number cannot be submitted later.
        If ChkRefundfromAdmission.Checked Then
            PnlIPANo.Visible = True
            TxtIPANo.Focus()
        Else
            PnlIPANo.Visible = False
            TxtIPANo.Clear()
        End If
    End Sub

End Class
