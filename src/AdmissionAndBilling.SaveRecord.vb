Partial Public Class AdmissionAndBilling
    Inherits Form

    ''' <summary>
    ''' Writes the whole admission and billing entry inside one transaction on ConSNC. Running
    ''' numbers come first, then the room, admission and clinical rows when a reason for admission
    ''' is chosen, then payment rows, then diagnoses and cataract details. Slips are printed and the
    ''' form is cleared only after Commit succeeds.
    ''' </summary>
    Public Sub SaveRecord()

        ' IPANo starts as the number already shown for the patient, if there is one. An admission
        ' replaces it with a newly drawn number below, while a charge-only save keeps it.
        IPANo = DGVPatientDetail.Rows(0).Cells("ColIPANo").Value.ToString.Trim
        Dim IPNo As String = ""
        ReceiptNo = ""
        Dim MrNo As String
        Dim InvoiceNo As String = ""
        Dim Surgerytype As Char = Nothing
        ' The first character of MrNo picks between the F-prefixed and the plain counters
        ' throughout, so MrNo must not be empty.
        MrNo = DGVPatientDetail.Rows(0).Cells("ColMrNo").Value.ToString.Trim
        Dim Cmd As New SqlClient.SqlCommand
        Cmd.Connection = ConSNC
        ConSNC.Open()
        Dim Trans As SqlClient.SqlTransaction
        ' Every command below runs on this one transaction, so a failure before Commit undoes the
        ' counter increments as well as the data rows.
        Trans = ConSNC.BeginTransaction
        Cmd.Transaction = Trans
        Try
            ' Parameters stay on Cmd for every later command text, so each name is added once and
            ' statements that do not use a name ignore it. The room lookups use the trimmed text,
            ' while the ADM_ pair keeps the text as entered.
            Cmd.Parameters.AddWithValue("@ROOM_TYPE", CmbRoomType.Text.Trim)
            Cmd.Parameters.AddWithValue("@ROOM_NO", CmbRoomNo.Text.Trim)
            Cmd.Parameters.AddWithValue("@ADM_ROOM_TYPE", CmbRoomType.Text)
            Cmd.Parameters.AddWithValue("@ADM_ROOM_NO", CmbRoomNo.Text)
            Cmd.Parameters.AddWithValue("@PATIENT_STATUS", CmbPatientStatus.Text.Trim)
            Cmd.Parameters.AddWithValue("@EYE", CmbEye.Text)
            If DGVChargeType.Rows.Count <> 0 Then
                ' The counter is incremented before it is read, inside the transaction, so the
                ' receipt number read next is the new value with its prefix string in front. A
                ' receipt number exists only when there are charge rows, and later statements use
                ' @RECEIPT_NO only in that case.
                SQL = "UPDATE RUNNING_NUMBER_CONTROL SET CONTROL_VALUE=CONTROL_VALUE+1 WHERE RNCONTROL_CODE="
                If MrNo.Substring(0, 1) = "F" Then SQL += "'FRES_RECEIPT_NO'" Else SQL += "'RES_RECEIPT_NO'"
                Cmd.CommandText = SQL
                Cmd.ExecuteNonQuery()
                SQL = "SELECT CONTROL_STRING_VALUE+CAST(CONTROL_VALUE AS VARCHAR) FROM RUNNING_NUMBER_CONTROL WHERE RNCONTROL_CODE="
                If MrNo.Substring(0, 1) = "F" Then SQL += "'FRES_RECEIPT_NO'" Else SQL += "'RES_RECEIPT_NO'"
                Cmd.CommandText = SQL
                ReceiptNo = Cmd.ExecuteScalar
                Cmd.Parameters.AddWithValue("@RECEIPT_NO", ReceiptNo).DbType = DbType.String
            End If

            ' An invoice number is drawn when there is a net amount to collect or any charge row.
            ' The comparison of the text with 0 relies on VB converting the text to a number.
            If TxtNetAmount.Text <> 0 Or DGVChargeType.RowCount <> 0 Then
                SQL = "UPDATE RUNNING_NUMBER_CONTROL SET CONTROL_VALUE=CONTROL_VALUE+1 WHERE RNCONTROL_CODE='INVOICE_NO'"
                Cmd.CommandText = SQL
                Cmd.ExecuteNonQuery()
                SQL = "SELECT CONTROL_VALUE FROM RUNNING_NUMBER_CONTROL WHERE RNCONTROL_CODE='INVOICE_NO'"
                Cmd.CommandText = SQL
                InvoiceNo = Cmd.ExecuteScalar
                Cmd.Parameters.AddWithValue("@INVOICE_NO", InvoiceNo).DbType = DbType.String
            End If

            ' With a reason chosen, the room is checked and taken, the patient gets an IP number
            ' if needed, a new IPA number is drawn, and the clinical, in-patient, entry and ID
            ' rows are written.
            If CmbAdmittedfor.SelectedValue <> "" Then

                SQL = "SELECT COUNT(*) FROM CURRENT_ROOM_STATUS WHERE ACTIVE='Y' AND OCCUPY_FLAG_CODE='OFC003' " & _
                      "AND ROOM_TYPE=@ROOM_TYPE AND ROOM_NO=@ROOM_NO"
                Cmd.CommandText = SQL
                ' The room must still be vacant (OFC003) at save time, because another user may
                ' have taken it after the list was loaded. If it is not, everything so far,
                ' counters included, is rolled back, the room list is reloaded and focus goes back
                ' to the room choice.
                If Cmd.ExecuteScalar = 0 Then
                    Trans.Rollback()
                    ConSNC.Close()
                    MessageBox.Show("Sorry, this room is aloted to another person so plz choose another room", "Room already booked", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    CmbRoomType_Leave(New Object(), New EventArgs())
                    CmbRoomNo.Focus()
                    Exit Sub
                End If
                ' The room is marked occupied (OFC001) for this MR number. The OFC003 condition
                ' stops the update from touching a room that is no longer vacant.
                SQL = "UPDATE CURRENT_ROOM_STATUS SET OCCUPY_FLAG_CODE='OFC001',MR_NO='" & MrNo & "',OCCUPIED_DATE=GETDATE() WHERE ACTIVE='Y' AND " & _
                      "OCCUPY_FLAG_CODE='OFC003' AND ROOM_TYPE=@ROOM_TYPE AND ROOM_NO=@ROOM_NO"
                Cmd.CommandText = SQL
                Cmd.ExecuteNonQuery()
                ' An IP number is given once per patient, and one already on the registration row
                ' is reused. A new one is the counter value before this increment with its prefix
                ' string, and an F MR number adds another F in front.
                SQL = "SELECT COUNT(IP_NO) FROM PATIENT_REGISTRATION_MASTER WHERE MR_NO='" & MrNo & "' AND IP_NO IS NOT NULL"
                Cmd.CommandText = SQL
                If Cmd.ExecuteScalar = 0 Then
                    SQL = "UPDATE RUNNING_NUMBER_CONTROL SET CONTROL_VALUE=CONTROL_VALUE+1 WHERE RNCONTROL_CODE='IP_NO'"
                    Cmd.CommandText = SQL
                    Cmd.ExecuteNonQuery()
                    SQL = "SELECT CONTROL_STRING_VALUE+CAST(CONTROL_VALUE-1 AS VARCHAR) FROM RUNNING_NUMBER_CONTROL " & _
                          "WHERE RNCONTROL_CODE='IP_NO'"
                    Cmd.CommandText = SQL
                    IPNo = Cmd.ExecuteScalar
                    If MrNo.Substring(0, 1) = "F" Then IPNo = "F" + IPNo
                    SQL = "UPDATE PATIENT_REGISTRATION_MASTER SET IP_NO='" & IPNo & "' WHERE MR_NO='" & MrNo & "'"
                    Cmd.CommandText = SQL
                    Cmd.ExecuteNonQuery()
                Else
                    SQL = "SELECT IP_NO FROM PATIENT_REGISTRATION_MASTER WHERE MR_NO='" & MrNo & "'"
                    Cmd.CommandText = SQL
                    IPNo = Cmd.ExecuteScalar
                End If

                ' A new IPA number is drawn for every admission, from FIPA_NO or IPA_NO depending
                ' on the first letter of the MR number.
                If MrNo.Substring(0, 1) = "F" Then SQL = "UPDATE RUNNING_NUMBER_CONTROL SET CONTROL_VALUE=CONTROL_VALUE+1 WHERE RNCONTROL_CODE='FIPA_NO'" Else SQL = "UPDATE RUNNING_NUMBER_CONTROL SET CONTROL_VALUE=CONTROL_VALUE+1 WHERE RNCONTROL_CODE='IPA_NO'"
                Cmd.CommandText = SQL
                Cmd.ExecuteNonQuery()
                If MrNo.Substring(0, 1) = "F" Then SQL = "SELECT CONTROL_STRING_VALUE+CAST(CONTROL_VALUE AS VARCHAR) FROM RUNNING_NUMBER_CONTROL WHERE RNCONTROL_CODE='FIPA_NO'" Else SQL = "SELECT CONTROL_STRING_VALUE+CAST(CONTROL_VALUE AS VARCHAR) FROM RUNNING_NUMBER_CONTROL WHERE RNCONTROL_CODE='IPA_NO'"
                Cmd.CommandText = SQL
                IPANo = Cmd.ExecuteScalar.ToString.Trim
                SQL = "INSERT INTO CLINICAL_DETAIL(MR_NO,IPA_NO,PRE_OP,PRE_OP1,LENSTRE,LENSTLE,BP,DIABET,TENSIONRE,TENSIONLE" & _
                          ",DUCTRE,DUCTLE,ROOM,DISCHARGE_STATUS,COUNTER) VALUES('" & MrNo & "','" & IPANo & "',@PRE_OP,@PRE_OP1,'" & _
                          CmbStatRE.SelectedValue & "','" & _
                          CmbStatLE.SelectedValue & "',@BP,'"
                ' DIABET is Y only when the status text is exactly Diebetic. Any other status
                ' writes N.
                If CmbPatientStatus.Text = "Diebetic" Then SQL += "Y" Else SQL += "N"
                SQL += "',@TENSIONRE,@TENSIONLE,'_','_',NULL,'ADM'," & _
                      CmbCounter.SelectedValue & ")"
                Cmd.CommandText = SQL
                ' These parameters are added after CommandText is set but before the command runs,
                ' which is all ExecuteNonQuery needs.
                Cmd.Parameters.AddWithValue("@PRE_OP", CmbVisionRE.Text)
                Cmd.Parameters.AddWithValue("@PRE_OP1", CmbVisionLE.Text)
                Cmd.Parameters.AddWithValue("@BP", MTxtBP.Text)
                Cmd.Parameters.AddWithValue("@TENSIONRE", MTxtTensionRE.Text)
                Cmd.Parameters.AddWithValue("@TENSIONLE", MTxtTensionLE.Text)
                Cmd.ExecuteNonQuery()


                ' The date is the server date written month first. The same MM/dd/yyyy form is
                ' used for every date literal in this method.
                SQL = "INSERT INTO IN_PATIENT_DETAIL(IPA_NO,PATIENT_STATUS,IOL_POWER,DATE) VALUES('" & IPANo & "'," & _
                      "@PATIENT_STATUS,@IOL_POWER,'" & ServerDate.Date.ToString("MM/dd/yyyy") & "')"
                Cmd.CommandText = SQL
                Cmd.Parameters.AddWithValue("@IOL_POWER", CmbIOLPower.Text.Trim)
                Cmd.ExecuteNonQuery()

                SQL = "INSERT INTO ENTRY_DETAIL_MASTER(MR_NO,IPA_NO,MODULE_CODE,DATE,USER_CODE,REMARK) VALUES('" & MrNo & "','" & _
                            IPANo & "','ADM',GETDATE(),'" & USERCODE & "','ADMISSION')"
                Cmd.CommandText = SQL
                Cmd.ExecuteNonQuery()

                ' The ID proof is written only when the ID panel is enabled and a number has been
                ' typed.
                If PnlIDProof.Enabled And TxtIDNo.Text.Trim <> "" Then
                    SQL = "UPDATE PATIENT_REGISTRATION_MASTER SET ID_PROOF_CODE='" & CmbIDProof.SelectedValue.ToString & "',ID_NO=@ID_NO " & _
                          "WHERE MR_NO='" & MrNo & "' "
                    Cmd.CommandText = SQL
                    Cmd.Parameters.AddWithValue("@ID_NO", TxtIDNo.Text.Trim)
                    Cmd.ExecuteNonQuery()
                End If
            End If


            If CmbAdmittedfor.SelectedValue <> "" Then

                ' With a fee, the admission receipt number is the current counter value, and the
                ' counter is moved on only after the IP_ADMISSION row is written. With no fee, the
                ' column gets an empty string.
                If TxtAdmissionFees.Text <> 0 Then
                    SQL = "SELECT CONTROL_STRING_VALUE+CAST(CONTROL_VALUE AS VARCHAR) FROM RUNNING_NUMBER_CONTROL WHERE " & _
                      "RNCONTROL_CODE='ADM_REC_NO'"
                    Cmd.CommandText = SQL
                    AdmRecNo = Cmd.ExecuteScalar
                Else
                    AdmRecNo = ""
                End If

                ' Surgerytype takes the ICD type code of the chosen reason when that code is T or
                ' O.
                SQL = "SELECT ICD_TYPE_CODE FROM ICD_CODE_MASTER WHERE ICD_TYPE_CODE IN ('T','O') AND ICD_CODE='" & CmbAdmittedfor.SelectedValue & "'"
                Cmd.CommandText = SQL
                Surgerytype = Cmd.ExecuteScalar

                SQL = "INSERT INTO IP_ADMISSION(IPA_NO,MR_NO,SURGERY_CODE,SURGERY_TYPE_CODE,ADMISSION_DATE,ROOM_TYPE,ROOM_NO,RECEIPT_NO," & _
                      "EXPECTED_DISCHARGE_DATE,DOCTOR_CODE,CATEGORY_CODE,ANESTHESIA,COUNSEL_CASE_NO,DISCHARGE_STATUS,EYE,TINVOICE_NO,IP_NO,ADM_TYPE,CAMP_CODE,C_AMT,PATIENT_TYPE,ADM_REC_NO) " & _
                      "VALUES('" & IPANo & "','" & MrNo & "','" & CmbAdmittedfor.SelectedValue & "','" & Surgerytype & "',GETDATE()," & _
                      "@ADM_ROOM_TYPE,@ADM_ROOM_NO,"

                ' A receipt number is linked to the admission only when the net amount exceeds the
                ' admission fee. For example, a net of 1500 with a fee of 500 leaves 1000, so the
                ' receipt is linked, while a net of 500 with the same fee writes NULL.
                If (TxtNetAmount.Text.Trim - TxtAdmissionFees.Text.Trim > 0) Then SQL += "'" & ReceiptNo & "'" Else SQL += "NULL"
                SQL += ",GETDATE(),'401','" & CmbPaymentType.SelectedValue & "','"

                ' The age is the ColAgeSex text with its last two characters dropped, so what
                ' remains must be a whole number. Over 18 gives AN002, otherwise AN001, and the
                ' same rule fills IP_SURGERY_DTL below.
                If CInt(DGVPatientDetail.Rows(0).Cells("ColAgeSex").Value.ToString.Substring(0, DGVPatientDetail.Rows(0).Cells("ColAgeSex").Value.ToString.Length - 2)) > 18 Then SQL += "AN002" Else SQL += "AN001"

                SQL += "','" & CounselCaseNo & "','ADM',@EYE,"
                ' The invoice number is linked only when the net amount is above zero.
                If TxtNetAmount.Text.Trim > 0 Then SQL += "'" & InvoiceNo & "'" Else SQL += "NULL"
                SQL += ",'" & IPNo & "',@ADM_ROOM_TYPE,'" & DGVPatientDetail.Rows(0).Cells("ColCampCode").Value.ToString.Trim & "'," & TxtAdmissionFees.Text.Trim & ",'" & CmbPatientType.SelectedValue.ToString.Trim & "','" & AdmRecNo & "')"
                Cmd.CommandText = SQL
                Cmd.ExecuteNonQuery()

                If TxtAdmissionFees.Text <> 0 Then
                    Cmd.CommandText = "UPDATE RUNNING_NUMBER_CONTROL SET CONTROL_VALUE=CONTROL_VALUE+1 WHERE RNCONTROL_CODE='ADM_REC_NO'"
                    Cmd.ExecuteNonQuery()
                End If

                If TxtAdmissionFees.Text <> 0 Then

                    ' The fee goes into cash detail with an empty receipt number. When the payment
                    ' mode combo is hidden, which CalculateAmount does for FREE, the category is
                    ' CATC001 and the mode PC001.
                    SQL = "INSERT INTO CASH_DETAIL_MASTER(INVOICE_NO,RECEIPT_NO,MR_NO,IPA_NO,MODULE_CODE,CHARGE_TYPE_CODE,DATE, SYS_DATE, " & _
                                           "CATEGORY_CODE, AMOUNT, USER_CODE, BILL_STATUS, PAYMENT_MODE) VALUES('" & InvoiceNo & "','','" & _
                                            MrNo & "','" & IPANo & "','" & AdmissionChargeModuleCode & "','" & AdmissionChargeCode & "','" & _
                                            ServerDate.Date.ToString("MM/dd/yyyy") & "'" & ",GETDATE()" & ",'" & _
                                            IIf(CmbPaymentMode.Visible, CmbPaymentType.SelectedValue.ToString, "CATC001") & "'," & _
                                            TxtAdmissionFees.Text & ",'" & USERCODE & "','BILLING','" & IIf(CmbPaymentMode.Visible, CmbPaymentMode.SelectedValue.ToString, "PC001") & "')"
                    Cmd.CommandText = SQL
                    Cmd.ExecuteNonQuery()

                End If
                SQL = ""
                ' Each associated condition becomes a PRE_OP_COMP row, with the code in its eye's
                ' column and '11' in the other column. BE writes one row for each eye, and all the
                ' rows go as one batch.
                For Each Dgv As DataGridViewRow In DGVAssociatedCondition.Rows

                    If Dgv.Cells("ColEye").Value.ToString.Trim = "LE" Then
                        SQL += "INSERT INTO PRE_OP_COMP(ASS_COND_RE,ASS_COND_LE,IPA_NO) VALUES('11','" & Dgv.Cells("ColCode").Value.ToString.Trim & "','" & IPANo & "') "
                    ElseIf Dgv.Cells("ColEye").Value.ToString.Trim = "RE" Then
                        SQL += "INSERT INTO PRE_OP_COMP(ASS_COND_RE,ASS_COND_LE,IPA_NO) VALUES('" & Dgv.Cells("ColCode").Value.ToString.Trim & "','11','" & IPANo & "') "
                    ElseIf Dgv.Cells("ColEye").Value.ToString.Trim = "BE" Then
                        SQL += "INSERT INTO PRE_OP_COMP(ASS_COND_RE,ASS_COND_LE,IPA_NO) VALUES('11','" & Dgv.Cells("ColCode").Value.ToString.Trim & "','" & IPANo & "') " + _
                               "INSERT INTO PRE_OP_COMP(ASS_COND_RE,ASS_COND_LE,IPA_NO) VALUES('" & Dgv.Cells("ColCode").Value.ToString.Trim & "','11','" & IPANo & "') "
                    End If

                Next
                ' With no rows, SQL stays empty and the batch is skipped.
                If DGVAssociatedCondition.Rows.Count <> 0 Then
                    Cmd.CommandText = SQL
                    Cmd.ExecuteNonQuery()
                End If
                SQL = "INSERT INTO IP_ACCOUNT(IPA_NO,MR_NO,STATUS,SYSTEM,IP_NO) VALUES('" & IPANo & "','" & MrNo & "','ADM','" & _
                      ServerDate.Date.ToString("MM/dd/yyyy") & "','" & IPNo & "')"
                Cmd.CommandText = SQL
                Cmd.ExecuteNonQuery()


                ' The surgery is recorded as approved (Y) and not yet done (N).
                SQL = "INSERT INTO IP_SURGERY_DTL(IPA_NO,SURGERY_CODE,SURGERY_TYPE_CODE,ANAESTHESIA,DOCTOR_CODE,EYE,SURGERY_APPROVAL,SURGERY_DONE) " & _
                    "VALUES('" & IPANo & "','" & CmbAdmittedfor.SelectedValue & "','" & Surgerytype & "','"

                If CInt(DGVPatientDetail.Rows(0).Cells("ColAgeSex").Value.ToString.Substring(0, DGVPatientDetail.Rows(0).Cells("ColAgeSex").Value.ToString.Length - 2)) > 18 Then SQL += "AN002" Else SQL += "AN001"

                SQL += "','',@EYE,'Y','N')"
                Cmd.CommandText = SQL
                Cmd.ExecuteNonQuery()

            End If
            ' Payment rows are written when the net amount goes beyond the admission fee. Charges
            ' are split by module into MOD4 admission charges and MOD2 OPD charges. The whole
            ' discount comes off the admission charges when there are any, otherwise off the OPD
            ' charges. For example, MOD4 800, MOD2 300 and a discount of 100 give 700 and 300.
            If TxtNetAmount.Text.Trim - TxtAdmissionFees.Text.Trim > 0 Then
                Dim AdmChargeAmount As Double = 0
                Dim OPDAmount As Double = 0
                For Each DGV As DataGridViewRow In DGVChargeType.Rows
                    If DGV.Cells("ColType").Value = "MOD4" Then
                        AdmChargeAmount += DGV.Cells("ColAmount").Value.ToString.Trim
                    ElseIf DGV.Cells("ColType").Value = "MOD2" Then
                        OPDAmount += DGV.Cells("ColAmount").Value.ToString.Trim
                    End If
                Next
                If AdmChargeAmount <> 0 Then
                    AdmChargeAmount -= TxtDiscountAmount.Text.Trim
                Else
                    OPDAmount -= TxtDiscountAmount.Text.Trim
                End If
                ' A negative share means the discount is larger than the charges it came off, so
                ' the whole save is rolled back.
                If AdmChargeAmount < 0 Then
                    Trans.Rollback()
                    ConSNC.Close()
                    MessageBox.Show("Admission Charge Amount holded Negative Value !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                If OPDAmount < 0 Then
                    Trans.Rollback()
                    ConSNC.Close()
                    MessageBox.Show("OPD Charge Amount holded Negative Value !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                SQL = ""
                ' The cash-paid and invoice rows carry the admission-charge share. They are
                ' written when the patient is being admitted now or already has an IPA number.
                If AdmChargeAmount <> 0 And (CmbAdmittedfor.SelectedValue <> "" Or DGVPatientDetail.Rows(0).Cells("ColIPANO").Value.ToString.Trim <> "") Then

                    SQL += "INSERT INTO CASH_PAID(OPERATOR_CODE,MODULE_CODE,MR_NO,IPA_NO,RECEIPT_NO,FEES_PAID,DATE,TRANSACTION_CODE,CATEGORY_CODE,SYSDATE,OP_IP_FLAG,PAYMODE_CODE,OUTSTANDING,INVOICE_NO) VALUES(" & _
                        "'" & USERCODE & "','MOD4','" & MrNo & "','" & IPANo & "',@RECEIPT_NO," & AdmChargeAmount & ",'" & ServerDate.Date.ToString("MM/dd/yyyy") & "','RECPT','" & CmbPaymentType.SelectedValue & "',GETDATE(),'IP','" & CmbPaymentMode.SelectedValue.ToString & "','N',@INVOICE_NO) " + _
                          "INSERT INTO INVOICE_MASTER(INVOICE_NO,INVOICE_DATE,INVOICE_VALUE,INVOICE_RECEIVED_VALUE,MODULE_CODE) " + _
                          "VALUES(@INVOICE_NO,'" & ServerDate.Date.ToString("MM/dd/yyyy") + "'," & AdmChargeAmount & "," & AdmChargeAmount & ",'MOD4') "

                    Cmd.CommandText = SQL
                    Cmd.ExecuteNonQuery()

                End If
                AdmChargeAmount = Disposing
                OPDAmount = Disposing
            End If

            SQL = ""

            ' A without-ID entry is logged when the box is ticked and an authority is chosen.
            If (ChkWithoutAadhar.Checked And CmbAadharAuthority.Text.Trim <> "") Then

                SQL += "INSERT INTO WithoutIDEntry_Details(OPERATOR_CODE,MODULE_CODE,MR_NO,IPA_NO,Entry_Date,SYSDATE,AUTHORITY_CODE,CANCEL) VALUES(" & _
                      "'" & USERCODE & "','MOD4','" & MrNo & "','" & IPANo & "','" & ServerDate.Date.ToString("MM/dd/yyyy") & "','" & ServerDate.Date.ToString("MM/dd/yyyy") & "','" & CmbAadharAuthority.SelectedValue & "','N')"
                Cmd.CommandText = SQL
                Cmd.ExecuteNonQuery()

            End If

            SQL = ""

            ' Each charge row adds a cash detail insert to one batch. Category CATC002 records the
            ' payment mode as HPA instead of the selected mode.
            If DGVChargeType.Rows.Count <> 0 Then
                For Each DGV As DataGridViewRow In DGVChargeType.Rows

                    SQL += "INSERT INTO CASH_DETAIL_MASTER(INVOICE_NO,RECEIPT_NO,MR_NO,IPA_NO,MODULE_CODE,CHARGE_TYPE_CODE,DATE,SYS_DATE," + _
                             "CATEGORY_CODE,AMOUNT,USER_CODE,PAYMENT_MODE) VALUES(@INVOICE_NO,@RECEIPT_NO,'" & MrNo & "','" & IPANo & "','" & DGV.Cells("ColType").Value.ToString.Trim & "'," + _
                              "'" & DGV.Cells("ColTypeCode").Value.ToString.Trim & "','" & ServerDate.Date.ToString("MM/dd/yyyy") & "',GETDATE(),'" & _
                              CmbPaymentType.SelectedValue & "'," & DGV.Cells("ColAmount").Value & ",'" & USERCODE & "'," & _
                              If(CmbPaymentType.SelectedValue.ToString = "CATC002", "'HPA'", "'" & CmbPaymentMode.SelectedValue.ToString & "'") & ") "

                    Dim dtCloned As DataTable = DSChargeList.Tables(0).Clone()
                    Dim arrDr() As DataRow = DSChargeList.Tables(0).Select("CODE='" & DGV.Cells("ColTypeCode").Value & "'", "CODE")

                    For Each dr As DataRow In arrDr

                        ' Charges flagged MULTIPLY in the charge list also get a per-day row, with
                        ' the amount divided by NoOfDays. For example, 3000 over 3 days stores
                        ' 1000 per day, so NoOfDays must hold a non-zero number here.
                        If dr("MULTIPLY").ToString.Trim = "Y" Then

                            SQL += "INSERT INTO OTHER_CHARGE_DETAIL(RECEIPT_NO,MR_NO,IPA_NO,CHARGE_CODE,CHARGE_TYPE,ROOM_CHARGE_PER_DAY,NO_OF_DAYS," + _
                                     "TOTAL_ROOM_CHARGE,DATE) VALUES(@RECEIPT_NO,'" & MrNo & "','" & IPANo & "','" & DGV.Cells("ColTypeCode").Value & "','" & DGV.Cells("ColChargeType").Value & "'," & _
                                     DGV.Cells("ColAmount").Value.ToString.Trim / NoOfDays & "," & NoOfDays & "," & DGV.Cells("ColAmount").Value & ",GETDATE()) "

                        End If

                    Next
                    dtCloned = Nothing
                    arrDr = Nothing
                Next
                ' For FREE and SUBSIDY, the total less the admission fee and the discount as
                ' subsidy amount are recorded. The subsidy head is filled only for SUBSIDY, and
                ' FREE records the mode as HPA.
                If CmbPaymentType.Text.Trim = "FREE" Or CmbPaymentType.Text.Trim = "SUBSIDY" Then
                    SQL += "INSERT INTO CASH_PAYMENT_DETAIL(INVOICE_NO,IPA_NO,MR_NO,RECEIPT_NO,DATE,CATEGORY_CODE,TOTAL_AMOUNT,SUBSIDY_AMOUNT,SUBSIDY_HEAD,AUTHORITY_CODE,PAYMENT_MODE) " + _
                            "VALUES(@INVOICE_NO,'" & IPANo & "','" & MrNo & "',@RECEIPT_NO,'" & ServerDate.Date.ToString("MM/dd/yyyy") & "','" & CmbPaymentType.SelectedValue & "'"
                    SQL += "," & TxtTotalAmount.Text.Trim - TxtAdmissionFees.Text.Trim & "," & CDbl(TxtDiscountAmount.Text.Trim) & ",'"
                    If CmbPaymentType.Text.Trim = "SUBSIDY" Then SQL += CmbDiscountHead.SelectedValue.ToString.Trim
                    SQL += "','" & CmbAuthority.SelectedValue & "'," & If(CmbPaymentType.Text.Trim = "FREE", "'HPA'", "'" & CmbPaymentMode.SelectedValue & "'") & ") "
                End If
            End If
            ' The corporate, card and mixed-mode rows join the same batch when there is a net
            ' amount and the payment mode combo is visible. With no charge rows, their receipt
            ' number is an empty string, because @RECEIPT_NO was never added.
            If TxtNetAmount.Text <> 0 Then

                ' Corporate payment applies to PC006, or to mixed mode PC008 when either split is
                ' PC006. In mixed mode the amount is that split's share and the subsidy is 0.
                If ((CmbPaymentMode.SelectedValue.ToString.Trim = "PC006") Or (CmbPaymentMode.SelectedValue.ToString.Trim = "PC008" And (FirstPaymode = "PC006" Or SecondPaymode = "PC006"))) And CmbPaymentMode.Visible = True Then
                    SQL += " INSERT INTO CORPORATE_PAYMENT_DETAIL(INVOICE_NO,IPA_NO,MR_NO,RECEIPT_NO,DATE,MODULE_CODE,CORPORATE_CODE,CORPORATE_PAYMENT_TYPE_CODE,TOTAL_AMOUNT,SUBSIDY_AMOUNT,LOGIN_CODE) " + _
                     "VALUES(@INVOICE_NO,'" & IPANo & "','" & MrNo & "'," & IIf(DGVChargeType.RowCount <> 0, "@RECEIPT_NO", "''") & ",@DATE,'','" & CorporateCode & "','" & _
                    CmbPaymentType.SelectedValue.ToString & "'," & _
                    If(CmbPaymentMode.SelectedValue.ToString = "PC008", IIf(FirstPaymode = "PC006", FirstModeAmount, SecondModeAmount), CDbl(TxtTotalAmount.Text.Trim)) & "," & _
                    If(CmbPaymentMode.SelectedValue = "PC008", 0, CDbl(TxtDiscountAmount.Text.Trim)) & ",'" & USERCODE & "')"
                End If
                ' Card payment uses TotalCreditAmount from CalculateAmount, which is taken before
                ' the card fee row is added.
                If ((CmbPaymentMode.SelectedValue.ToString.Trim = "PC002") Or (CmbPaymentMode.SelectedValue.ToString = "PC008" And (FirstPaymode = "PC002" Or SecondPaymode = "PC002"))) And CmbPaymentMode.Visible = True Then

                    SQL += " INSERT INTO CREDIT_CARD_PAYMENT_DETAIL(INVOICE_NO,IPA_NO,MR_NO,RECEIPT_NO,DATE,TID,PAYMENT_TYPE_CODE,TOTAL_AMOUNT,SUBSIDY_AMOUNT,TRANSACTION_PERCENT,TRANSACTION_CHARGE,NET_CREDIT_AMOUNT,LOGIN_CODE) " + _
                       "VALUES(@INVOICE_NO,'" & IPANo & "','" & MrNo & "'," & IIf(DGVChargeType.RowCount <> 0, "@RECEIPT_NO", "''") & ",@DATE,'" & CreditTID & "','" & CmbPaymentType.SelectedValue.ToString & "'," & TotalCreditAmount & "," & If(CmbPaymentMode.SelectedValue = "PC008", 0, CDbl(TxtDiscountAmount.Text.Trim)) & ",'"

                    ' CCTP writes the percent and TransactionCharge. CCTFC leaves the percent
                    ' empty and writes TransactionCharge. Off leaves the percent empty and writes
                    ' a charge of 0.
                    If CreditCardTransactionMode = "Off" Then
                        SQL += "',0"
                    ElseIf CreditCardTransactionMode = "CCTP" Then
                        SQL += CreditCardTransactionPercent & "'," & TransactionCharge
                    ElseIf CreditCardTransactionMode = "CCTFC" Then
                        SQL += "'," & TransactionCharge
                    End If

                    ' Outside mixed mode, the net credit is the credit base less the discount plus
                    ' the fee. In mixed mode it is the base plus the fee. For example, a base of
                    ' 2000 with no discount at 2 percent gives a fee of 40 and a net credit of
                    ' 2040.
                    SQL += "," & IIf(CmbPaymentMode.SelectedValue = "PC008", TotalCreditAmount + TransactionCharge, TotalCreditAmount - CDbl(TxtDiscountAmount.Text) + TransactionCharge) & ",'" & USERCODE & "')"

                End If
                ' Mixed mode records both split modes and their amounts, together with the total
                ' and the discount.
                If CmbPaymentMode.SelectedValue.ToString.Trim = "PC008" And CmbPaymentMode.Visible = True Then
                    SQL += " INSERT INTO MIX_PAYMENT_MODE_DETAIL(INVOICE_NO,IPA_NO,MR_NO,RECEIPT_NO,DATE,PAYMENT_TYPE_CODE,TOTAL_AMOUNT,SUBSIDY_AMOUNT,FIRST_PAYMENT_MODE,SECOND_PAYMENT_MODE,FIRST_MODE_AMOUNT,SECOND_MODE_AMOUNT,LOGIN_CODE) VALUES(@INVOICE_NO,'" & IPANo & "','" & MrNo & "'," & IIf(DGVChargeType.RowCount <> 0, "@RECEIPT_NO", "''") & _
                     ",GETDATE(),'" & CmbPaymentType.SelectedValue.ToString & "'," & CDbl(TxtTotalAmount.Text) & "," & CDbl(TxtDiscountAmount.Text) & ",'" & FirstPaymode & "','" & SecondPaymode & "'," & FirstModeAmount & "," & SecondModeAmount & ",'" & USERCODE & "')"
                End If

            End If

            ' @DATE is added here because both the batch below and the diagnosis rows after it use
            ' it.
            Cmd.Parameters.AddWithValue("@DATE", ServerDate.Date).DbType = DbType.Date
            ' The payment batch built above runs as one command.
            If SQL <> "" Then
                Cmd.CommandText = SQL
                Cmd.ExecuteNonQuery()
            End If

            'Multi Diagnose
            For count1 As Int16 = 0 To DGVAdmittedfor.Rows.Count() - 1
                ' SQL errors are rethrown so the outer handler rolls everything back. Any other
                ' error on a row skips just that diagnosis.
                Try
                    If DGVAdmittedfor.Rows(count1).Cells("ColCmbAdmittedfor").Value.ToString.Trim() <> "" Then

                        Cmd.CommandText = "SELECT ICD_TYPE_CODE FROM ICD_CODE_MASTER WHERE ICD_TYPE_CODE IN ('T','O') AND ICD_CODE='" & DGVAdmittedfor.Rows(count1).Cells("ColCmbAdmittedfor").Value.ToString.Trim() & "'"
                        Surgerytype = Cmd.ExecuteScalar
                        SQL = "INSERT INTO IP_ADMISSION_MULTI_DIAGNOSE(IPA_NO,ICD_CODE,ICD_TYPE_CODE,ADMISSIOIN_DATE) VALUES('" & IPANo & "','" & DGVAdmittedfor.Rows(count1).Cells("ColCmbAdmittedfor").Value.ToString.Trim() & "','" & Surgerytype & "',@DATE)"
                        Cmd.CommandText = SQL
                        Cmd.ExecuteNonQuery()

                    End If
                Catch ex As SqlClient.SqlException
                    Throw
                Catch ex As Exception
                End Try
            Next

            ' Cataract details are saved only for codes in the CAT, IOL or PHACO groups. This is
            ' the same test the reason combo's Leave handler uses before showing the cataract
            ' form.
            If CataractQualityProject Then

                SQL = "SELECT ICD_CODE FROM ICD_CODE_MASTER1 WHERE GROUP_CODE IN ('CAT','IOL','PHACO') AND ICD_CODE='" & CmbAdmittedfor.SelectedValue & "'"
                Cmd.CommandText = SQL
                If CmbAdmittedfor.SelectedValue.ToString.Trim <> "" And Cmd.ExecuteScalar <> "" Then


                    SQL = "INSERT INTO CATARACT_DETAIL_ADMISSION(IPA_NO,SURGERY_CODE,FUNDUS_CODE,K1_READING,K2_READING,AXIAL_LENGTH,BLOOD_SUGAR) " + _
                                             "VALUES('" & IPANo & "','" & CmbAdmittedfor.SelectedValue & "','" & CataractDetail.CmbFundasType.SelectedValue & "',@K1_READING,@K2_READING,@AXIAL_LENGTH,@BLOOD_SUGAR) "
                    Cmd.Parameters.AddWithValue("@K1_READING", CataractDetail.MTxtK1.Text.Trim)
                    Cmd.Parameters.AddWithValue("@K2_READING", CataractDetail.MTxtK2.Text.Trim)
                    Cmd.Parameters.AddWithValue("@AXIAL_LENGTH", CataractDetail.MTxtAxialLength.Text.Trim)
                    Cmd.Parameters.AddWithValue("@BLOOD_SUGAR", CataractDetail.MTxtBloodSugar.Text.Trim)

                    Dim CataractTypeIndex As Integer = 0
                    ' Each checked cataract type gets its own numbered parameter, so the names do
                    ' not clash on the shared command. Its code is looked up by name inside the
                    ' insert.
                    For Each Item In CataractDetail.ChkTypeofCataract.CheckedItems
                        SQL += "INSERT INTO CATARACT_TYPE_DETAIL_ADMISSION(IPA_NO,CATARACT_TYPE_CODE) VALUES('" & IPANo & "',(SELECT CODE FROM TYPE_OF_CATARACT_MASTER WHERE CATARACT_TYPE=@CATARACT_TYPE" & CataractTypeIndex & ")) "
                        Cmd.Parameters.AddWithValue("@CATARACT_TYPE" & CataractTypeIndex, Item.ToString)
                        CataractTypeIndex += 1
                    Next


                    Cmd.CommandText = SQL
                    Cmd.ExecuteNonQuery()

                End If

            End If

            ' After Commit, the transaction's Connection becomes Nothing. The handler below uses
            ' this to tell a failed save from a failure during printing.
            Trans.Commit()

            If CmbAdmittedfor.SelectedValue <> "" Then AdmissionSlipPrinting()

            If DGVChargeType.Rows.Count <> 0 Then BillSlipPrinting()

            ' The SQL variable is reused to hold the message text.
            If CmbAdmittedfor.SelectedValue = "" Then SQL = "Congratulation, Record Sucessfully Saved !" Else SQL = "Congratulation, Record Sucessfully Saved !" + vbCrLf + "and In Patient Admission No. is " + IPANo

            MessageBox.Show(SQL, "Done", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Catch ex As Exception
            ' A failure before Commit rolls the save back and leaves the form's data in place for
            ' another try.
            If Trans.Connection IsNot Nothing Then
                Trans.Rollback()
                ConSNC.Close()
                MessageBox.Show("Error: Record Sucessfully not saved !" + vbCrLf + ex.Message, "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ConSNC.Close()
                MessageBox.Show("Record Sucessfully Saved, but an error occurred afterwards !" + vbCrLf + ex.Message, "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Exit Sub
        End Try
        ' ClearData runs only when the save reaches this point. It resets the form, hides it and
        ' opens the MR number entry for the next patient.
        ConSNC.Close()

        Cmd = Nothing
        Trans = Nothing
        IPNo = Nothing
        MrNo = Nothing
        InvoiceNo = Nothing
        Surgerytype = Nothing

        ClearData()

    End Sub

End Class
