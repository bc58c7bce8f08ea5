' Collects payment details and patient identity input for the admission and billing form, through
' control event handlers that share the form's fields. Leaving the payment mode combo clears any
' earlier split, card and corporate values, recalculates the bill, and opens a detail dialog for
' three mode codes. Charge amounts edited in the grid are validated, stored and re-totalled, and
' an edited amount locks the payment choices. A room or charge selection fills read-only detail
' views from preloaded tables, while the ID proof, without-Aadhar and authority controls keep
' AadharRequired consistent with what is on screen.
Imports System.Data.SqlClient

Partial Public Class AdmissionAndBilling
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recalculates and calls BillingChargeEditing before opening any dialog, so the dialogs read
    ''' net and credit totals that reflect the newly chosen mode.
    ''' </summary>
    Private Sub CmbPaymentMode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbPaymentMode.Leave

        CorporateCode = ""
        CreditTID = ""
        FirstPaymode = ""
        SecondPaymode = ""
        FirstModeAmount = 0
        SecondModeAmount = 0

        CalculateAmount()
        BillingChargeEditing(CmbPaymentMode.SelectedValue)

        If CmbPaymentMode.SelectedValue = "PC006" Then
            CorporateCreditAmount = TxtNetAmount.Text
            CorporateDetailMaster.TxtCorporateCreditAmount.Text = "Rs. " & CorporateCreditAmount & " only"
            CorporateDetailMaster.ShowDialog()

        ElseIf CmbPaymentMode.SelectedValue = "PC002" Then
            ' The credit figure is TotalCreditAmount less the discount, and the net adds
            ' TransactionCharge; for example 1000 with a discount of 100 and a charge of 20 shows
            ' Rs. 900 and Rs. 920.
            CreditCardDetailMaster.TxtCreditAmount.Text = "Rs. " & TotalCreditAmount - TxtDiscountAmount.Text.Trim & " only"
            CreditCardDetailMaster.TxtTransactionCharge.Text = "Rs. " & TransactionCharge & " only"
            CreditCardDetailMaster.TxtNetCreditAmount.Text = "Rs. " & TotalCreditAmount - TxtDiscountAmount.Text.Trim + TransactionCharge & " only"
            CreditCardDetailMaster.ShowDialog()

        ElseIf CmbPaymentMode.SelectedValue = "PC008" Then
            MixPaymentMode.Dispose()
            MixPaymentMode.TxtMixNetAmount.Text = TxtNetAmount.Text
            ' Each split amount is capped one below the net amount, so neither mode alone can
            ' carry the whole bill; a net of 500 allows at most 499 per part.
            MixPaymentMode.NudAmount1.Maximum = TxtNetAmount.Text - 1
            MixPaymentMode.NudAmount2.Maximum = TxtNetAmount.Text - 1
            MixPaymentMode.ShowDialog()

        End If

    End Sub

    ''' <summary>
    ''' Keeps the totals current while the user scrolls through modes, before Leave does the fuller
    ''' reset.
    ''' </summary>
    Private Sub CmbPaymentMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbPaymentMode.SelectedIndexChanged
        CalculateAmount()
    End Sub

    Private Sub DGVChargeType_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DGVChargeType.CellValidating

        ' Only a cell the user is actually editing in the amount column is checked, so values
        ' written by code pass unvalidated.
        If DGVChargeType.CurrentCell.IsInEditMode = True Then
            If e.ColumnIndex = 1 Then
                If e.FormattedValue.ToString.Trim.Equals("") Then
                    MessageBox.Show("Error: Blank Amount not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    e.Cancel = True
                Else
                    Try
                        ' A value that does not convert to Integer throws here and is reported by
                        ' the Catch as an invalid amount, keeping the cell in edit.
                        Dim IntAmount As Integer = e.FormattedValue.ToString
                        If Not IntAmount > 0 Then
                            MessageBox.Show("Error: Amount <= 0 not allowed !", "Invalid Amount !", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            e.Cancel = True
                        Else
                            ''--------Update the New Amount 

                            DGVChargeType.CurrentCell.Value = e.FormattedValue.ToString

                            ''--------------Recalculate Total Charge Amount-------------

                            CalculateAmount()

                            ' A manual change to an editable amount freezes payment mode and type,
                            ' since the totals shown for those choices no longer come only from
                            ' the tariff.
                            If DGVChargeType.CurrentCell.ReadOnly = False Then

                                CmbPaymentMode.Enabled = False
                                CmbPaymentType.Enabled = False
                                AmountEditedFlag = True

                            End If


                        End If

                    Catch ex As Exception
                        MessageBox.Show("Error: Invalid Amount !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        e.Cancel = True

                    End Try

                End If

            End If

        End If

    End Sub

    Private Sub LblCloseRoomDetail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblCloseRoomDetail.Click
        GrbRoomDetail.Visible = False
    End Sub

    Private Sub CmbRoomNo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbRoomNo.SelectedIndexChanged

        Dim FoundDetailRows As DataRow()

        LblRoomNo.Text = ""
        LblFloor.Text = ""
        LblPackage.Text = ""
        LblPatientType.Text = ""
        LblToiletType.Text = ""
        LblMaleFemale.Text = ""

        ' Labels are cleared first so a type and number with no match leaves the panel blank; if
        ' several rows match, the last one's values remain.
        FoundDetailRows = DTRoomDetail.Select("ROOM_TYPE='" & CmbRoomType.Text.Trim & "' AND ROOM_NO='" & CmbRoomNo.Text.Trim & "'", "")

        For Each dRow In FoundDetailRows

            LblRoomNo.Text = dRow("ROOM_NO").ToString.Trim
            LblFloor.Text = dRow("FLOOR_DESCRIPTION").ToString.Trim
            LblPackage.Text = dRow("PACKAGE").ToString.Trim
            LblPatientType.Text = dRow("PATIENT_TYPE").ToString.Trim
            LblToiletType.Text = dRow("TOILET_DESCRIPTION").ToString.Trim
            LblMaleFemale.Text = dRow("WARD_TYPE").ToString.Trim

        Next

    End Sub

    Private Sub CmbChargeType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbChargeType.SelectedIndexChanged

        ' The placeholder entry hides the facility panel instead of querying for a code that does
        ' not exist.
        If CmbChargeType.Text.Trim = "---SELECT CHARGE---" Then
            GrpbFacilityType.Visible = False

        Else
            Try
                Dim DTFacilityDetailTemp As DataTable = DSChargeList.Tables(0).Clone
                Dim dr As DataRow()
                dr = DSChargeList.Tables(0).Select("CODE = " & "'" & CmbChargeType.SelectedValue & "'", "CODE")
                Dim DTFacilityDetail As New DataTable

                DTFacilityDetail.Columns.Add("Facility")
                DTFacilityDetail.Columns.Add("Amount")

                ' Only description rows whose COLUMN_TYPE is ROOM name charge columns to show;
                ' each matching charge row contributes one Facility/Amount line per such column
                ' with a nonzero value.
                For Each RowRoomTypeSurgeryDescription As DataRow In DSRoomTypeSurgeryDescription.Tables(0).Rows

                    If RowRoomTypeSurgeryDescription("COLUMN_TYPE") = "ROOM" Then
                        For Each datatrow As DataRow In dr
                            If datatrow(RowRoomTypeSurgeryDescription("COLUMN_NAME")).ToString <> 0 Then
                                DTFacilityDetail.Rows.Add(RowRoomTypeSurgeryDescription("COLUMN_NAME"), datatrow(RowRoomTypeSurgeryDescription("COLUMN_NAME")).ToString)
                            End If
                            ' The selected charge's code, type text and nature are kept in form
                            ' fields for use outside this handler.
                            ChargeTypeCode = datatrow("CODE").ToString
                            ChargeTypeText = datatrow("CHARGE_TYPE").ToString
                            ChargeNature = datatrow("CHARGE_NATURE").ToString
                        Next

                    End If

                Next

                DGVFacilityType.DataSource = DTFacilityDetail

                GrpbFacilityType.Visible = True
                ' A charge with no nonzero room amounts leaves the grid empty, so the panel is
                ' hidden again.
                If DGVFacilityType.Rows.Count = 0 Then
                    GrpbFacilityType.Visible = False
                End If
                DGVFacilityType.Columns(0).Width = 230
                DGVFacilityType.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                DTFacilityDetailTemp = Nothing
                dr = Nothing
                DTFacilityDetail = Nothing

            Catch ex As Exception
                GrpbFacilityType.Visible = False
                MessageBox.Show("Error: " & ex.Message, "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End If

    End Sub

    Private Sub CmbIDProof_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbIDProof.SelectedIndexChanged
        ' ID proof value 1 needs no number, so the box is hidden and emptied; value 3 limits entry
        ' to 12 characters and keeps any text already typed, while other values allow 30 and clear
        ' it.
        If CmbIDProof.SelectedValue.ToString = "1" Then
            LblIDNo.Visible = False
            TxtIDNo.Visible = False
            TxtIDNo.MaxLength = 30
            TxtIDNo.Clear()
        Else
            LblIDNo.Visible = True
            TxtIDNo.Visible = True
            If CmbIDProof.SelectedValue.ToString = "3" Then
                TxtIDNo.MaxLength = 12
            Else
                TxtIDNo.MaxLength = 30
                TxtIDNo.Clear()
            End If
        End If
    End Sub

    Private Sub AdmissionAndBilling_Load_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub TxtIDNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtIDNo.TextChanged

    End Sub

    Private Sub TxtIDNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtIDNo.KeyPress
        ' For ID proof 3 only digit keys and backspace (code 8) reach the box; keys outside 48 to
        ' 57, the digits 0 to 9, are swallowed.
        If CmbIDProof.SelectedValue.ToString = 3 Then
            If Asc(e.KeyChar) <> 8 Then

                If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                    e.Handled = True

                End If

            End If

        End If
    End Sub

    Private Sub ChkWithoutAadhar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkWithoutAadhar.CheckedChanged
        ' Checking the box asks for an authority; unchecking restores the Aadhar requirement and
        ' resets ID proof to value 1.
        If ChkWithoutAadhar.Checked = True Then
            Label23.Visible = True
            CmbAadharAuthority.Visible = True
            CmbAadharAuthority.Focus()
        Else
            AadharRequired = True
            Label23.Visible = False
            CmbAadharAuthority.Visible = False
            CmbIDProof.SelectedValue = 1
            CmbIDProof.Focus()
        End If
    End Sub

    Private Sub CmbAadharAuthority_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CmbAadharAuthority_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbAadharAuthority.SelectedIndexChanged
        ' A chosen authority waives the Aadhar requirement; an empty one unchecks the box, which
        ' in turn runs its unchecked branch to hide this combo and reset ID proof.
        If CmbAadharAuthority.Text.Trim.Length <> 0 Then
            AadharRequired = False
            CmbIDProof.SelectedValue = 1
        Else
            ChkWithoutAadhar.Checked = False
            AadharRequired = True
        End If
    End Sub

    Private Sub CmbAadharAuthority_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CmbAadharAuthority.Validating

    End Sub

    Private Sub CmbAadharAuthority_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbAadharAuthority.Leave
        ' Leaving with the box checked but no authority undoes the waiver, so AadharRequired
        ' cannot stay False without an authority.
        If ChkWithoutAadhar.Checked = True And CmbAadharAuthority.Text.Trim = "" Then
            ChkWithoutAadhar.Checked = False
            CmbIDProof.SelectedValue = 1
            AadharRequired = True
        End If
        BtnSave.Focus()
    End Sub

    Private Sub CmbAadharAuthority_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbAadharAuthority.KeyPress

    End Sub

    Private Sub CmbAadharAuthority_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAadharAuthority.KeyDown
        ' Tab moves straight to the save button rather than following the form's tab order.
        If e.KeyCode = Keys.Tab Then
            BtnSave.Focus()
        End If
    End Sub
End Class
