''' <summary>
''' Takes the card transaction ID of a credit card payment; the amounts are filled in by the
''' caller. AdmissionAndBilling saves the ID with the bill in CREDIT_CARD_PAYMENT_DETAIL.TID.
''' </summary>
Public Class CreditCardDetailMaster

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If TxtTransactionID.Text.Trim = "" Then
            MessageBox.Show("Plz. Enter Credit Transaction ID !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtTransactionID.Focus()
            Exit Sub
        End If
        ' The caller sees the ID only through this field; Close leaves it unchanged.
        AdmissionAndBilling.CreditTID = TxtTransactionID.Text.Trim
        Me.Dispose()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Dispose()
    End Sub

End Class
