' Runs a dialog that splits a bill's net amount across two payment modes and writes the choices
' back to AdmissionAndBilling. Load binds both mode lists. Shown either unlocks mode selection or
' restores earlier modes and skips ahead. Continue locks the modes and opens the first amount.
' Leaving that amount derives the second and may recompute the card transaction charge. OK checks
' the split, opens detail dialogs for modes PC006 and PC002, then hides the form.
Imports System.Data.SqlClient
Public Class MixPaymentMode

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Dispose()
    End Sub
    Private Sub MixPaymentMode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Two identical queries in one batch fill two separate tables, so each combo has its own
        ' binding and its own selection.
        SQL = "SELECT PAYMODE_CODE,DESCRIPTION FROM MODE_OF_PAYMENT WHERE BILL_FLAG='Y' AND PAYMODE_CODE<>'PC008' " & _
              "SELECT PAYMODE_CODE,DESCRIPTION FROM MODE_OF_PAYMENT WHERE BILL_FLAG='Y' AND PAYMODE_CODE<>'PC008'"
        Dim DaPayType As SqlDataAdapter = New SqlDataAdapter(SQL, ConSNC)
        Dim DsPayType As DataSet = New DataSet()
        DaPayType.Fill(DsPayType)

        CmbPaymentMode1.DataSource = DsPayType.Tables(0)
        CmbPaymentMode1.DisplayMember = "DESCRIPTION"
        CmbPaymentMode1.ValueMember = "PAYMODE_CODE"

        CmbPaymentMode2.DataSource = DsPayType.Tables(1)
        CmbPaymentMode2.DisplayMember = "DESCRIPTION"
        CmbPaymentMode2.ValueMember = "PAYMODE_CODE"
        ' Starts the second list on the second row, so the two modes differ by default.
        CmbPaymentMode2.SelectedIndex = 1
        DsPayType = Nothing
        DaPayType = Nothing
    End Sub
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If NudAmount1.Value = 0 Then
            MessageBox.Show("Error: Ist Payment mode Amount 0 is not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            NudAmount1.Focus()
            Exit Sub
        End If
        If NudAmount2.Value = 0 Then
            MessageBox.Show("Error: IInd Payment mode Amount 0 is not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            NudAmount2.Focus()
            Exit Sub
        End If
        ' The right side is text, so the sum is compared numerically after an implicit conversion;
        ' for example, 3000 + 2000 matches a net amount of "5000".
        If Convert.ToDouble(NudAmount1.Value + NudAmount2.Value) = TxtMixNetAmount.Text Then
            AdmissionAndBilling.FirstPaymode = CmbPaymentMode1.SelectedValue.ToString
            ' Convert.ToInt32 on a Decimal rounds half to even, so 1250.5 is stored as 1250.
            AdmissionAndBilling.FirstModeAmount = Convert.ToInt32(NudAmount1.Value)
            AdmissionAndBilling.SecondPaymode = CmbPaymentMode2.SelectedValue.ToString
            AdmissionAndBilling.SecondModeAmount = Convert.ToInt32(NudAmount2.Value)

            If CmbPaymentMode1.SelectedValue = "PC006" Then
                AdmissionAndBilling.CorporateCreditAmount = Convert.ToInt32(NudAmount1.Value)
                CorporateDetailMaster.TxtCorporateCreditAmount.Text = "Rs. " & AdmissionAndBilling.CorporateCreditAmount & " only"
                CorporateDetailMaster.ShowDialog()
            ElseIf CmbPaymentMode1.SelectedValue = "PC002" Then
                ' Disposing first makes the next ShowDialog open a new credit card form rather
                ' than reuse an earlier one.
                CreditCardDetailMaster.Dispose()
                CreditCardDetailMaster.ShowDialog()
            End If
            If CmbPaymentMode2.SelectedValue = "PC006" Then
                AdmissionAndBilling.CorporateCreditAmount = Convert.ToInt32(NudAmount2.Value)
                CorporateDetailMaster.TxtCorporateCreditAmount.Text = "Rs. " & AdmissionAndBilling.CorporateCreditAmount & " only"
                CorporateDetailMaster.ShowDialog()
            ElseIf CmbPaymentMode2.SelectedValue = "PC002" Then
                CreditCardDetailMaster.Dispose()
                CreditCardDetailMaster.ShowDialog()
            End If
            ' Charge editing for PC006 runs only once, even when the PC006 dialog was shown for
            ' both slots.
            If CmbPaymentMode1.SelectedValue = "PC006" Or CmbPaymentMode2.SelectedValue = "PC006" Then
                AdmissionAndBilling.BillingChargeEditing("PC006")
            End If
            ' The form is hidden rather than disposed, so its controls and values stay available
            ' after it closes.
            Me.Hide()
        Else
            MessageBox.Show("Total of both Amount is not equal to Net amount !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            NudAmount1.Focus()
            Exit Sub
        End If
    End Sub
    Sub CalculateCreditAmount()
        ' Returns early while a grid cell is being edited.
        If AdmissionAndBilling.DGVChargeType.RowCount > 0 Then
            If AdmissionAndBilling.DGVChargeType.CurrentCell.IsInEditMode Then Exit Sub
        End If
        Dim Total As Double = 0 : AdmissionAndBilling.TransactionCharge = 0 : Dim Index As Integer = 0
        ' When both slots hold PC002, the first slot's amount is used.
        If CmbPaymentMode1.SelectedValue.ToString = "PC002" Then
            AdmissionAndBilling.TotalCreditAmount = Convert.ToInt32(NudAmount1.Value)
        ElseIf CmbPaymentMode2.SelectedValue.ToString = "PC002" Then
            AdmissionAndBilling.TotalCreditAmount = Convert.ToInt32(NudAmount2.Value)
        End If
        If AdmissionAndBilling.CreditCardTransactionMode <> "Off" Then
            ' Removes only the first TRANSACTION CHARGE row, so a new charge does not pile up on
            ' each recalculation.
            For Index = 0 To AdmissionAndBilling.DGVChargeType.RowCount - 1
                If AdmissionAndBilling.DGVChargeType.Rows(Index).Cells("ColChargeType").Value.ToString.Trim = "TRANSACTION CHARGE" Then
                    AdmissionAndBilling.DGVChargeType.Rows.RemoveAt(Index)
                    Exit For
                End If
            Next
        End If
        If AdmissionAndBilling.CreditCardTransactionMode <> "Off" Then
            SQL = "SELECT CODE,CHARGE_TYPE,CHARGE_NATURE FROM CHARGE_TYPE_MASTER WHERE CHARGE_TYPE='TRANSACTION CHARGE'"
            DSGlobalRowsLoad(ConSNC)
            If DSGlobal.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("Transaction Charge detail not founded !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If AdmissionAndBilling.CreditCardTransactionMode = "CCTP" Then
                ' Percent mode, for example 2000 at 2% gives 40; Math.Round rounds half to even,
                ' so 20.5 becomes 20.
                AdmissionAndBilling.TransactionCharge = (Math.Round((AdmissionAndBilling.TotalCreditAmount * AdmissionAndBilling.CreditCardTransactionPercent) / 100))
            ElseIf AdmissionAndBilling.CreditCardTransactionMode = "CCTFC" Then
                AdmissionAndBilling.TransactionCharge = AdmissionAndBilling.CreditCardTransactionFixCharge
            End If
            ' No row is added for a zero charge, for example when the mode matches neither CCTP
            ' nor CCTFC.
            If AdmissionAndBilling.TransactionCharge > 0 Then
                AdmissionAndBilling.DGVChargeType.Rows.Add(DSGlobal.Tables(0).Rows(0)("CHARGE_TYPE").ToString.Trim,
                                                           AdmissionAndBilling.TransactionCharge, DSGlobal.Tables(0).Rows(0)("CODE").ToString.Trim, DSGlobal.Tables(0).Rows(0)("CHARGE_NATURE").ToString.Trim)
            End If
            Total = 0
            For Index = 0 To AdmissionAndBilling.DGVChargeType.RowCount - 1
                ' Total is rebuilt from every ColAmount cell, including the new transaction charge
                ' row.
                Total = Total + AdmissionAndBilling.DGVChargeType.Rows(Index).Cells("ColAmount").Value.ToString.Trim
            Next
            Total = Total + CInt(AdmissionAndBilling.TxtAdmissionFees.Text.Trim)
            AdmissionAndBilling.TxtTotalAmount.Text = Total
            AdmissionAndBilling.TxtNetAmount.Text = Total - AdmissionAndBilling.TxtDiscountAmount.Text.Trim
            ' TxtMixNetAmount is not changed here, so the second amount is recomputed against the
            ' same net amount.
            NudAmount2.Value = TxtMixNetAmount.Text - Convert.ToDouble(NudAmount1.Value)
        End If
    End Sub
    Private Sub MixPaymentMode_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' When amounts were edited, the modes saved in FormName and Temp are restored, and the
        ' Continue step runs straight away.
        If AdmissionAndBilling.AmountEditedFlag Then
            CmbPaymentMode1.SelectedValue = FormName
            CmbPaymentMode2.SelectedValue = Temp
            BtnContinue_Click(New System.Object, New System.EventArgs)
        Else
            CmbPaymentMode1.Enabled = True
            CmbPaymentMode2.Enabled = True
            BtnContinue.Enabled = True
            NudAmount1.Enabled = False
            BtnOk.Enabled = False
        End If
    End Sub
    Sub BtnContinue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnContinue.Click
        ' Modes are compared by their display text, not by PAYMODE_CODE.
        If CmbPaymentMode1.Text.Trim = CmbPaymentMode2.Text.Trim Then
            MessageBox.Show("Error: Both payment mode are same !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbPaymentMode1.Focus()
            Exit Sub
        End If
        CmbPaymentMode1.Enabled = False
        CmbPaymentMode2.Enabled = False
        BtnContinue.Enabled = False
        NudAmount1.Enabled = True
        BtnOk.Enabled = True
        NudAmount1.Focus()
    End Sub

    Private Sub NudAmount1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NudAmount1.Leave
        Try
            ' The second amount is the remainder, for example 5000 minus 3000 gives 2000. A
            ' remainder outside NudAmount2's range, or non-numeric net text, raises an error and
            ' returns focus to the first amount.
            NudAmount2.Value = TxtMixNetAmount.Text - Convert.ToDouble(NudAmount1.Value)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            NudAmount1.Focus()
            Exit Sub
        End Try
        ' A card mode in either slot changes the transaction charge, so totals are recalculated.
        If CmbPaymentMode1.SelectedValue.ToString.Trim = "PC002" Or CmbPaymentMode2.SelectedValue.ToString.Trim = "PC002" Then
            CalculateCreditAmount()
        End If
    End Sub
End Class
