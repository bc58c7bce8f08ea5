' Drives the optical-order part of the patient form. An IPA number entered in Txt_IPANo is
' resolved to a patient record and checked for a recent visit, a surgical 'T' record and a
' spectacle-authorizing ICD code. Only after all three checks do the detail panel and Save unlock,
' and the latest glass prescription is copied into the lens controls. Changes to the charge,
' glass, frame and fitting amounts flow through AmountCalculation, which fills the subsidy, tax,
' total, actual and balance boxes. Choosing an optical shop refreshes today's collection and
' booking labels and the shop owner. Several queries are built in the shared SQL field immediately
' before ReturnQueryValue or DSGlobalRowsLoad is called.
Imports System.Data.SqlClient

Partial Public Class Patient_Registration
    Inherits System.Windows.Forms.Form

    Private Sub Txt_IPANo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_IPANo.KeyPress

        ' Only a key whose hash code equals this constant starts the lookup; every other key press
        ' passes through untouched.
        If e.KeyChar.GetHashCode = 851981 Then

            ' The shop must be chosen first and the IPA number must not be blank; each failure
            ' refocuses the control concerned and stops.
            If CmbOpticalShop.Text.Trim = "" Then
                MessageBox.Show("Plz. Select Optical Shop Name !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CmbOpticalShop.Focus()
                Exit Sub
            ElseIf Txt_IPANo.Text.Trim = "" Then
                MessageBox.Show("Blank IPA no. not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Txt_IPANo.Focus()
                Exit Sub
            End If

            ' Any earlier order number is cleared before a new patient is loaded.
            TxtOrderNo.Clear()

            ' The patient is found through the first 'T' medical record for this IPA number and
            ' joined to taluk, state and district names. POLICE_STATION comes back under the alias
            ' CELL_NO and is shown in LblCellNo. Because these are inner joins, a patient whose
            ' taluk or state has no master row yields no row.
            SQL = "SELECT PATIENT_REGISTRATION_MASTER.MR_NO, " & _
                  "PATIENT_REGISTRATION_MASTER.PATIENT_NAME, " & _
                   "PATIENT_REGISTRATION_MASTER.NEXT_OF_KIN," & _
                  "PATIENT_REGISTRATION_MASTER.DATE_OF_BIRTH, " & _
                  "PATIENT_REGISTRATION_MASTER.SEX, " & _
                  "PATIENT_REGISTRATION_MASTER.DOOR," & _
                  "TALUK_MASTER.TALUK_NAME, " & _
                  "STATE_MASTER.STATE_NAME," & _
                  "DISTRICT_MASTER.DISTRICT_NAME," & _
                  "PATIENT_REGISTRATION_MASTER.POLICE_STATION AS CELL_NO " & _
                  "FROM PATIENT_REGISTRATION_MASTER INNER JOIN " & _
                  "TALUK_MASTER ON PATIENT_REGISTRATION_MASTER.TALUK = TALUK_MASTER.TALUK_CODE INNER JOIN " & _
                  "STATE_MASTER ON PATIENT_REGISTRATION_MASTER.STATE = STATE_MASTER.STATE_CODE INNER JOIN " & _
                  "DISTRICT_MASTER ON TALUK_MASTER.DISTRICT_CODE =DISTRICT_MASTER.DISTRICT_CODE " & _
                  "WHERE " & _
                  "PATIENT_REGISTRATION_MASTER.MR_NO =(SELECT TOP 1 MR_NO FROM MEDICAL_RECORD_DTL WHERE ICD_TYPE_CODE='T' AND IPA_NO=@IPA_NO)"

            Dim da As New SqlDataAdapter(SQL, ConSNC)
            da.SelectCommand.Parameters.AddWithValue("@IPA_NO", Trim(Txt_IPANo.Text))
            Dim ds As New DataSet

            ' Allows up to 300 seconds for the query before a timeout is raised.
            da.SelectCommand.CommandTimeout = 300
            da.Fill(ds, "PATIENT_REGISTRATION_MASTER")

            ' With no matching patient, every patient field is blanked and the panels stay as they
            ' were.
            If ds.Tables("PATIENT_REGISTRATION_MASTER").Rows.Count = 0 Then
                CmbTaluk.Text = ""
                Txt_State.Clear()
                Txt_RegNo.Clear()
                Txt_PName.Clear()
                Txt_FName.Clear()
                Txt_Age.Clear()
                Txt_Sex.Clear()
                CmbDistrict.Text = ""
                Txt_VP.Clear()
                LblCellNo.Text = ""

            Else
                ' These columns are assigned through ToString, so a null shows as blank.
                Txt_RegNo.Text = ds.Tables("PATIENT_REGISTRATION_MASTER").Rows(0).Item("MR_NO").ToString
                Txt_PName.Text = ds.Tables("PATIENT_REGISTRATION_MASTER").Rows(0).Item("PATIENT_NAME").ToString
                Txt_FName.Text = ds.Tables("PATIENT_REGISTRATION_MASTER").Rows(0).Item("NEXT_OF_KIN").ToString
                ' Age is in completed years, one less until this year's birthday has passed.
                Dim dob As Object = ds.Tables("PATIENT_REGISTRATION_MASTER").Rows(0).Item("DATE_OF_BIRTH")
                ' A null birth date leaves the age box empty. For example, with the birth year
                ' thirty years back and the birthday still ahead this year, birth is later than
                ' today minus thirty years, so 29 is shown.
                If IsDBNull(dob) Then
                    Txt_Age.Clear()
                Else
                    Dim birth As Date = CDate(dob)
                    Dim age As Integer = Date.Today.Year - birth.Year
                    If birth.Date > Date.Today.AddYears(-age) Then age -= 1
                    Txt_Age.Text = age.ToString
                End If
                Txt_Sex.Text = ds.Tables("PATIENT_REGISTRATION_MASTER").Rows(0).Item("SEX").ToString
                CmbTaluk.Text = ds.Tables("PATIENT_REGISTRATION_MASTER").Rows(0).Item("TALUK_NAME").ToString
                CmbDistrict.Text = ds.Tables("PATIENT_REGISTRATION_MASTER").Rows(0).Item("DISTRICT_NAME").ToString
                Txt_State.Text = ds.Tables("PATIENT_REGISTRATION_MASTER").Rows(0).Item("STATE_NAME").ToString
                Txt_VP.Text = ds.Tables("PATIENT_REGISTRATION_MASTER").Rows(0).Item("DOOR").ToString
                LblCellNo.Text = ds.Tables("PATIENT_REGISTRATION_MASTER").Rows(0).Item("CELL_NO").ToString

                ' A visit in the recent window is required (see Check_Visit_Date); otherwise the
                ' freshly filled patient fields are blanked again.
                If Check_Visit_Date() = False Then
                    MessageBox.Show("Firstly Done/Complete Follow_up", "Follow_up Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    CmbTaluk.Text = ""
                    Txt_State.Clear()
                    Txt_RegNo.Clear()
                    Txt_PName.Clear()
                    Txt_FName.Clear()
                    Txt_Age.Clear()
                    Txt_Sex.Clear()
                    CmbDistrict.Text = ""
                    Txt_VP.Clear()
                    LblCellNo.Text = ""
                    Exit Sub
                End If

                ' Two statements run in one batch. The first returns this patient's 'T' records
                ' for the IPA number, and the second returns the IPA numbers whose ICD code is
                ' flagged SPECTACLE_GIVEN='Y'. Fill places them in Tables(0) and Tables(1).
                SQL = "SELECT * FROM MEDICAL_RECORD_DTL WHERE ICD_TYPE_CODE='T' AND " & _
                "MR_NO=@MR_NO AND IPA_NO=@IPA_NO " & _
                    "SELECT M.IPA_NO FROM MEDICAL_RECORD_DTL M,ICD_CODE_MASTER I WHERE M.ICD_TYPE_CODE='T' AND I.ICD_TYPE_CODE='T' AND M.ICD_CODE=I.ICD_CODE AND I.SPECTACLE_GIVEN='Y' AND M.IPA_NO=@IPA_NO2"

                da = New SqlDataAdapter(SQL, ConSNC)
                da.SelectCommand.Parameters.AddWithValue("@MR_NO", Trim(Txt_RegNo.Text))
                da.SelectCommand.Parameters.AddWithValue("@IPA_NO", Trim(Txt_IPANo.Text))
                da.SelectCommand.Parameters.AddWithValue("@IPA_NO2", Txt_IPANo.Text.Trim)
                Dim dsmrd As DataSet = New DataSet
                da.Fill(dsmrd, "MEDICAL_RECORD_DTL")

                ' Leaving here keeps the patient details visible, but the detail panel and Save
                ' stay locked.
                If dsmrd.Tables("MEDICAL_RECORD_DTL").Rows.Count = 0 Then
                    'Check Patient Surgery
                    MessageBox.Show(Txt_PName.Text + " is not Surgical Patient", "Error !", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' A surgical record with no spectacle-flagged ICD code is refused in the same way.
                If dsmrd.Tables(1).Rows.Count = 0 Then
                    MessageBox.Show("Surgery of " + Txt_PName.Text.Trim + " is not autherized for Spectacle given !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                da = Nothing
                dsmrd = Nothing

                ' All checks have passed, so the IPA box and top panel are locked and the detail
                ' panel and Save are opened.
                Txt_IPANo.Enabled = False
                Btn_Save.Enabled = True
                PnlDetail.Enabled = True
                PnlTop.Enabled = False

                ' Grade is disabled for OPD and enabled for FOLLOW_UP. For any other type it is
                ' disabled only when PTS_GROUPCODE is "1"; otherwise its current state is kept.
                If CmbPatientType.Text = "OPD" Then
                    CmbGrade.Enabled = False
                ElseIf CmbPatientType.Text = "FOLLOW_UP" Then
                    CmbGrade.Enabled = True
                Else
                    If PTS_GROUPCODE = "1" Then
                        CmbGrade.Enabled = False
                    End If
                End If
                ' Runs last, after Txt_RegNo already holds the MR number it queries by.
                GlassPrescriptionDetail()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Copies the newest glass prescription for the patient in Txt_RegNo into the right- and
    ''' left-eye sphere, cylinder, axis and vision controls and the instruction box. The newest is
    ''' chosen by the latest ADVICE_DATE among advice rows sharing SL_NO and MR_NO. With no
    ''' prescription, the controls keep their current text.
    ''' </summary>
    Sub GlassPrescriptionDetail()

        SQL = "SELECT TOP 1 G.* FROM PATIENT_ADVICE_DETAIL P,GLASS_PRESCRIPTION_NO G WHERE P.SL_NO=G.SL_NO AND P.MR_NO=G.MR_NO " & _
        "AND P.MR_NO='" & Txt_RegNo.Text.Trim.Replace("'", "''") & "' ORDER BY P.ADVICE_DATE DESC"

        ' The query is left in the shared SQL field before DSGlobalRowsLoad is called, and the
        ' result is read from DSGlobal.Tables(0) afterwards.
        DSGlobalRowsLoad(ConSNC)
        If DSGlobal.Tables(0).Rows.Count <> 0 Then
            CmbREDisSph.Text = DSGlobal.Tables(0).Rows(0).Item("DRE_SPH").ToString.Trim
            CmbRENearSph.Text = DSGlobal.Tables(0).Rows(0).Item("NRE_SPH").ToString.Trim
            CmbRECyl.Text = DSGlobal.Tables(0).Rows(0).Item("RE_CYL").ToString.Trim
            CmbREAxis.Text = DSGlobal.Tables(0).Rows(0).Item("RE_AXIS").ToString.Trim
            CmbREDisVision.Text = DSGlobal.Tables(0).Rows(0).Item("DRE_V").ToString.Trim
            CmbRENearVision.Text = DSGlobal.Tables(0).Rows(0).Item("NRE_V").ToString.Trim


            CmbLEDisSph.Text = DSGlobal.Tables(0).Rows(0).Item("DLE_SPH").ToString.Trim
            CmbLENearSph.Text = DSGlobal.Tables(0).Rows(0).Item("NLE_SPH").ToString.Trim
            CmbLECyl.Text = DSGlobal.Tables(0).Rows(0).Item("LE_CYL").ToString.Trim
            CmbLEAxis.Text = DSGlobal.Tables(0).Rows(0).Item("LE_AXIS").ToString.Trim
            CmbLEDisVision.Text = DSGlobal.Tables(0).Rows(0).Item("DLE_V").ToString.Trim
            CmbLENearVision.Text = DSGlobal.Tables(0).Rows(0).Item("NLE_V").ToString.Trim

            TxtInstruction.Text = DSGlobal.Tables(0).Rows(0).Item("INSTRUCTION").ToString.Trim
        End If

    End Sub
    ''' <summary>
    ''' Returns True when the patient behind the IPA number has a PATIENT_REGISTRATION_DETAIL visit
    ''' with INSTANCE_CODE 'INSC002' dated today or yesterday. On Mondays the window also includes
    ''' the day before yesterday, so a Saturday visit counts as well.
    ''' </summary>
    Private Function Check_Visit_Date() As Boolean
        Dim yesterday As Date = Today.Date
        Dim daybeforeyesterday As Date = Today.Date
        yesterday = yesterday.AddDays(-1)
        daybeforeyesterday = daybeforeyesterday.AddDays(-2)

        If Trim(Date.Today.DayOfWeek.ToString) = "Monday" Then
            ' Dates are embedded as month/day/year strings without leading zeros; only the IPA
            ' number is passed as a parameter.
            SQL = "SELECT VISIT_DATE FROM PATIENT_REGISTRATION_DETAIL WHERE ((VISIT_DATE='" & Date.Today.Month & "/" & Date.Today.Day & "/" & Date.Today.Year & "'" & _
                    " or VISIT_DATE='" & yesterday.Date.Month & "/" & yesterday.Date.Day & "/" & yesterday.Date.Year & "' or VISIT_DATE='" & daybeforeyesterday.Date.Month & "/" & daybeforeyesterday.Date.Day & "/" & daybeforeyesterday.Date.Year & "') AND MR_NO=(SELECT TOP 1 MR_NO FROM MEDICAL_RECORD_DTL WHERE " & _
                    "ICD_TYPE_CODE='T' AND IPA_NO=@IPA_NO) AND INSTANCE_CODE='INSC002')"
        Else
            SQL = "SELECT VISIT_DATE FROM PATIENT_REGISTRATION_DETAIL WHERE ((VISIT_DATE='" & Date.Today.Month & "/" & Date.Today.Day & "/" & Date.Today.Year & "'" & _
                       " or VISIT_DATE='" & yesterday.Date.Month & "/" & yesterday.Date.Day & "/" & yesterday.Date.Year & "') AND MR_NO=(SELECT TOP 1 MR_NO FROM MEDICAL_RECORD_DTL WHERE " & _
                    "ICD_TYPE_CODE='T' AND IPA_NO=@IPA_NO) AND INSTANCE_CODE='INSC002')"
        End If

        Dim da As New SqlDataAdapter(SQL, ConSNC)
        da.SelectCommand.Parameters.AddWithValue("@IPA_NO", Trim(Txt_IPANo.Text))
        Dim ds As New DataSet
        da.Fill(ds, "PATIENT_REGISTRATION_DETAIL")


        ' Any row at all in the window counts as a completed follow-up.
        If ds.Tables("PATIENT_REGISTRATION_DETAIL").Rows.Count = 0 Then
            da = Nothing
            ds = Nothing

            Return False
        Else
            da = Nothing
            ds = Nothing

            Return True
        End If
    End Function

    ''' <summary>
    ''' Fills Txt_State from the state whose STATE_CODE equals the district combo's selected value,
    ''' trimmed.
    ''' </summary>
    Private Sub Txt_District_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDistrict.SelectedIndexChanged

        ' An empty result clears the state.
        SQL = "SELECT TOP 1 STATE_NAME FROM STATE_MASTER WHERE STATE_CODE='" & Trim(CStr(CmbDistrict.SelectedValue)) & "'"
        Dim da As New SqlDataAdapter(SQL, ConSNC)
        Dim ds As New DataSet
        da.Fill(ds, "STATE_MASTER")

        If ds.Tables("STATE_MASTER").Rows.Count > 0 Then Txt_State.Text = ds.Tables("STATE_MASTER").Rows(0).Item("STATE_NAME").ToString Else Txt_State.Clear()
        da = Nothing
        ds = Nothing

    End Sub
    ''' <summary>
    ''' Looks up the district whose DISTRICT_CODE equals the taluk combo's selected value. Unlike
    ''' the state lookup, a missing match leaves the district text unchanged.
    ''' </summary>
    Private Sub Txt_Taluk_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbTaluk.SelectedIndexChanged
        SQL = "SELECT TOP 1 DISTRICT_NAME FROM DISTRICT_MASTER WHERE DISTRICT_CODE='" & Trim(CStr(CmbTaluk.SelectedValue)) & "'"
        Dim da As New SqlDataAdapter(SQL, ConSNC)
        Dim ds As New DataSet
        da.Fill(ds, "DISTRICT_MASTER")

        If ds.Tables("DISTRICT_MASTER").Rows.Count > 0 Then CmbDistrict.Text = ds.Tables("DISTRICT_MASTER").Rows(0).Item("DISTRICT_NAME").ToString
        da = Nothing
        ds = Nothing
    End Sub

#Region " Event_CmbOS_SelectedIndexChanged - Total Collection and Booking calculation "

    ''' <summary>
    ''' Both labels restart at 0 on each call, so switching shops never adds onto the previous
    ''' shop's figures. Collection is today's prepaid amounts plus today's delivery balances; for
    ''' example, a prepaid sum of 500 and a balance sum of 300 show 800.
    ''' </summary>
    Private Sub TotalCollectionAndBooking()

        LblTotalCollection.Text = 0
        LblBooking.Text = 0
        If CmbOpticalShop.Text.Trim <> "" Then

            SQL = "SELECT SUM(PREPAID_AMOUNT) FROM OPTICAL_SHOP WHERE OPTICALSHOP='" & CmbOpticalShop.Text.Trim.Replace("'", "''") & "' AND OD IN ('ORDER','DELIVERY') AND ORDER_DATE='" & Date.Today.ToString("MM/dd/yyyy") & "'"

            Dim val As String = ReturnQueryValue(CONOptical)
            If val <> "" Then
                ' Visual Basic adds label text and an integer numerically, so "0" plus 500 becomes
                ' "500". An empty result from ReturnQueryValue skips the addition.
                LblTotalCollection.Text += CInt(val)
            End If

            ' Balances are counted by DELIVERY_DATE, while the prepaid amounts above are counted
            ' by ORDER_DATE.
            SQL = "SELECT SUM(D_BALANCE) FROM OPTICAL_SHOP WHERE OPTICALSHOP='" & CmbOpticalShop.Text.Trim.Replace("'", "''") & "' AND OD='DELIVERY' AND DELIVERY_DATE='" & Date.Today.ToString("MM/dd/yyyy") & "'"

            val = ReturnQueryValue(CONOptical)
            If val <> "" Then
                LblTotalCollection.Text += CInt(val)
            End If
            val = Nothing

            ' Bookings are the number of order or delivery rows for this shop with today's
            ' ORDER_DATE.
            SQL = "SELECT COUNT(OPTICALSHOP) " & _
                  "FROM OPTICAL_SHOP " & _
                  "WHERE OD IN ('ORDER','DELIVERY') AND OPTICALSHOP='" & CmbOpticalShop.Text.Trim.Replace("'", "''") & "' AND ORDER_DATE='" & Date.Today.ToString("MM/dd/yyyy") & "' "

            LblBooking.Text = ReturnQueryValue(CONOptical)
        End If

    End Sub
    ''' <summary>
    ''' Refreshes the day's totals, then stores the shop's owner from SHOP_MASTER in ShopOwner.
    ''' </summary>
    Private Sub CmbOS_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbOpticalShop.SelectedIndexChanged
        TotalCollectionAndBooking()

        SQL = "SELECT SHOP_OWNER FROM SHOP_MASTER WHERE SHOP_NAME='" & CmbOpticalShop.Text.Replace("'", "''") & "'"
        ShopOwner = ReturnQueryValue(CONOptical)

    End Sub

#End Region

    ''' <summary>
    ''' Blank is allowed; otherwise only an exact upper-case M or F (after trimming) passes, and a
    ''' failure returns focus to the box.
    ''' </summary>
    Private Sub Txt_Sex_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Sex.Leave
        If Txt_Sex.Text.Trim <> "" Then
            If Txt_Sex.Text.Trim <> "M" And Txt_Sex.Text.Trim <> "F" Then
                MessageBox.Show("Invalid Sex Value", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Txt_Sex.Focus()
                Exit Sub
            End If
        End If

    End Sub

    ''' <summary>
    ''' CInt normalizes the text, so " 07 " becomes 7 and 12.6 rounds to 13. Text that cannot
    ''' convert raises, which shows the error and refocuses the box.
    ''' </summary>
    Private Sub Txt_Age_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Age.Leave

        If Txt_Age.Text.Trim <> "" Then
            Try
                Txt_Age.Text = CInt(Txt_Age.Text.Trim)
            Catch ex As Exception
                MessageBox.Show("Invalid Age Value", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Txt_Age.Focus()
                Exit Sub
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Sets the HSN code, amount and tax percentage for the chosen other charge, then recalculates
    ''' the totals. Any exception ends the handler without a message.
    ''' </summary>
    Private Sub CmbOtherCharge_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbOtherCharge.SelectedIndexChanged
        Try
            Dim SQL As String
            SQL = "Select HSNCode from CHARGE_MASTER where CHARGE_TYPE=@CHARGE_TYPE"
            ' The connection is opened only if it was closed, and closed again afterwards, so a
            ' connection that was already open stays open.
            Dim Opened As Boolean = ConOptical.State = ConnectionState.Closed
            If Opened Then ConOptical.Open()
            Dim cmd As New SqlCommand(SQL, ConOptical)
            cmd.Parameters.AddWithValue("@CHARGE_TYPE", CmbOtherCharge.Text)
            HSNCodeoOtherCharge = cmd.ExecuteScalar()
            If Opened Then ConOptical.Close()

            ' The combo's selected value is the charge amount. The tax percentage is the sum of
            ' TAX_PERCENTAGE over the DSMaster.Tables(2) rows with this CHARGE_TYPE.
            TxtOtherChargeAmont.Text = CmbOtherCharge.SelectedValue.ToString
            TxtOtherChargeTax.Text = DSMaster.Tables(2).Compute("SUM(TAX_PERCENTAGE)", "CHARGE_TYPE='" & CmbOtherCharge.Text.Replace("'", "''") & "'").ToString.Trim()
            AmountCalculation()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Shows the GlassPrescription form as a child of OpticalMDI and brings it to the front.
    ''' </summary>
    Private Sub BtnGlassPrescription_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGlassPrescription.Click
        GlassPrescription.MdiParent = OpticalMDI
        GlassPrescription.Show()
        GlassPrescription.BringToFront()
    End Sub
    ''' <summary>
    ''' Recomputes every derived amount from the four item amounts, their tax percentages,
    ''' DiscountPercentage and the payment category. A value that cannot convert stops it without a
    ''' message, so boxes after that point keep their old values.
    ''' </summary>
    Sub AmountCalculation()
        Try

            ' With a percentage, each subsidy is the rounded share of its amount (glass 1250 at
            ' 10% gives 125), and DiscountAmount is the sum of the four. Without one, every
            ' subsidy is 0 and DiscountAmount comes from TxtDiscountAmount.
            If DiscountPercentage <> 0 Then
                ' Math.Round rounds halves to even, so a share of 62.5 becomes 62.
                TxtOtherChargeSubsidy.Text = Math.Round((CDbl(TxtOtherChargeAmont.Text.Trim) * DiscountPercentage) / 100).ToString
                TxtGlassSubsidy.Text = Math.Round((CDbl(TxtGlassAmount.Text.Trim) * DiscountPercentage) / 100).ToString
                TxtFrameSubsidy.Text = Math.Round((CDbl(TxtFrameAmount.Text.Trim) * DiscountPercentage) / 100).ToString
                TxtFittedSubsidy.Text = Math.Round((CDbl(TxtFittedAmount.Text.Trim) * DiscountPercentage) / 100).ToString

                DiscountAmount = (CInt(TxtOtherChargeSubsidy.Text) + CInt(TxtFrameSubsidy.Text) + CInt(TxtGlassSubsidy.Text) + CInt(TxtFittedSubsidy.Text))

            Else
                TxtOtherChargeSubsidy.Text = 0
                TxtGlassSubsidy.Text = 0
                TxtFrameSubsidy.Text = 0
                TxtFittedSubsidy.Text = 0
                DiscountAmount = CDbl(TxtDiscountAmount.Text)
            End If

            ' Tax is charged on the amount after subsidy; for example, 1250 less 125 at 12% gives
            ' 135.
            TxtOtherChargeTaxAmount.Text = Math.Round((CDbl(TxtOtherChargeAmont.Text.Trim) - CDbl(TxtOtherChargeSubsidy.Text)) * CDbl(TxtOtherChargeTax.Text.Trim) / 100).ToString
            TxtGlassTaxAmount.Text = Math.Round((CDbl(TxtGlassAmount.Text.Trim) - CDbl(TxtGlassSubsidy.Text)) * CDbl(TxtGlassTax.Text.Trim) / 100).ToString
            TxtFrameTaxAmount.Text = Math.Round((CDbl(TxtFrameAmount.Text.Trim) - CDbl(TxtFrameSubsidy.Text)) * CDbl(TxtFrameTax.Text.Trim) / 100).ToString
            TxtFittedTaxAmount.Text = Math.Round((CDbl(TxtFittedAmount.Text.Trim) - CDbl(TxtFittedSubsidy.Text)) * CDbl(TxtFittedTax.Text.Trim) / 100).ToString

            TxtTotalSubsidy.Text = DiscountAmount
            TxtTotalTaxAmount.Text = CInt(TxtOtherChargeTaxAmount.Text) + CInt(TxtGlassTaxAmount.Text) + CInt(TxtFrameTaxAmount.Text) + CInt(TxtFittedTaxAmount.Text)
            ' The total is the gross item amounts plus tax, with no subsidy taken off here. With
            ' only the glass above, 1250 + 135 = 1385.
            TxtTotalAmount.Text = CInt(TxtFittedAmount.Text) + CInt(TxtFrameAmount.Text) + CInt(TxtGlassAmount.Text) + CInt(TxtOtherChargeAmont.Text) + CInt(TxtTotalTaxAmount.Text)

            ' PAID keeps the full total. FREE zeroes the actual and prepaid amounts and locks the
            ' prepaid box. SUBSIDY takes DiscountAmount off the total (1385 - 125 = 1260), and any
            ' other category leaves the actual amount as it was.
            If CmbPaymentCategory.Text.Trim = "PAID" Then
                TxtActualAmount.Text = TxtTotalAmount.Text.Trim

            ElseIf CmbPaymentCategory.Text.Trim = "FREE" Then
                TxtActualAmount.Text = 0
                TxtPrepaidAmount.Text = 0
                TxtPrepaidAmount.Enabled = False

            ElseIf CmbPaymentCategory.Text.Trim = "SUBSIDY" Then
                TxtActualAmount.Text = CDbl(TxtTotalAmount.Text) - DiscountAmount
            End If
            ' The balance is actual minus prepaid, so 1260 - 500 gives 760.
            TxtBalanceAmount.Text = CInt(TxtActualAmount.Text) - CInt(TxtPrepaidAmount.Text)

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Leaving the instruction box moves focus straight to the delivery date picker.
    ''' </summary>
    Private Sub TxtInstruction_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInstruction.Leave
        DtpDeliveryDate.Focus()
    End Sub
End Class
