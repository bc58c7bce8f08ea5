' Validates the admission and billing form when Save is clicked and then saves the record. The
' checks run in a fixed order, and the first one that fails shows a message, usually focuses the
' offending control or opens a detail dialog, and exits without saving. Several checks read
' form-level state set elsewhere, such as CorporateCode, CreditTID, FirstPaymode, SecondPaymode
' and the mix-mode amounts. Only after every check passes and the user answers Yes does it show
' the working label on MDIEHMS, call SaveRecord and hide the label again.
Partial Public Class AdmissionAndBilling
    Inherits System.Windows.Forms.Form


    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If DGVChargeType.Rows.Count = 0 And ChkWithoutAadhar.Checked = False Then
            AadharRequired = True
        Else
            If CmbPaymentType.Text.Trim = "FREE" And ChkWithoutAadhar.Checked = False Then
                AadharRequired = True
            Else
                AadharRequired = False
            End If
        End If

        If AadharRequired = True And TxtIDNo.Text.Trim = "" Then
            MessageBox.Show("Please Enter Aadhar No.", "Aadhar no. required !", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbIDProof.SelectedValue = 3
            ChkWithoutAadhar.Visible = True
            TxtIDNo.Focus()
            Exit Sub
        ElseIf AadharRequired = True And TxtIDNo.Text.Trim <> "" And Not TxtIDNo.Text.Trim.Length = 12 Then
            MessageBox.Show("Please Enter Right ID No.", "Wrong ID No. !", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbIDProof.SelectedValue = 3
            ChkWithoutAadhar.Visible = True
            TxtIDNo.Clear()
            TxtIDNo.Focus()
            Exit Sub
        ElseIf CmbAdmittedfor.Text.Trim = "" Then
            MessageBox.Show("            Blank Admission Diagnose not allowed !" & Chr(13) & Chr(10) & "Plz. Select any Admission Diagnose or '---SELECT DIAGNOSE---'", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbAdmittedfor.Focus()
            Exit Sub
        End If

        If CmbAdmittedfor.SelectedValue.ToString.Trim <> "" Then
            If CmbEye.Text = "" Then
                MessageBox.Show("Plz. Select Eye for Admission !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CmbEye.Focus()
                Exit Sub
            ElseIf CmbRoomType.Text = "" Then
                MessageBox.Show("Plz. Select Alloted Room Type !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CmbRoomType.Focus()
                Exit Sub
            ElseIf CmbRoomNo.Text = "" Then
                MessageBox.Show("Plz. Select Alloted Room Number !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CmbRoomNo.Focus()
                Exit Sub
            ElseIf CmbIDProof.SelectedValue.ToString <> "1" And TxtIDNo.Text.Trim = "" Then
                MessageBox.Show("Blank ID No. not allowed !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtIDNo.Focus()
                Exit Sub
            End If
        End If

        If TxtDiscountAmount.Text.Trim <> "" Then
            CalculateAmount()
            If TxtDiscountAmount.Text.Trim >= (TxtTotalAmount.Text.Trim - TxtAdmissionFees.Text) And Not TxtDiscountAmount.Text.Trim = 0 Then
                MessageBox.Show("Discount Amount >= Total Amount-Admission Fees is not valid !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If

        If DGVChargeType.RowCount <> 0 Then
            If CmbPaymentType.Text.Trim = "SUBSIDY" And TxtDiscountAmount.Text.Trim = "0" Then
                MessageBox.Show("0 Subsidy Amount is not valid !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtDiscountAmount.Focus()
                Exit Sub
            ElseIf CmbPaymentType.Text.Trim = "SUBSIDY" And CmbDiscountHead.Text.Trim = "" Then
                MessageBox.Show("Plz Select Discount Head !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CmbDiscountHead.Focus()
                Exit Sub
            End If

        End If

        Call CalculateAmount()
        If (CmbPaymentType.Text.Trim = "SUBSIDY" Or CmbPaymentType.Text.Trim = "FREE") And CmbAuthority.Text.Trim = "" And DGVChargeType.Rows.Count <> 0 Then
            MessageBox.Show("Plz. Select Authorized Person Name ! for Payment Type : " & CmbPaymentType.Text, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbAuthority.Focus()
            Exit Sub
        End If

        If CmbPaymentMode.SelectedValue.ToString = "PC006" And CmbPaymentMode.Visible = True Then
            If CorporateCode = "" Then
                MessageBox.Show("Plz. Select Corporate Name !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CorporateDetailMaster.ShowDialog()
                CorporateDetailMaster.CmbCorporateName.Focus()
                Exit Sub
            End If
        End If

        If CmbPaymentMode.SelectedValue.ToString = "PC002" And CmbPaymentMode.Visible = True Then
            If CreditTID = "" Then
                MessageBox.Show("Plz. Enter Credit Transaction ID !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CreditCardDetailMaster.ShowDialog()
                CreditCardDetailMaster.TxtTransactionID.Focus()
                Exit Sub
            End If
        End If

        If CmbPaymentMode.SelectedValue.ToString = "PC008" And CmbPaymentMode.Visible = True Then
            If FirstPaymode = "" Or SecondPaymode = "" Then
                MessageBox.Show("Invalid Payment mode selection of Mix Payment Mode !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Call CmbPaymentMode_Leave(New System.Object, New System.EventArgs)
                Exit Sub
            ElseIf FirstModeAmount + SecondModeAmount + TransactionCharge <> TxtNetAmount.Text Then
                MessageBox.Show("Total of both Amount(Mix mode) is not equal to Net amount !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                FormName = FirstPaymode
                Temp = SecondPaymode
                Call CmbPaymentMode_Leave(New System.Object, New System.EventArgs)
                Exit Sub
            ElseIf (FirstPaymode = "PC002" Or SecondPaymode = "PC002") And CreditTID = "" Then
                MessageBox.Show("Credit card Transaction ID not entered !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CmbPaymentMode.Focus()
                Exit Sub
            ElseIf (FirstPaymode = "PC006" Or SecondPaymode = "PC006") And CorporateCode = "" Then
                MessageBox.Show("Corporate Name is not selected !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CmbPaymentMode.Focus()
                Exit Sub
            End If
        End If

         Dim ContainAdmissionFees As String = ""
         Dim ContainOPDTestFees As String = ""
         Dim DgvRow As DataGridViewRow
         For Each DgvRow In DGVChargeType.Rows
             If DgvRow.Cells("ColType").Value.ToString.Trim = "MOD2" Then
                 ContainAdmissionFees = "MOD2"
             ElseIf DgvRow.Cells("ColType").Value.ToString.Trim = "MOD4" Then
                 ContainOPDTestFees = "MOD4"
             End If
         Next
         If Not ContainAdmissionFees = "" And Not ContainOPDTestFees = "" Then
             MessageBox.Show("Sorry, You can not Generate Receipt of Admission & OPD Test simultaneously !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
             Exit Sub
         Else
             ContainAdmissionFees = Nothing
             ContainOPDTestFees = Nothing
         End If

         If CataractQualityProject = True Then
             SQL = "SELECT ICD_CODE FROM ICD_CODE_MASTER1 WHERE GROUP_CODE IN ('CAT','IOL','PHACO') AND ICD_CODE='" & Replace(Convert.ToString(CmbAdmittedfor.SelectedValue), "'", "''") & "'"
             If Not CmbAdmittedfor.SelectedValue.ToString.Trim = "" And Not ReturnQueryValue(ConSNC) = "" Then
                 If CataractDetail.ChkTypeofCataract.CheckedItems.Count = 0 Then
                     MessageBox.Show("Plz. Select any Cataract Type !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                     CataractDetail.ChkTypeofCataract.Focus()
                     CataractDetail.ShowDialog()
                     Exit Sub
                 ElseIf CataractDetail.MTxtK1.Text.Trim = ".  @" Then
                     MessageBox.Show("Plz. Enter K1 reading !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                     CataractDetail.MTxtK1.Focus()
                     CataractDetail.ShowDialog()
                     Exit Sub
                 ElseIf CataractDetail.MTxtK2.Text.Trim = ".  @" Then
                     MessageBox.Show("Plz. Enter K2 reading !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                     CataractDetail.MTxtK2.Focus()
                     CataractDetail.ShowDialog()
                     Exit Sub
                 ElseIf CataractDetail.MTxtAxialLength.Text.Trim = "." Then
                     MessageBox.Show("Plz. Enter Axial Length !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                     CataractDetail.MTxtAxialLength.Focus()
                     CataractDetail.ShowDialog()
                     Exit Sub
                 ElseIf CataractDetail.MTxtBloodSugar.Text.Trim = "" Then
                     MessageBox.Show("Plz. Enter Blood Sugar Value !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                     CataractDetail.MTxtBloodSugar.Focus()
                     CataractDetail.ShowDialog()
                     Exit Sub
                 End If
             End If
         End If

        If DGVChargeType.Rows.Count > 0 Then
            If DGVChargeType.CurrentCell.IsInEditMode = True Then
                MessageBox.Show("Error: Entered Charge Amount is invalid !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                DGVChargeType.Focus()
                Exit Sub
            End If
        End If

        If MessageBox.Show("Are you sure want to save it?", "Confirmation!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        MDIEHMS.TSSLblWorking.Visible = True
        MDIEHMS.StatusStrip.Refresh()
        SaveRecord()
        MDIEHMS.TSSLblWorking.Visible = False


     End Sub

End Class
