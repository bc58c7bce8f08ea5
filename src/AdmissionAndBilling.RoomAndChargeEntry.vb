' Handles the admission-reason, room and charge entry on the admission and billing form. Leave and
' focus handlers uppercase combo text, resize the dropdowns, and check typed text against the
' bound list through FindItemInCombobox. They also switch which groups are enabled or visible.
' Choosing an admission reason gets the counter fee through CmbCounter_SelectedIndexChanged, then
' runs BtnSaveEnableDisable and CalculateAmount, so the payment panel, Save button and totals
' follow the charge grid and fee. CalculateAmount adds the DGVChargeType amounts to the admission
' fee and subtracts the discount; when a card transaction mode is on, it also rebuilds the
' TRANSACTION CHARGE row. ClearData resets the shared form state, reloads room types and returns
' to the MR number entry dialog.
Imports System.Data.SqlClient
Partial Public Class AdmissionAndBilling
    Inherits System.Windows.Forms.Form

    Private Sub CmbAdmittedfor_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbAdmittedfor.Leave
        CmbAdmittedfor.Text = UCase(CmbAdmittedfor.Text)
        CmbAdmittedfor.Size = New Size(471, 26)
        ' A non-empty selected value means a listed reason was chosen. OPD charge cannot go with
        ' an admission, so it is moved to admission charge.
        If CmbAdmittedfor.SelectedValue <> "" Then
            If RdbOPDCharge.Checked = True Then
                RdbAdmissionCharge.Checked = True
            End If


            ' Calling the counter handler directly reloads TxtAdmissionFees from COUNTER_MASTER
            ' for the current counter before the totals are worked out again.
            CmbCounter_SelectedIndexChanged(New Object(), New System.EventArgs())
            GrpbAdmissionDetail.Enabled = True
            If CataractQualityProject = True Then
                ' Looks for the chosen code in the CAT, IOL and PHACO groups. Single quotes are
                ' doubled so the code fits in the literal. A non-empty result means a match, and
                ' the cataract detail opens only when AdmittedFor is also set.
                SQL = "SELECT ICD_CODE FROM ICD_CODE_MASTER1 WHERE GROUP_CODE IN ('CAT','IOL','PHACO') AND ICD_CODE='" & CmbAdmittedfor.SelectedValue.ToString.Replace("'", "''") & "'"
                If AdmittedFor = True And ReturnQueryValue(ConCALLALIO) <> "" Then
                    CataractPatientDetail()
                End If
            End If
            CmbEye.Focus()
        Else
            ' With no admission reason, a patient with an empty ColIPANO goes back to OPD charge.
            ' A patient who has one cannot keep OPD charge and moves to all charges.
            If DGVPatientDetail.Rows(0).Cells("ColIPANO").Value.ToString.Trim = "" Then
                RdbOPDCharge.Checked = True
            Else
                If RdbOPDCharge.Checked = True Then
                    RdbAllCharge.Checked = True
                End If
            End If

            GrpbAdmissionDetail.Enabled = False
            ' Zeroing the fee takes it out of the total when CalculateAmount runs at the end.
            TxtAdmissionFees.Text = 0
            If GrbpChargeDetail.Enabled = True Then
                CmbChargeHead.Focus()
            Else
                CmbChargeType.Focus()

            End If
        End If
        ' Both branches run these in order: visibility, then list check (which can blank the
        ' text), then payment and Save state, then totals.
        AdmissionTypeDisplaySetting()
        FindItemInCombobox(CmbAdmittedfor, "ICD_DESCRIPTION")
        BtnSaveEnableDisable()
        CalculateAmount()
    End Sub
    ''' <summary>
    ''' The counter and ID proof panel show only once an admission reason is chosen. The admission
    ''' category also needs the counter to read "Pediatric".
    ''' </summary>
    Sub AdmissionTypeDisplaySetting()
        If CmbAdmittedfor.SelectedValue <> "" Then
            Label5.Visible = True
            CmbCounter.Visible = True
            PnlIDProof.Visible = True
        Else
            Label5.Visible = False
            CmbCounter.Visible = False
            PnlIDProof.Visible = False
        End If
        If CmbAdmittedfor.SelectedValue <> "" And CmbCounter.Text.Trim = "Pediatric" Then
            LblAdmissionCategory.Visible = True
            CmbAdmissionCategory.Visible = True
        Else
            LblAdmissionCategory.Visible = False
            CmbAdmissionCategory.Visible = False
        End If
    End Sub
    Sub BtnSaveEnableDisable()
        ' Three cases by charge-row count. No rows but a non-zero fee locks the payment type to
        ' CATC001. No rows and no fee disables the panel and clears discount, authority, corporate
        ' and credit state. Rows present make the payment type editable unless the amount was
        ' edited.
        If DGVChargeType.RowCount = 0 And CmbAdmittedfor.SelectedValue <> "" And TxtAdmissionFees.Text <> 0 Then
            PnlPaymentType.Enabled = True
            CmbPaymentType.SelectedValue = "CATC001"

            CmbPaymentType.Enabled = False


        ElseIf DGVChargeType.RowCount = 0 Then
            PnlPaymentType.Enabled = False
            CmbPaymentType.SelectedValue = "CATC001"
            CmbAuthority.SelectedValue = 0
            CmbAuthority.Enabled = False
            LblDiscountHead.Visible = False
            CmbDiscountHead.Visible = False
            TxtDiscountAmount.TabStop = False
            TxtDiscountAmount.Text = 0
            CorporateCode = ""
            CreditTID = ""
            CalculateAmount()
        Else
            If AmountEditedFlag = False Then
                PnlPaymentType.Enabled = True
                CmbPaymentType.Enabled = True

            End If
            Dim PaymentTypeText As String
            ' The current discount-head text is kept across the DiscountHead call and written back
            ' afterwards.
            If CmbPaymentType.Text.Trim = "SUBSIDY" Then
                PaymentTypeText = CmbDiscountHead.Text
                DiscountHead()

                CmbDiscountHead.Text = PaymentTypeText
            End If
            PaymentTypeText = Nothing
        End If
        ' Save is allowed with either an admission reason or at least one charge row.
        If CmbAdmittedfor.SelectedValue <> "" Or DGVChargeType.Rows.Count <> 0 Then
            BtnSave.Enabled = True
        Else
            BtnSave.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Empty text counts as valid. Any other text must equal the ColName value of one bound item
    ''' exactly, case included. Otherwise an error is shown, the text is blanked and focus returns
    ''' to the combo.
    ''' </summary>
    Sub FindItemInCombobox(ByVal CmbName As ComboBox, ByVal ColName As String)
        If CmbName.Text = "" Then

            Exit Sub
        End If

        For I = 0 To CmbName.Items.Count - 1
            'here '.items' let you access the items in the cmo
            Dim RowView As DataRowView = Nothing
            ' The assignment needs the combo to be data-bound, so that each item is a DataRowView.
            RowView = CmbName.Items(I)

            If CmbName.Text = Convert.ToString(RowView(ColName)) Then

                Exit Sub
            End If
        Next

        MessageBox.Show("Entered Value '" & CmbName.Text & "' is not available in list", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        CmbName.Text = ""
        CmbName.Focus()
    End Sub
    ''' <summary>
    ''' Entering enlarges the room list and shows the room detail group. The Leave handler below
    ''' undoes both.
    ''' </summary>
    Private Sub CmbRoomNo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbRoomNo.Enter
        CmbRoomNo.Size = New Size(348, 300)
        CmbRoomNo.BringToFront()
        GrbRoomDetail.Visible = True
    End Sub
    Private Sub CmbRoomNo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbRoomNo.Leave
        CmbRoomNo.Text = UCase(CmbRoomNo.Text)
        CmbRoomNo.Size = New Size(348, 26)
        FindItemInCombobox(CmbRoomNo, "ROOM_NO")
        GrbRoomDetail.Visible = False
    End Sub
    ''' <summary>
    ''' The charge list drops down taller, and the facility group is shrunk and moved lower so both
    ''' fit. The Leave handler restores its 228-high size at y 37.
    ''' </summary>
    Private Sub CmbChargeType_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbChargeType.GotFocus
        CmbChargeType.Size = New Size(494, 185)
        CmbChargeType.BringToFront()
        GrpbFacilityType.Size = New System.Drawing.Size(383, 140)
        GrpbFacilityType.Location = New System.Drawing.Point(2, 125)


    End Sub
    ''' <summary>
    ''' On Enter, lists the facility columns that have a non-zero amount for the selected charge
    ''' code. The user then picks one, or the single facility is taken directly.
    ''' </summary>
    Private Sub CmbChargeType_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbChargeType.KeyUp
        If e.KeyCode = Keys.Enter Then

            ' The placeholder item only hides the facility group.
            If CmbChargeType.Text.Trim = "---SELECT CHARGE---" Then
                GrpbFacilityType.Visible = False
                Exit Sub
            End If
            ' Any failure here is reported to the user, and no charge row is added.
            Try
                Dim DTInstituteName As DataTable
                DTInstituteName = DSChargeList.Tables(0).Clone
                ' Gets the charge-list rows whose CODE equals the selected value.
                Dim Dr As DataRow() = DSChargeList.Tables(0).Select("CODE = '" & CmbChargeType.SelectedValue & "'", "CODE")
                Dim DTFacilityName As New DataTable
                DTFacilityName.Columns.Add("Facility")
                DTFacilityName.Columns.Add("Amount")


                Dim IRow As DataRow
                ' Each description row of type ROOM names a column of the charge table. For
                ' example, if the ROOM columns are A and B and the charge row holds A=500 and B=0,
                ' only (A, 500) is listed.
                For Each IRow In DSRoomTypeSurgeryDescription.Tables(0).Rows
                    If IRow("COLUMN_TYPE") = "ROOM" Then
                        For Each RoomTypeRow As DataRow In Dr
                            ' The string is compared with 0 by numeric conversion, so "0" and
                            ' "0.00" are both left out.
                            If RoomTypeRow(IRow("COLUMN_NAME")).ToString <> 0 Then
                                DTFacilityName.Rows.Add(IRow("COLUMN_NAME"), RoomTypeRow(IRow("COLUMN_NAME")).ToString)
                            End If

                            ' These shared fields end up holding the last matched charge row,
                            ' which the additional-charge path adds below.
                            ChargeTypeCode = RoomTypeRow("CODE").ToString
                            ChargeTypeText = RoomTypeRow("CHARGE_TYPE").ToString
                            ChargeNature = RoomTypeRow("CHARGE_NATURE").ToString
                        Next
                    End If
                Next
                ' Additional charges skip the facility grid: the amount is typed in and added
                ' directly as a charge row.
                If CmbChargeType.Text.Trim = "ADITIONAL CHARGES" Then
                    Dim ChargeVal As String
                    ChargeVal = InputBox("Enter Aditional Charge here:", "Aditional Charge")
                    Try
                        ' Non-numeric input fails CDbl and the sub exits with no row added. This
                        ' includes an empty reply, which InputBox returns on Cancel. "250.5" is
                        ' stored back as the text of 250.5.
                        ChargeVal = CDbl(ChargeVal)
                    Catch ex As Exception
                        Exit Sub
                    End Try
                    If ChargeVal.Trim = "" Then
                        Exit Sub
                    End If
                    DGVChargeType.Rows.Add(ChargeTypeText, ChargeVal, ChargeTypeCode, ChargeNature)
                    GrpbFacilityType.Visible = False
                    CalculateAmount()
                    ' After the row is added, focus moves to the charge head, the counter or the
                    ' payment type, whichever is first available.
                    If GrpbChargeType.Enabled = True Then
                        CmbChargeHead.Focus()
                    Else
                        If CmbCounter.Enabled = True Then
                            CmbCounter.Focus()
                        Else
                            CmbPaymentType.Focus()

                        End If
                    End If
                    ChargeVal = Nothing
                    Exit Sub

                End If
                ' The facility grid is bound to the table built above, and the Amount column is
                ' right-aligned.
                DGVFacilityType.DataSource = DTFacilityName
                DGVFacilityType.Columns(0).Width = 230
                DGVFacilityType.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DGVFacilityType.Focus()

                GrpbFacilityType.Visible = True
                ' With fewer than two grid rows there is nothing to choose, so the OK handler runs
                ' at once.
                If DGVFacilityType.RowCount < 2 Then
                    BtnFacilityOk_Click(New Object(), New System.EventArgs())
                End If
                DTInstituteName = Nothing
                Dr = Nothing
                DTFacilityName = Nothing
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Uppercases, collapses and checks the charge text, then puts the facility group back to its
    ''' full size and position and hides it.
    ''' </summary>
    Private Sub CmbChargeType_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbChargeType.Leave
        CmbChargeType.Text = UCase(CmbChargeType.Text)
        CmbChargeType.Size = New Size(494, 26)

        FindItemInCombobox(CmbChargeType, "CHARGE_TYPE")
        GrpbFacilityType.Size = New System.Drawing.Size(383, 228)
        GrpbFacilityType.Location = New System.Drawing.Point(2, 37)
        GrpbFacilityType.Visible = False


    End Sub
    Private Sub CmbIOLPower_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbIOLPower.Leave
        FindItemInCombobox(CmbIOLPower, "POWER_DESC")
    End Sub
    ''' <summary>
    ''' Pediatric shows the category controls. The fee comes from COUNTER_MASTER only when a reason
    ''' is chosen and the reason combo is enabled; otherwise it is 0.
    ''' </summary>
    Private Sub CmbCounter_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbCounter.SelectedIndexChanged
        If CmbCounter.Text.Trim = "Pediatric" Then
            LblAdmissionCategory.Visible = True
            CmbAdmissionCategory.Visible = True
        Else
            LblAdmissionCategory.Visible = False
            CmbAdmissionCategory.Visible = False
        End If
        If CmbAdmittedfor.SelectedValue <> "" And CmbAdmittedfor.Enabled = True Then
            SQL = "SELECT COUNTER_AMOUNT FROM COUNTER_MASTER WHERE COUNTER_ID='" & CmbCounter.SelectedValue.ToString.Trim.Replace("'", "''") & "'"
            ' ReturnQueryValue is given only the connection, so the query goes through the shared
            ' SQL field set on the line above.
            TxtAdmissionFees.Text = ReturnQueryValue(ConCALLALIO)
        Else
            TxtAdmissionFees.Text = 0
        End If
        If CmbCounter.Text.Trim = "Pediatric" Then
            ' For Pediatric, the admission category handler runs as well, after the fee is set.
            CmbAdmissionCategory_SelectedIndexChanged(New Object(), New System.EventArgs())
        End If

        BtnSaveEnableDisable()
        CalculateAmount()
    End Sub

    ''' <summary>
    ''' Resets the cataract detail, the patient row, amounts, combos, grids and payment state, then
    ''' reloads the room types. It then hides this form and shows the MR number entry dialog.
    ''' </summary>
    Public Sub ClearData()

        CataractDetail.LblSurgery.Text = ""
        CataractDetail.CmbFundasType.Text = "Normal"
        CataractDetail.MTxtAxialLength.Clear()
        CataractDetail.MTxtBloodSugar.Clear()
        CataractDetail.MTxtK1.Clear()
        CataractDetail.MTxtK2.Clear()
        For I As Integer = 0 To CataractDetail.ChkTypeofCataract.Items.Count - 1
            CataractDetail.ChkTypeofCataract.SetItemChecked(I, False)
        Next
        ' Only the first seven cells of the single patient row are blanked.
        DGVPatientDetail.Rows(0).Cells(0).Value = ""
        DGVPatientDetail.Rows(0).Cells(1).Value = ""
        DGVPatientDetail.Rows(0).Cells(2).Value = ""
        DGVPatientDetail.Rows(0).Cells(3).Value = ""
        DGVPatientDetail.Rows(0).Cells(4).Value = ""
        DGVPatientDetail.Rows(0).Cells(5).Value = ""
        DGVPatientDetail.Rows(0).Cells(6).Value = ""
        TxtTotalAmount.Text = 0
        TxtDiscountAmount.Text = 0
        TxtAdmissionFees.Text = 0
        TxtDiscountAmount.ReadOnly = True
        TxtNetAmount.Text = 0
        MTxtBP.Clear()
        MTxtTensionLE.Clear()
        MTxtTensionRE.Clear()
        LblCounselDetail.Text = ""
        CmbIOLPower.Text = ""
        CmbAdmittedfor.SelectedValue = ""
        CmbRoomNo.Text = ""
        CmbChargeType.Text = ""
        CmbPatientStatus.Text = "OK"
        CmbAadharAuthority.SelectedValue = 0
        ChkWithoutAadhar.Checked = False
        ChkWithoutAadhar.Visible = False
        CmbAadharAuthority.Visible = False
        CmbAuthority.SelectedValue = 0
        CmbChargeType.SelectedValue = 0
        CmbPaymentType.SelectedIndex = 0
        CmbPaymentMode.SelectedValue = "PC001"
        PaymentTypeSetting()
        BtnSave.Enabled = False
        NoOfDays = ""
        GrpbFacilityType.Visible = False
        GrbSurgeryDescription.Visible = False
        DGVAssociatedCondition.Rows.Clear()
        DGVChargeType.Rows.Clear()
        ' Removing index 0 once per row empties the grid.
        For I = 0 To DGVAdmittedfor.Rows.Count - 1
            DGVAdmittedfor.Rows.RemoveAt(0)
        Next
        GrpbAdmissionDetail.Enabled = False
        ' Room types that have an active room flagged OFC003 and vacated at least RoomHoldMinutes
        ' minutes ago. With 30 minutes, a room vacated 20 minutes ago is left out.
        SQL = "SELECT DISTINCT C.ROOM_TYPE FROM CURRENT_ROOM_STATUS C,ROOM_MASTER R WHERE C.OCCUPY_FLAG_CODE='OFC003' AND C.ACTIVE='Y' AND R.ACTIVE='Y' AND R.ROOM_TYPE=C.ROOM_TYPE AND DATEDIFF(MINUTE,C.VACATING_TIME,GETDATE())>=" & RoomHoldMinutes & "ORDER BY C.ROOM_TYPE"

        Dim DaRoomType As New SqlDataAdapter(SQL, ConCALLALIO)
        Dim DsRoomType As New DataSet
        DaRoomType.Fill(DsRoomType, "ROOM_MASTER")
        CmbRoomType.DataSource = DsRoomType.Tables(0)
        CmbRoomType.DisplayMember = "ROOM_TYPE"
        DsRoomType = Nothing
        DaRoomType = Nothing
        ' Runs the room type Leave handler against the reloaded list.
        CmbRoomType_Leave(New Object(), New System.EventArgs())

        AmountEditedFlag = False
        CorporateCode = ""
        CreditTID = ""
        TransactionCharge = 0
        FirstPaymode = ""
        SecondPaymode = ""
        FirstModeAmount = 0
        SecondModeAmount = 0
        DGVChargeType.ReadOnly = True
        CmbPaymentMode.Enabled = True
        CmbPaymentType.Enabled = True
        ' Disposing the default form instance drops its state, so the next reference to
        ' MixPaymentMode gets a new instance.
        MixPaymentMode.Dispose()

        TxtIDNo.Clear()
        CmbIDProof.Visible = True
        LblIDProof.Visible = True
        CmbIDProof.SelectedValue = 1
        CmbIDProof_SelectedIndexChanged(New Object(), New System.EventArgs())
        AadharRequired = False
        ' ShowDialog blocks here until the MR number dialog closes, and that dialog is disposed
        ' afterwards.
        Me.Hide()

        AdmissionMrNoEntering.ShowDialog()
        AdmissionMrNoEntering.TxtMRNo.Focus()
        AdmissionMrNoEntering.Dispose()


    End Sub
    Private Sub CMSRemoveRow_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CMSRemoveRow.Opening
        ' Delete is offered only when the associated-condition grid has rows. The handler below
        ' removes the current row.
        If DGVAssociatedCondition.Rows.Count > 0 Then
            TSMDeletGridRow.Enabled = True
        Else
            TSMDeletGridRow.Enabled = False
        End If
    End Sub

    Private Sub TSMDeletGridRow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMDeletGridRow.Click
        DGVAssociatedCondition.Rows.RemoveAt(DGVAssociatedCondition.CurrentRow.Index)
    End Sub
    Private Sub CMSChargeType_Opened(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMSChargeType.Opened
        ' Both menu items are enabled only when the charge grid has rows.
        If DGVChargeType.Rows.Count > 0 Then
            TSMChargeType.Enabled = True
            TSMChargeDescription.Enabled = True
        Else
            TSMChargeType.Enabled = False
            TSMChargeDescription.Enabled = False

        End If
    End Sub
    Private Sub TSMChargeType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMChargeType.Click
        ' Removing a charge row always triggers a new total.
        DGVChargeType.Rows.RemoveAt(DGVChargeType.CurrentRow.Index)
        CalculateAmount()
    End Sub
    Sub CalculateAmount()
        TransactionCharge = 0
        Dim TotalAmount As Double
        Dim I As Integer = 0
        Dim DiscountAmount As Double
        Try
            ' Invalid discount text is reported and reset to 0, but the calculation goes on.
            DiscountAmount = CDbl(TxtDiscountAmount.Text.Trim())
        Catch ex As Exception
            MessageBox.Show("Sorry , Error  ... !", "Error !", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtDiscountAmount.Text = 0
            TxtDiscountAmount.Focus()
        End Try
        Try
            If CmbPaymentMode.SelectedValue = "PC008" Then

            End If


        Catch ex As Exception
            Exit Sub
        End Try

        ' Mixed mode PC008 with a PC002 part: totals are taken as they are, without touching
        ' transaction-charge rows, and MixPaymentMode recalculates its credit split.
        If CmbPaymentMode.SelectedValue = "PC008" And (FirstPaymode = "PC002" Or SecondPaymode = "PC002") And FirstPaymode <> "" Then
            TotalAmount = 0
            For I = 0 To DGVChargeType.RowCount - 1
                ' Adding cell text to a Double converts the text to a number. The fee passes
                ' through CInt, so a fractional fee is rounded. For example, rows 500 and 250.5
                ' with fee 100 and discount 50 give a total of 850.5 and a net of 800.5.
                TotalAmount = TotalAmount + DGVChargeType.Rows(I).Cells("ColAmount").Value.ToString.Trim
            Next
            TotalAmount = TotalAmount + CInt(TxtAdmissionFees.Text.Trim)

            TxtTotalAmount.Text = TotalAmount
            TxtNetAmount.Text = TotalAmount - CDbl(TxtDiscountAmount.Text.Trim)
            MixPaymentMode.CalculateCreditAmount()

        Else
            ' The first TRANSACTION CHARGE row is removed so it is not counted in its own base. It
            ' is added back below only when it still applies.
            If CreditCardTransactionMode <> "Off" Then
                For I = 0 To DGVChargeType.RowCount - 1
                    If DGVChargeType.Rows(I).Cells("ColChargeType").Value.ToString.Trim = "TRANSACTION CHARGE" Then
                        DGVChargeType.Rows.RemoveAt(I)
                        Exit For
                    End If
                Next
            End If
            TotalAmount = 0
            For I = 0 To DGVChargeType.RowCount - 1
                TotalAmount = TotalAmount + DGVChargeType.Rows(I).Cells("ColAmount").Value.ToString.Trim
            Next
            TotalAmount = TotalAmount + CInt(TxtAdmissionFees.Text.Trim)
            ' TotalCreditAmount keeps an integer copy of the total before discount.
            TotalCreditAmount = CInt(TotalAmount)
            TxtTotalAmount.Text = TotalAmount
            TxtNetAmount.Text = TotalAmount - CDbl(TxtDiscountAmount.Text.Trim)

            If CreditCardTransactionMode <> "Off" Then

                If CmbPaymentType.Text.Trim = "FULL PAYMENT" Or CmbPaymentType.Text.Trim = "SUBSIDY" Then
                    ' A transaction charge is added only for payment mode PC002 under full payment
                    ' or subsidy, and only if its master row exists.
                    If CmbPaymentMode.SelectedValue.ToString.Trim = "PC002" Then
                        SQL = "SELECT CODE,CHARGE_TYPE,CHARGE_NATURE FROM CHARGE_TYPE_MASTER WHERE CHARGE_TYPE='TRANSACTION CHARGE'"
                        DSGlobalRowsLoad(ConCALLALIO)
                        If DSGlobal.Tables(0).Rows.Count = 0 Then
                            MessageBox.Show("Transaction Charge detail not founded !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If

                        If CreditCardTransactionMode = "CCTP" Then
                            ' CCTP takes a percentage of the net amount, rounded. A net of 800.5
                            ' at 2 percent gives 16.01, which becomes 16. CCTFC uses the fixed
                            ' charge.
                            TransactionCharge = Math.Round((CDbl(TxtNetAmount.Text) * CreditCardTransactionPercent) / 100)
                        ElseIf CreditCardTransactionMode = "CCTFC" Then
                            TransactionCharge = CreditCardTransactionFixCharge
                        End If
                        If TransactionCharge > 0 Then
                            DGVChargeType.Rows.Add(DSGlobal.Tables(0).Rows(0).Item("CHARGE_TYPE").ToString.Trim, TransactionCharge, DSGlobal.Tables(0).Rows(0).Item("CODE").ToString.Trim, DSGlobal.Tables(0).Rows(0).Item("CHARGE_NATURE").ToString.Trim)

                        End If
                        ' Totals are worked out again so that the new charge row appears in the
                        ' total and net.
                        TotalAmount = 0
                        For I = 0 To DGVChargeType.RowCount - 1
                            TotalAmount = TotalAmount + DGVChargeType.Rows(I).Cells("ColAmount").Value.ToString.Trim
                        Next
                        TotalAmount = TotalAmount + CInt(TxtAdmissionFees.Text.Trim)
                        TxtTotalAmount.Text = TotalAmount
                        TxtNetAmount.Text = TotalAmount - CDbl(TxtDiscountAmount.Text.Trim)
                    End If
                End If
            End If
        End If
        TotalAmount = 0
        I = 0
        ' The payment type sets the discount controls. FREE zeroes the discount, hides payment
        ' mode and shows only the admission fee as net. SUBSIDY opens discount entry and clears
        ' AadharRequired. FULL PAYMENT clears authority and discount.
        If CmbPaymentType.Text.Trim = "FREE" Then
            TxtDiscountAmount.Text = 0
            CmbAuthority.Enabled = True
            CmbAuthority.Enabled = True
            LblDiscountHead.Visible = False
            CmbDiscountHead.Visible = False
            TxtDiscountAmount.TabStop = False
            TxtNetAmount.Text = TxtAdmissionFees.Text
            LblPaymentMode.Visible = False
            CmbPaymentMode.Visible = False

        ElseIf CmbPaymentType.Text.Trim = "SUBSIDY" Then
            CmbAuthority.Enabled = True
            TxtDiscountAmount.ReadOnly = False
            CmbAuthority.Enabled = True
            LblDiscountHead.Visible = True
            CmbDiscountHead.Visible = True
            TxtDiscountAmount.TabStop = True
            LblPaymentMode.Visible = True
            CmbPaymentMode.Visible = True
            AadharRequired = False
        ElseIf CmbPaymentType.Text.Trim = "FULL PAYMENT" Then
            CmbAuthority.SelectedValue = 0
            CmbAuthority.Enabled = False
            LblDiscountHead.Visible = False
            CmbDiscountHead.Visible = False
            TxtDiscountAmount.TabStop = False
            TxtDiscountAmount.Text = 0
            LblPaymentMode.Visible = True
            CmbPaymentMode.Visible = True

        End If

    End Sub
    Private Sub BtnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

End Class
