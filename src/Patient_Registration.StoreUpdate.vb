' Saves one optical order from the registration form in a single SQL Server transaction, then
' resets the form for the next entry. When a fitted item or a frame is chosen, the method first
' checks that its stock balance is above zero and stops with a message if not. It then builds one
' T-SQL batch. The batch gives the order a per-day order number and, for some fitted sales, a
' per-year receipt number. It inserts the order, issues one unit from stock and adds a
' medical-record procedure row. It ends by returning the final order number, which drives slip
' printing.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Partial Public Class Patient_Registration
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads every value from the form's controls and from shared state (PTS_GROUPCODE, INT_SERNO,
    ''' USERCODE, ServerDate, DiscountAmount, DiscountPercentage). Nothing is written if the stock
    ''' check fails.
    ''' </summary>
    Private Sub STOREUPDATE()
        Dim NO_OF_ARTICLE As Integer = 0
        Dim ITEM As String = ""
        Dim ARTICLE As String = ""
        ' Only fitted sales and frame sales use stock. When fitted is "Yes", the fitted article is
        ' the one checked, even if a frame is also chosen.
        If Trim(Cmb_fitted.Text) = "Yes" Or CmbFrame.Text.Trim <> "" Then
            If Cmb_fitted.Text.Trim = "Yes" Then
                ITEM = "FITTED"
                ARTICLE = CmbFitted.Text.Trim
            Else
                ITEM = "FRAME"
                ARTICLE = CmbFrame.Text.Trim
            End If

            ' Looks up the current balance of the chosen article for the chosen shop. The item
            ' name is FITTED or FRAME.
            SQL = "SELECT BALANCE FROM STOCK_STATUS WHERE SHOP_NAME=@SHOP_NAME AND ITEM_NAME=@ITEM_NAME AND ARTICLE_NAME=@ARTICLE_NAME"
            Dim ADP_ARTICLE As New SqlDataAdapter(SQL, ConOptical)
            ADP_ARTICLE.SelectCommand.Parameters.AddWithValue("@SHOP_NAME", Trim(CmbOpticalShop.Text))
            ADP_ARTICLE.SelectCommand.Parameters.AddWithValue("@ITEM_NAME", ITEM)
            ADP_ARTICLE.SelectCommand.Parameters.AddWithValue("@ARTICLE_NAME", ARTICLE)
            Dim DS_ARTICLE As New DataSet
            ADP_ARTICLE.Fill(DS_ARTICLE, "STOCK_STATUS")
            ' Both exits happen before any connection or transaction is opened. That covers a
            ' missing stock row and a zero or negative balance, and neither case leaves partial
            ' data.
            If DS_ARTICLE.Tables("STOCK_STATUS").Rows.Count = 0 Then
                MessageBox.Show("Item is not available", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            ElseIf DS_ARTICLE.Tables("STOCK_STATUS").Rows(0).Item("BALANCE") <= 0 Then
                MessageBox.Show("Item is not available(Balance=0)", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Holds the balance before this issue. For a balance of 5, the ledger row later
            ' records 5 and 4, and STOCK_STATUS drops from 5 to 4.
            NO_OF_ARTICLE = CInt(DS_ARTICLE.Tables("STOCK_STATUS").Rows(0).Item("BALANCE").ToString)
        End If
        Dim PATIENT_NO As String
        ' Group code "1" identifies the patient by the internal serial number. Other groups use
        ' the typed registration number.
        If PTS_GROUPCODE = "1" Then
            PATIENT_NO = INT_SERNO
        Else
            PATIENT_NO = Trim(Txt_RegNo.Text)
        End If
        Dim REGISTRATION_NO, SERIAL_NO_OP As String
        ' The two identifiers are mutually exclusive. Group "1" stores an empty REG_NO plus the
        ' serial, and other groups store the upper-cased registration number plus an empty
        ' SER_NO_OP.
        If PTS_GROUPCODE = "1" Then
            REGISTRATION_NO = ""
            SERIAL_NO_OP = INT_SERNO
        Else
            REGISTRATION_NO = UCase(Txt_RegNo.Text)
            SERIAL_NO_OP = ""
        End If
        Dim ORDER_TYPE, GLASS_TYPE, FRAME_TYPE, FITTED_TYPE, DELIVERED_BY, PRD_COMPLETE As String
        ' The Short conversions below run before the Try block, so a conversion error leaves the
        ' method before the connection is touched.
        Dim GLASS_AMOUNT, FRAME_AMOUNT, FITTED_AMOUNT, BALANCE_AMOUNT, D_BALANCE As Short
        ' A fitted sale is recorded as an immediate DELIVERY by the current user and marked
        ' complete. It carries only the fitted amount, and its remaining balance goes to
        ' D_BALANCE. Otherwise it is an ORDER with glass and frame amounts and an open
        ' BALANCE_AMOUNT.
        If Cmb_fitted.Text = "Yes" Then
            ORDER_TYPE = "DELIVERY"
            FITTED_TYPE = CmbFitted.Text.Trim
            ' Unused type and user columns receive the literal text NULL, not a database null.
            FRAME_TYPE = "NULL"
            GLASS_TYPE = "NULL"
            FITTED_AMOUNT = CShort(TxtFittedAmount.Text.Trim)
            GLASS_AMOUNT = 0
            FRAME_AMOUNT = 0
            BALANCE_AMOUNT = 0
            DELIVERED_BY = USERCODE
            D_BALANCE = CShort(TxtBalanceAmount.Text.Trim)
            PRD_COMPLETE = "YES"
        Else
            ORDER_TYPE = "ORDER"
            FITTED_TYPE = "NULL"
            If CmbFrame.Text.Trim = "" Then
                FRAME_TYPE = "NULL"
            Else
                FRAME_TYPE = CmbFrame.Text.Trim
            End If
            If CmbGlass.Text.Trim = "" Then
                GLASS_TYPE = "NULL"
            Else
                GLASS_TYPE = CmbGlass.Text.Trim
            End If

            FITTED_AMOUNT = 0
            GLASS_AMOUNT = CShort(TxtGlassAmount.Text.Trim)
            FRAME_AMOUNT = CShort(TxtFrameAmount.Text.Trim)
            BALANCE_AMOUNT = CShort(TxtBalanceAmount.Text.Trim)
            D_BALANCE = 0
            DELIVERED_BY = "NULL"
            PRD_COMPLETE = "NO"
        End If
        ' Only SUBSIDY carries a discount. FREE, PAID and any other category leave the Short at 0.
        Dim DISCOUNT_AMOUNT As Short
        If (CmbPaymentCategory.Text = "FREE") Then
            DISCOUNT_AMOUNT = 0
        ElseIf (CmbPaymentCategory.Text = "PAID") Then
            DISCOUNT_AMOUNT = 0
        ElseIf (CmbPaymentCategory.Text = "SUBSIDY") Then
            DISCOUNT_AMOUNT = CShort(DiscountAmount)
        End If
        ' Starts one batch whose BEGIN is closed by the END at the very end of the batch.
        ' @MAX_REC_NO stays 0 unless the receipt branch below sets it.
        SQL = "DECLARE @MAX_REC_NO INT, @MAX_ORDER_NO INT, @MAX_ON INT BEGIN SET @MAX_REC_NO=0 "
        ' A receipt number is assigned only to fitted sales with a nonzero actual amount. It is 1
        ' for the first order of the current year, otherwise the year's highest REC_NO plus 1.
        If Cmb_fitted.Text.Trim = "Yes" And Trim(TxtActualAmount.Text) <> 0 Then
            SQL = SQL & "IF (SELECT COUNT(*) FROM OPTICAL_SHOP WHERE YEAR(ORDER_DATE)='" & Date.Today.Year & "')=0 SET @MAX_REC_NO=1 Else SET @MAX_REC_NO=(SELECT MAX(REC_NO)+1  FROM OPTICAL_SHOP WHERE YEAR(ORDER_DATE)='" & Date.Today.Year & "') "
        End If
        ' The order number restarts each day. It is 1 if no order exists on the picker date,
        ' otherwise that day's maximum plus 1. If another save took the same number, the count
        ' reaches 2, and this row alone is renumbered to the new maximum plus 1. The row is
        ' matched by shop, patient type, name, REG_NO, IPA number and total. Example: the day's
        ' max is 7, both saves get 8, and this one moves to 9. @MAX_ORDER_NO then follows it, so
        ' the later statements use 9.
        SQL = SQL & "IF (SELECT COUNT(*) FROM OPTICAL_SHOP WHERE ORDER_DATE='" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "')=0 SET @MAX_ORDER_NO=1 ELSE SET @MAX_ORDER_NO=(SELECT MAX(ORDER_NO)+1 FROM OPTICAL_SHOP WHERE ORDER_DATE='" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "') " & _
                                      "INSERT INTO OPTICAL_SHOP(REG_NO,OPTICALSHOP,PATIENT_TYPE,ORDER_DATE,ORDER_TIME,DELIVERY_DATE,DELIVERY_TIME,OD,ORDER_NO,REC_NO,SER_NO_OP,PATIENT_NAME,NEXT_OF_KIN,AGE,SEX,VILLEGE_POST,TALUK,DISTRICT,STATE,FITTED,GLASS_TYPE,FRAME_TYPE,FITTED_TYPE,GLASS_AMOUNT,FRAME_AMOUNT,FITTED_AMOUNT,TAX_AMOUNT,TOTAL_AMOUNT,PREPAID_AMOUNT,BALANCE_AMOUNT,DISCOUNT,ACTUAL_AMOUNT,GRADE,REMARK,AUTHORITY,RE_D_SPH,RE_N_SPH,RE_CYL,RE_AXIS,RE_D_VISION,RE_N_VISION,LE_D_SPH,LE_N_SPH,LE_CYL,LE_AXIS,LE_D_VISION,LE_N_VISION,INSTRUCTION,O_USERCODE,D_USERCODE,D_BALANCE,PRD_COMPLETE,DIS_PERCENTAGE,MAINTINANCE_CHARGE,IPA_NO,SALESMAN_CODE," &
                                      "OTHER_CHARGE_CODE,OTHER_CHARGE_TAX_PERCENTAGE,OTHER_CHARGE_TAX_AMT,OTHER_CHARGE_SUBSIDY," &
                                      "GLASS_TAX_PERCENTAGE,GLASS_TAX_AMT,GLASS_SUBSIDY," &
                                     "FRAME_TAX_PERCENTAGE,FRAME_TAX_AMT,FRAME_SUBSIDY," &
                                     "FITTED_TAX_PERCENTAGE,FITTED_TAX_AMT,FITTED_SUBSIDY) " &
                                       " VALUES(@REG_NO,@OPTICALSHOP,@PATIENT_TYPE,'" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "',@ORDER_TIME,@DELIVERY_DATE,@DELIVERY_TIME,@OD,@MAX_ORDER_NO,@MAX_REC_NO,@SER_NO_OP,@PATIENT_NAME,@NEXT_OF_KIN,@AGE,@SEX,@VILLEGE_POST,@TALUK,@DISTRICT,@STATE,@FITTED,@GLASS_TYPE,@FRAME_TYPE,@FITTED_TYPE," & CInt(GLASS_AMOUNT) & "," & CInt(FRAME_AMOUNT) & "," & CInt(FITTED_AMOUNT) & ",@TAX_AMOUNT,@TOTAL_AMOUNT,@PREPAID_AMOUNT," & CInt(BALANCE_AMOUNT) & "," & CInt(DISCOUNT_AMOUNT) & ",@ACTUAL_AMOUNT,@GRADE,@REMARK,@AUTHORITY,@RE_D_SPH,@RE_N_SPH,@RE_CYL,@RE_AXIS,@RE_D_VISION,@RE_N_VISION,@LE_D_SPH,@LE_N_SPH,@LE_CYL,@LE_AXIS,@LE_D_VISION,@LE_N_VISION,@INSTRUCTION,@O_USERCODE,@D_USERCODE," & CInt(D_BALANCE) & ",@PRD_COMPLETE," & DiscountPercentage & "," & Math.Round(CDbl(Trim(TxtOtherChargeAmont.Text))) & ",@IPA_NO,@SALESMAN_CODE," &
                                       "@OTHER_CHARGE_CODE,@OTHER_CHARGE_TAX_PERCENTAGE,@OTHER_CHARGE_TAX_AMT,@OTHER_CHARGE_SUBSIDY," &
                                       "@GLASS_TAX_PERCENTAGE,@GLASS_TAX_AMT,@GLASS_SUBSIDY," &
                                       "@FRAME_TAX_PERCENTAGE,@FRAME_TAX_AMT,@FRAME_SUBSIDY," &
                                       "@FITTED_TAX_PERCENTAGE,@FITTED_TAX_AMT,@FITTED_SUBSIDY) " &
                                       "IF (SELECT COUNT(*) FROM OPTICAL_SHOP WHERE ORDER_NO=@MAX_ORDER_NO AND ORDER_DATE='" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "')=2 BEGIN " &
                                       "SET @MAX_ON=(SELECT MAX(ORDER_NO)+1 FROM OPTICAL_SHOP WHERE ORDER_DATE='" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "') UPDATE OPTICAL_SHOP SET ORDER_NO=@MAX_ON WHERE ORDER_NO=@MAX_ORDER_NO AND ORDER_DATE='" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND OPTICALSHOP=@OPTICALSHOP AND PATIENT_TYPE=@PATIENT_TYPE AND PATIENT_NAME=@PATIENT_NAME AND REG_NO=@REG_NO AND IPA_NO=@IPA_NO AND TOTAL_AMOUNT=@TOTAL_AMOUNT_TEXT SET @MAX_ORDER_NO=@MAX_ON END "

        ' Uses the same condition as the stock check. The ledger row and the one-unit decrement
        ' use @MAX_ORDER_NO after any renumbering, so they point at the saved order. The STORE
        ' column is written as 0.
        If Trim(Cmb_fitted.Text) = "Yes" Or CmbFrame.Text.Trim <> "" Then
            SQL = SQL & "INSERT INTO STOCK_LEDGER(ORDER_NO,SHOP_NAME,REG_SER_NO,ITEM_NAME,ARTICLE_NAME,ISSUE_DATE,BALANCE,TOTAL_BALANCE,STORE,USERCODE) VALUES(@MAX_ORDER_NO,@OPTICALSHOP,@REG_SER_NO,@ITEM_NAME,@ARTICLE_NAME,@ISSUE_DATE," & NO_OF_ARTICLE & "," & NO_OF_ARTICLE - 1 & "," & 0 & ",@O_USERCODE) UPDATE STOCK_STATUS SET BALANCE=BALANCE-1 WHERE SHOP_NAME=@OPTICALSHOP AND ITEM_NAME=@ITEM_NAME AND ARTICLE_NAME=@ARTICLE_NAME "
        End If
        ' For patients outside group "1", removes FEEDBACK rows for this registration number dated
        ' from the day before the order date through the order date.
        If PTS_GROUPCODE <> 1 Then
            SQL = SQL & "DELETE FROM FEEDBACK WHERE REG_NO=@MR_NO AND DATE BETWEEN '" & DTP1.Value.Date.AddDays(-1).ToString("MM/dd/yyyy") & "' AND '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' "
        End If
        ' Writes procedure code 95.31 for both eyes into MEDICAL_RECORD_DTL in the database named
        ' by ConnectingDatabase. This happens only for fitted OPD or FOLLOW_UP patients with a
        ' registration number whose fitted item's active group is not 'G', and only if that code
        ' is not already recorded. The IF covers only the INSERT. The final SELECT always runs and
        ' returns the order number as ORD_NO.
        SQL = SQL & "IF ('Yes'=@FITTED AND ('OPD'=@PATIENT_TYPE OR 'FOLLOW_UP'=@PATIENT_TYPE) AND @MR_NO<>'' AND (SELECT GROUP_CODE FROM FITTED_MASTER WHERE FITTED_NAME=@FITTED_NAME AND ACTIVE='Y')<>'G' AND (SELECT COUNT(*) FROM " & ConnectingDatabase & ".DBO.MEDICAL_RECORD_DTL WHERE MR_NO=@MR_NO AND ICD_TYPE_CODE='O' AND ICD_CODE='95.31')=0) " & _
                                    "INSERT INTO " & ConnectingDatabase & ".DBO.MEDICAL_RECORD_DTL(VISIT_DATE,MR_NO,ICD_CODE,EYE,SYSDATE,LOCATION_CODE,ICD_TYPE_CODE,DOCTOR_CODE) VALUES(@VISIT_DATE,@MR_NO,'95.31','BE',@SYSDATE,'LC001','O','') SELECT @MAX_ORDER_NO AS ORD_NO END"
        Dim cmd As New SqlCommand(SQL, ConOptical)
        ' Closes and reopens the connection so the transaction starts on a freshly opened
        ' connection. The whole batch runs inside that one transaction.
        If ConOptical.State = ConnectionState.Open Then ConOptical.Close()
        ConOptical.Open()
        Dim st As SqlTransaction = ConOptical.BeginTransaction()
        cmd.Transaction = st
        cmd.Parameters.AddWithValue("@ORDER_TIME", Txt_CTime.Text).DbType = DbType.Time

        ' A fitted sale is delivered on the spot, at the current time and the server date. An
        ' order uses the delivery date picker combined with the time typed in the masked box.
        If Cmb_fitted.Text = "Yes" Then
            cmd.Parameters.AddWithValue("@DELIVERY_TIME", Now).DbType = DbType.DateTime
        Else
            cmd.Parameters.AddWithValue("@DELIVERY_TIME", UCase(DtpDeliveryDate.Value.Date & " " & MaskedTextBox1.Text)).DbType = DbType.DateTime
        End If
        If Cmb_fitted.Text = "Yes" Then
            cmd.Parameters.AddWithValue("@DELIVERY_DATE", ServerDate).DbType = DbType.DateTime
        Else
            cmd.Parameters.AddWithValue("@DELIVERY_DATE", DtpDeliveryDate.Value.Date).DbType = DbType.DateTime
        End If
        ' Issue, visit and record dates all come from ServerDate rather than the picker date.
        cmd.Parameters.AddWithValue("@ISSUE_DATE", ServerDate).DbType = DbType.DateTime

        cmd.Parameters.AddWithValue("@VISIT_DATE", ServerDate).DbType = DbType.Date
        cmd.Parameters.AddWithValue("@SYSDATE", ServerDate).DbType = DbType.Date
        cmd.Parameters.AddWithValue("@REG_NO", REGISTRATION_NO)
        cmd.Parameters.AddWithValue("@PATIENT_NAME", Txt_PName.Text.Trim)
        cmd.Parameters.AddWithValue("@NEXT_OF_KIN", Txt_FName.Text.Trim)
        cmd.Parameters.AddWithValue("@AGE", Txt_Age.Text.Trim)
        cmd.Parameters.AddWithValue("@SEX", Txt_Sex.Text.Trim)
        cmd.Parameters.AddWithValue("@VILLEGE_POST", Txt_VP.Text.Trim)
        cmd.Parameters.AddWithValue("@STATE", Txt_State.Text.Trim)
        cmd.Parameters.AddWithValue("@INSTRUCTION", TxtInstruction.Text.Trim)
        cmd.Parameters.AddWithValue("@IPA_NO", Txt_IPANo.Text.Trim)
        cmd.Parameters.AddWithValue("@REG_SER_NO", PATIENT_NO)
        ' @MR_NO always carries the typed registration number, even for group "1", where @REG_NO
        ' is empty. The feedback delete and the medical-record insert depend on it.
        cmd.Parameters.AddWithValue("@MR_NO", Trim(Txt_RegNo.Text))
        cmd.Parameters.AddWithValue("@OPTICALSHOP", CmbOpticalShop.Text.Trim)
        cmd.Parameters.AddWithValue("@PATIENT_TYPE", CmbPatientType.Text.Trim)
        cmd.Parameters.AddWithValue("@OD", ORDER_TYPE)
        cmd.Parameters.AddWithValue("@SER_NO_OP", SERIAL_NO_OP)
        cmd.Parameters.AddWithValue("@TALUK", CmbTaluk.Text.Trim)
        cmd.Parameters.AddWithValue("@DISTRICT", CmbDistrict.Text.Trim)
        cmd.Parameters.AddWithValue("@FITTED", Cmb_fitted.Text.Trim)
        cmd.Parameters.AddWithValue("@GLASS_TYPE", GLASS_TYPE)
        cmd.Parameters.AddWithValue("@FRAME_TYPE", FRAME_TYPE)
        cmd.Parameters.AddWithValue("@FITTED_TYPE", FITTED_TYPE)
        cmd.Parameters.AddWithValue("@GRADE", CmbGrade.Text.Trim)
        cmd.Parameters.AddWithValue("@REMARK", CmbPaymentCategory.Text.Trim)
        cmd.Parameters.AddWithValue("@AUTHORITY", CmbAuthority.Text.Trim)
        cmd.Parameters.AddWithValue("@RE_D_SPH", CmbREDisSph.Text.Trim)
        cmd.Parameters.AddWithValue("@RE_N_SPH", CmbRENearSph.Text.Trim)
        cmd.Parameters.AddWithValue("@RE_CYL", CmbRECyl.Text.Trim)
        cmd.Parameters.AddWithValue("@RE_AXIS", CmbREAxis.Text.Trim)
        cmd.Parameters.AddWithValue("@RE_D_VISION", CmbREDisVision.Text.Trim)
        cmd.Parameters.AddWithValue("@RE_N_VISION", CmbRENearVision.Text.Trim)
        cmd.Parameters.AddWithValue("@LE_D_SPH", CmbLEDisSph.Text.Trim)
        cmd.Parameters.AddWithValue("@LE_N_SPH", CmbLENearSph.Text.Trim)
        cmd.Parameters.AddWithValue("@LE_CYL", CmbLECyl.Text.Trim)
        cmd.Parameters.AddWithValue("@LE_AXIS", CmbLEAxis.Text.Trim)
        cmd.Parameters.AddWithValue("@LE_D_VISION", CmbLEDisVision.Text.Trim)
        cmd.Parameters.AddWithValue("@LE_N_VISION", CmbLENearVision.Text.Trim)
        cmd.Parameters.AddWithValue("@O_USERCODE", USERCODE)
        cmd.Parameters.AddWithValue("@D_USERCODE", DELIVERED_BY)
        cmd.Parameters.AddWithValue("@PRD_COMPLETE", PRD_COMPLETE)
        cmd.Parameters.AddWithValue("@SALESMAN_CODE", CmbSalesMan.SelectedValue.ToString)
        cmd.Parameters.AddWithValue("@OTHER_CHARGE_CODE", CmbOtherCharge.SelectedValue.ToString)
        ' The untransformed total text is used only to find the row in the renumbering UPDATE. It
        ' is compared against TOTAL_AMOUNT.
        cmd.Parameters.AddWithValue("@TOTAL_AMOUNT_TEXT", TxtTotalAmount.Text.Trim)
        cmd.Parameters.AddWithValue("@ITEM_NAME", ITEM)
        cmd.Parameters.AddWithValue("@ARTICLE_NAME", ARTICLE)
        cmd.Parameters.AddWithValue("@FITTED_NAME", Trim(CmbFitted.Text))
        Dim myreader As SqlDataReader
        Try
            ' The decimal conversions sit inside the Try block. Non-numeric text in these boxes is
            ' caught there, which rolls back and reports failure.
            cmd.Parameters.AddWithValue("@TAX_AMOUNT", CDec(TxtTotalTaxAmount.Text))
            cmd.Parameters.AddWithValue("@TOTAL_AMOUNT", CDec(TxtTotalAmount.Text.Trim))
            cmd.Parameters.AddWithValue("@PREPAID_AMOUNT", CDec(TxtPrepaidAmount.Text.Trim))
            cmd.Parameters.AddWithValue("@ACTUAL_AMOUNT", CDec(TxtActualAmount.Text.Trim))
            cmd.Parameters.AddWithValue("@OTHER_CHARGE_TAX_PERCENTAGE", CDec(TxtOtherChargeTax.Text))
            cmd.Parameters.AddWithValue("@OTHER_CHARGE_TAX_AMT", CDec(TxtOtherChargeTaxAmount.Text))
            cmd.Parameters.AddWithValue("@OTHER_CHARGE_SUBSIDY", CDec(TxtOtherChargeSubsidy.Text))
            cmd.Parameters.AddWithValue("@GLASS_TAX_PERCENTAGE", CDec(TxtGlassTax.Text))
            cmd.Parameters.AddWithValue("@GLASS_TAX_AMT", CDec(TxtGlassTaxAmount.Text))
            cmd.Parameters.AddWithValue("@GLASS_SUBSIDY", CDec(TxtGlassSubsidy.Text))
            cmd.Parameters.AddWithValue("@FRAME_TAX_PERCENTAGE", CDec(TxtFrameTax.Text))
            cmd.Parameters.AddWithValue("@FRAME_TAX_AMT", CDec(TxtFrameTaxAmount.Text))
            cmd.Parameters.AddWithValue("@FRAME_SUBSIDY", CDec(TxtFrameSubsidy.Text))
            cmd.Parameters.AddWithValue("@FITTED_TAX_PERCENTAGE", CDec(TxtFittedTax.Text))
            cmd.Parameters.AddWithValue("@FITTED_TAX_AMT", CDec(TxtFittedTaxAmount.Text))
            cmd.Parameters.AddWithValue("@FITTED_SUBSIDY", CDec(TxtFittedSubsidy.Text))
            ' The batch's only result set is the final SELECT, so a single Read yields the order
            ' number.
            myreader = cmd.ExecuteReader()
            myreader.Read()

            TxtOrderNo.Text = myreader("ORD_NO").ToString
            ONO = CInt(TxtOrderNo.Text.Trim) 'Global Order No For Slip Printing
            ' The reader is closed before Commit because the connection cannot run other work
            ' while a reader is open.
            myreader.Close()
            st.Commit()
            ' Advances the stored serial for group "1" after the commit, so this update is not
            ' part of the order's transaction.
            If PTS_GROUPCODE = "1" Then
                cmd.CommandText = "UPDATE GET_ORDER_NO SET SER_NO_OP=" & INT_SERNO
                cmd.ExecuteNonQuery()
            End If

            ' The slip is printed only if the user agrees. ShopOwner decides between the hospital
            ' receipt layout and the other slip layout.
            If MessageBox.Show("Record Successfully Saved !" & vbNewLine & "  You Want To Print Slip ?", "Saved !Print Alert ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                If ShopOwner = "HOSPITAL" Then
                    PrintOpticalReceipt()
                Else
                    PrintSlipContacare()
                End If
            End If
        Catch ex As Exception
            ' After Commit, the transaction's Connection is Nothing. That lets the handler tell a
            ' failure before commit, which is rolled back, from one after it, where the order
            ' stays saved.
            If st.Connection IsNot Nothing Then
                st.Rollback()
                MessageBox.Show("Record Saving Failed ! " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Record Saved, but an error occurred afterwards ! " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
        ' The reset below runs whether the save succeeded or failed. It refreshes the collection
        ' totals and clears the entry controls.
        ConOptical.Close()
        Call TotalCollectionAndBooking()
        Call CLEAR_COMBO()                          'Control Clear
        Txt_RegNo.Clear()
        Call DISABLE()
        ' Clears the shared discount and per-eye glass amounts so they do not carry into the next
        ' order.
        DiscountAmount = 0
        RIGHTEYEGLASSAMOUNT = 0
        LEFTEYEGLASSAMOUNT = 0
        DiscountPercentage = 0

        Call ClearControlData()
        ' Puts focus on the first field needed for the next entry of the current patient type:
        ' registration number for OPD, IPA number for FOLLOW_UP, otherwise the patient type
        ' itself.
        If CmbPatientType.Text.Trim = "OPD" Then
            Txt_RegNo.Focus()
        ElseIf CmbPatientType.Text.Trim = "FOLLOW_UP" Then
            Txt_IPANo.Focus()
        Else
            CmbPatientType.Focus()
        End If
        st = Nothing
        cmd = Nothing
        myreader = Nothing

    End Sub
End Class
