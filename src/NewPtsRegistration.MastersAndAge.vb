' Loads the lookup lists for a patient registration form, keeps the age text and date of birth in
' step against the database server's date, and checks every input before saving. MasterSetting
' fills the combo boxes, the fee amounts and ServerDate from one batched query; the category,
' block and age handlers then read those values. When the form is first shown, the category and
' block handlers run once so the fee, patient types and address fields start filled. The age text
' holds years in its first three characters and months in the two characters starting at index 4.
' BtnSave_Click validates in a fixed order, stops at the first failure and only then calls
' SaveRegistration.
Partial Public Class NewPtsRegistration
    Inherits System.Windows.Forms.Form

#Region " Declaration "
#End Region

#Region "Form load code"

    Public Sub MasterSetting()

        ' Index into the result sets of the batched query; each increment below moves to the next
        ' SELECT, so the order of the SELECTs and the order of these blocks must stay matched.
        Dim I As Int16 = 0

        '------Patient Category
        SQL = "SELECT CATEGORY_CODE, CATEGORY_DESCRIPTION FROM SERVICE_CATEGORY WHERE ACTIVE='Y' " & _
                "SELECT TALUK_NAME,TALUK_CODE FROM TALUK_MASTER WHERE ACTIVE=1 ORDER BY TALUK_NAME " & _
                "SELECT DISTRICT_CODE,DISTRICT_NAME FROM DISTRICT_MASTER ORDER BY DISTRICT_NAME " & _
                "SELECT STATE_CODE,STATE_NAME FROM STATE_MASTER ORDER BY STATE_NAME " & _
                "SELECT COUNTRY_CODE,COUNTRY_NAME FROM COUNTRY_MASTER ORDER BY COUNTRY_NAME " & _
                "SELECT NEW_PAY_COST_VALUE,NEW_PREMIUM_COST_VALUE,NEW_DELUXE_COST_VALUE FROM REGISTRATION_NORMS " & _
                "SELECT GETDATE() AS DATE " & _
                "SELECT REFERRAL_CODE,REFERRAL_NAME FROM REFERRAL_MASTER ORDER BY REFERRAL_NAME " & _
                "SELECT DOCTOR_CODE,DOCTOR_NAME FROM DOCTOR_MASTER WHERE ACTIVE='Y' ORDER BY DOCTOR_NAME "
        ' The ID proof list is appended last, so it arrives as the tenth result set (index 9).
        SQL += "SELECT ID_PROOF_CODE,ID_PROOF_TYPE FROM ID_PROOF_MASTER WHERE ACTIVE='Y' "

        Dim DAMaster As New SqlClient.SqlDataAdapter(SQL, ConSNC)
        Dim DSMaster As New DataSet
        ' One round trip returns all ten result sets; the adapter names them Table, Table1, Table2
        ' and so on, and Tables(I) picks them by position.
        DAMaster.Fill(DSMaster, "Table")

        '----Fill Patient Category
        CmbPatientCategory.DataSource = DSMaster.Tables(I)
        CmbPatientCategory.DisplayMember = "CATEGORY_DESCRIPTION"
        CmbPatientCategory.ValueMember = "CATEGORY_CODE"

        I += 1
        CmbBlock.DataSource = DSMaster.Tables(I)
        CmbBlock.DisplayMember = "TALUK_NAME"
        CmbBlock.ValueMember = "TALUK_CODE"

        I += 1
        CmbDistrick.DataSource = DSMaster.Tables(I)
        CmbDistrick.DisplayMember = "DISTRICT_NAME"
        CmbDistrick.ValueMember = "DISTRICT_CODE"

        I += 1
        CmbState.DataSource = DSMaster.Tables(I)
        CmbState.DisplayMember = "STATE_NAME"
        CmbState.ValueMember = "STATE_CODE"

        I += 1
        CmbCountry.DataSource = DSMaster.Tables(I)
        CmbCountry.DisplayMember = "COUNTRY_NAME"
        CmbCountry.ValueMember = "COUNTRY_CODE"

        I += 1
        ' Only the first row of REGISTRATION_NORMS is read; these three fees are what the category
        ' handler shows for the paid categories.
        GeneralFees = DSMaster.Tables(I).Rows(0).Item("NEW_PAY_COST_VALUE")
        PrivateFees = DSMaster.Tables(I).Rows(0).Item("NEW_PREMIUM_COST_VALUE")
        DeluxeFees = DSMaster.Tables(I).Rows(0).Item("NEW_DELUXE_COST_VALUE")

        I += 1
        ' The server's clock, not the local PC's, is the reference "today" for all age and
        ' date-of-birth checks; only its date part is kept.
        ServerDate = CDate(DSMaster.Tables(I).Rows(0).Item(0)).Date

        I += 1
        CmbReferFrom.DataSource = DSMaster.Tables(I)
        CmbReferFrom.DisplayMember = "REFERRAL_NAME"
        CmbReferFrom.ValueMember = "REFERRAL_CODE"

        I += 1
        CmbReferTo.DataSource = DSMaster.Tables(I)
        CmbReferTo.DisplayMember = "DOCTOR_NAME"
        CmbReferTo.ValueMember = "DOCTOR_CODE"

        I += 1
        CmbIDProof.DataSource = DSMaster.Tables(I)
        CmbIDProof.DisplayMember = "ID_PROOF_TYPE"
        CmbIDProof.ValueMember = "ID_PROOF_CODE"

        I += 1


        DSMaster = Nothing : DAMaster = Nothing : I = Nothing

    End Sub

    Private Sub CmbBlock_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbBlock.SelectedIndexChanged
        ' Finds the address rows for the chosen block code and copies their district, state and
        ' country names into those combos; if several rows match, the last one wins, and if none
        ' match the combos are left as they were.
        For Each DR As DataRow In DSAddress.Tables(0).Select("(TALUK_CODE='" & CmbBlock.SelectedValue.ToString & "')")
            CmbDistrick.Text = DR.Item("DISTRICT_NAME")
            CmbState.Text = DR.Item("STATE_NAME")
            CmbCountry.Text = DR.Item("COUNTRY_NAME")
        Next
    End Sub

    Private Sub CmbPatientCategory_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbPatientCategory.SelectedIndexChanged
        ' Maps the category code to a fee; a code other than these four leaves the fee label
        ' showing its previous value.
        If CmbPatientCategory.SelectedValue.ToString = "CATC002" Then
            LblFeesAmount.Text = 0
        ElseIf CmbPatientCategory.SelectedValue.ToString = "CATC001" Then
            LblFeesAmount.Text = GeneralFees
        ElseIf CmbPatientCategory.SelectedValue.ToString = "CATC005" Then
            LblFeesAmount.Text = PrivateFees
        ElseIf CmbPatientCategory.SelectedValue.ToString = "CATC006" Then
            LblFeesAmount.Text = DeluxeFees
        End If

        SQL = "SELECT TYPE_CODE,TYPE_DESCRIPTION FROM PATIENT_TYPE WHERE ACTIVE='Y' AND PAY_FREE_CODE IN ('B','"
        ' Patient types with code B are always listed, plus F types when the category text is FREE
        ' or P types otherwise.
        If CmbPatientCategory.Text.Trim = "FREE" Then : SQL += "F')" : Else : SQL += "P')" : End If
        Dim DAReceivingType As New SqlClient.SqlDataAdapter(SQL, ConSNC)
        Dim DSReceivingType As New DataSet : DAReceivingType.Fill(DSReceivingType, "PTS_TYPE")
        CmbPatientType.DataSource = DSReceivingType.Tables("PTS_TYPE")
        CmbPatientType.DisplayMember = "TYPE_DESCRIPTION"
        CmbPatientType.ValueMember = "TYPE_CODE"

        DSReceivingType = Nothing : DAReceivingType = Nothing
        ' The category code is quoted with doubled apostrophes before being placed in the query.
        SQL = "SELECT SMS_SERVICE FROM SERVICE_CATEGORY WHERE CATEGORY_CODE='" & CmbPatientCategory.SelectedValue.ToString.Replace("'", "''") & "' AND ACTIVE='Y'"
        ' SMSService is True only when the category's SMS_SERVICE value comes back as exactly
        ' "on".
        SMSService = IIf(ReturnQueryValue(ConSNC) = "on", True, False)
    End Sub

    Private Sub NewPtsRegistration_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' Without a configured registration printer the form closes and the printer settings
        ' dialog opens instead, so no patient can be registered.
        RegistrationPrinterSetting = ReturnSoftwareSetting("[EYE PATIENT REGISTRATION PRINTER]")
        If RegistrationPrinterSetting = "" Then
            Me.Close()
            PrinterSettingOption.Dispose()
            PrinterSettingOption.ShowDialog()
            Exit Sub
        End If

        ' Run both handlers once by hand so the fee, patient type list and district/state/country
        ' are filled before the user changes anything.
        CmbPatientCategory_SelectedIndexChanged(New Object, New System.EventArgs)
        CmbBlock_SelectedIndexChanged(New Object, New System.EventArgs)

    End Sub

#End Region

#Region " Button Operation "

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub MTxtAge_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MTxtAge.Leave
        ' Leaving the age box derives the date of birth from the typed age, without validation
        ' messages.
        PreCalculateAge(False)
    End Sub

    ''' <summary>
    ''' ControlCode True validates DTPDOB and writes the age text from it; False validates the age
    ''' text and rewrites DTPDOB from it. Returns False after showing a message and moving focus
    ''' when a check fails.
    ''' </summary>
    Public Function CalculateAge(ByVal ControlCode As Boolean) As Boolean
        Try
            Dim ToDayDate As Date = ServerDate.Date
            If ControlCode = True Then
                ' A DOB equal to the server date is rejected too, so a form left at its cleared
                ' DOB cannot pass this check.
                If DTPDOB.Value >= ServerDate.Date Then MessageBox.Show("DOB >= DateToday  is invalid !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error) : DTPDOB.Focus() : Return False
                If DTPDOB.Value.Year < 1800 Then MessageBox.Show("DOB Year< 1800 not allowed !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error) : DTPDOB.Focus() : Return False

                Dim diffDate As String
                ' DateDiff counts month boundaries crossed, not full months; for example DOB 31
                ' Jan and today 1 Feb gives 1.
                Dim diffMY As String = DateDiff(DateInterval.Month, DTPDOB.Value, ToDayDate)
                ' Under 30 days old counts as zero months, so the example above becomes 0 years 0
                ' months.
                If DateDiff(DateInterval.Day, DTPDOB.Value, ToDayDate) < 30 Then diffMY = 0
                Dim Remain As String = diffMY Mod 12
                diffMY = diffMY - Remain
                ' After the remainder is removed the month count divides evenly; for example 63
                ' months gives Remain 3 and diffDate "5".
                diffDate = diffMY / 12

                ' Pads the year count to three characters so the months land after the year field;
                ' "5" becomes "5  " and the age text becomes "5  3". Three-digit years get no
                ' padding.
                If diffDate.Length = 2 Then diffDate += " "
                If diffDate.Length = 1 Then diffDate += "  "
                MTxtAge.Text = (diffDate) & (Remain)
            Else
                If MTxtAge.Text.Substring(0, 3).Trim <> "" And MTxtAge.Text.Substring(0, 3).Trim <> "0" Then
                    ' Ages above 110 years are refused before any date is computed.
                    If CInt(MTxtAge.Text.Substring(0, 3).Trim) > 110 Then MessageBox.Show("Age > 110 Year not allowed !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error) : MTxtAge.Focus() : Return False
                    ' Years and months are subtracted from the server date, so the derived DOB
                    ' falls on the same day of the month as today; for example "5  3" gives today
                    ' minus 5 years, then minus 3 months.
                    ToDayDate = ToDayDate.Date.AddYears(-MTxtAge.Text.Substring(0, 3).Trim)
                End If
                If MTxtAge.Text.Substring(4, 2).Trim <> "" And MTxtAge.Text.Substring(4, 2).Trim <> "0" Then
                    ' A month value of 12 is still accepted; only values above 12 are refused.
                    If CInt(MTxtAge.Text.Substring(4, 2).Trim) > 12 Then MessageBox.Show("Age Month Value > 12 not allowed !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error) : MTxtAge.Focus() : Return False
                    ToDayDate = ToDayDate.Date.AddMonths(-MTxtAge.Text.Substring(4, 2).Trim)
                End If

                DTPDOB.Value = ToDayDate

                ' An age that is empty or zero in both parts leaves DTPDOB at the server date and
                ' is let through here; any other result on or after today is refused.
                If Not ((MTxtAge.Text.Substring(0, 3).Trim = "" Or MTxtAge.Text.Substring(0, 3).Trim = "0") And (MTxtAge.Text.Substring(4, 2).Trim = "" Or MTxtAge.Text.Substring(4, 2).Trim = "0") And DTPDOB.Value >= ServerDate.Date) Then
                    If DTPDOB.Value >= ServerDate.Date Then MessageBox.Show("DOB >= DateToday is invalid !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error) : MTxtAge.Focus() : Return False
                End If
            End If
            Return True

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' The same two conversions as CalculateAge, but without range checks or a result; used by the
    ''' focus-change handlers so the two fields follow each other while typing.
    ''' </summary>
    Public Sub PreCalculateAge(ByVal ControlCode As Boolean)
        Try
            Dim ToDayDate As Date = ServerDate.Date
            If ControlCode = True Then

                Dim diffDate As String
                Dim diffMY As String = DateDiff(DateInterval.Month, DTPDOB.Value, ToDayDate)
                If DateDiff(DateInterval.Day, DTPDOB.Value, ToDayDate) < 30 Then diffMY = 0
                Dim Remain As String = diffMY Mod 12
                diffMY = diffMY - Remain
                diffDate = diffMY / 12

                If diffDate.Length = 2 Then diffDate += " "
                If diffDate.Length = 1 Then diffDate += "  "
                MTxtAge.Text = (diffDate) & (Remain)
            Else
                If MTxtAge.Text.Substring(0, 3).Trim <> "" And MTxtAge.Text.Substring(0, 3).Trim <> "0" Then
                    ToDayDate = ToDayDate.Date.AddYears(-MTxtAge.Text.Substring(0, 3).Trim)
                End If
                If MTxtAge.Text.Substring(4, 2).Trim <> "" And MTxtAge.Text.Substring(4, 2).Trim <> "0" Then
                    ToDayDate = ToDayDate.Date.AddMonths(-MTxtAge.Text.Substring(4, 2).Trim)
                End If

                DTPDOB.Value = ToDayDate

                ' Once a usable age or DOB exists, focus moves on to the gender choice.
                If Not ((MTxtAge.Text.Substring(0, 3).Trim = "" Or MTxtAge.Text.Substring(0, 3).Trim = "0") And (MTxtAge.Text.Substring(4, 2).Trim = "" Or MTxtAge.Text.Substring(4, 2).Trim = "0") And DTPDOB.Value >= ServerDate.Date) Then
                    RDBMale.Focus()
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ClearData()
        ' Clearing the form turns Timer1 back on.
        Timer1.Enabled = True
    End Sub

    Public Sub ClearData()
        RDBNormal.Checked = True
        TxtPatientName.Clear()
        MTxtAge.Clear()
        ' Only the first three characters of the next-of-kin text are kept, plus a space; for
        ' example "ABC XYZ" becomes "ABC ", so the prefix carries over to the next patient.
        If Not TxtNOK.Text.Trim = "" Then TxtNOK.Text = TxtNOK.Text.Trim.Substring(0, Math.Min(3, TxtNOK.Text.Trim.Length)) & " "
        TxtDoor.Clear()
        TxtLocality.Clear()
        TxtTaluck.Clear()
        MTxtPinCode.Clear()
        TxtPhoneNo.Clear()
        MTxtMobileNo.Clear()
        TxtEmailID.Clear()
        ' DOB goes back to the server date, so an age or DOB must be entered again before
        ' CalculateAge(True) will pass on save.
        DTPDOB.Value = ServerDate.Date
        RDBMale.Checked = True
        TxtIdNo.Clear()
        ' Calls the ID proof handler so anything that depends on the ID proof selection is reset
        ' with the cleared ID number.
        CmbIDProof_SelectedIndexChanged(New Object, New System.EventArgs())
        TxtPatientName.Focus()
    End Sub

    Private Sub DTPDOB_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPDOB.LostFocus
        PreCalculateAge(True)
    End Sub

#End Region

#Region " Save Operation "

    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSave.Click

        ' Validates the DOB and rewrites the age text from it first; when the age is not zero, the
        ' DOB is then rebuilt from that age text, so the saved DOB is the server date minus whole
        ' years and months.
        If Not CalculateAge(True) Then Exit Sub     'Calculate Age to DOB
        If Not ((MTxtAge.Text.Substring(0, 3).Trim = "" Or MTxtAge.Text.Substring(0, 3).Trim = "0") And (MTxtAge.Text.Substring(4, 2).Trim = "" Or MTxtAge.Text.Substring(4, 2).Trim = "0")) Then
            If Not CalculateAge(False) Then Exit Sub
        End If
        ' ID proof code 3 needs a number of exactly 12 characters; the selection is set back to 3
        ' before focus returns to the number box.
        If CmbIDProof.SelectedValue.ToString = "3" And TxtIdNo.Text.Trim = "" Then
            MessageBox.Show("Please Enter Aadhar No.", "Aadhar no. required !", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbIDProof.SelectedValue = 3 : TxtIdNo.Focus() : Exit Sub
        End If

        If CmbIDProof.SelectedValue.ToString = "3" And TxtIdNo.Text.Trim <> "" And TxtIdNo.Text.Trim.Length <> 12 Then
            MessageBox.Show("Please Enter Right ID No.", "Wrong ID No. !", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbIDProof.SelectedValue = 3 : TxtIdNo.Clear() : TxtIdNo.Focus() : Exit Sub
        End If

        If CmbPatientCategory.SelectedValue = "" Then
            MessageBox.Show("Select Patient Category", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbPatientCategory.Focus() : Exit Sub

        ElseIf CmbPatientType.Text = "" Then
            MessageBox.Show("Select Patient Type", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbPatientType.Focus() : Exit Sub
        ElseIf TxtPatientName.Text.Trim = "" Then
            MessageBox.Show("Enter Patient Name ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtPatientName.Focus() : Exit Sub
        ElseIf TxtNOK.Text.Trim = "" Then
            MessageBox.Show("Enter Next of Kin ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtNOK.Focus() : Exit Sub
        ElseIf TxtDoor.Text.Trim = "" Then
            MessageBox.Show("Enter Door Name ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtDoor.Focus() : Exit Sub
        ElseIf TxtLocality.Text.Trim = "" Then
            MessageBox.Show("Enter Locality Value ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtLocality.Focus() : Exit Sub
        ElseIf TxtTaluck.Text.Trim = "" Then
            MessageBox.Show("Enter Taluk Name ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtTaluck.Focus() : Exit Sub
        ElseIf CmbBlock.SelectedValue = "" Then
            MessageBox.Show("Select Block Name ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbBlock.Focus() : Exit Sub
        End If

        ' Every ID proof code except 1 requires an ID number.
        If CmbIDProof.SelectedValue.ToString <> "1" And TxtIdNo.Text.Trim = "" Then
            MessageBox.Show("Blank ID No. is not allowed !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtIdNo.Focus()
            Exit Sub
        End If
        If MTxtMobileNo.Text.Trim <> "" Then
            ' A mobile number is optional, but when given it must not start with 0 and must have
            ' at least 10 characters.
            If MTxtMobileNo.Text.Trim.Substring(0, 1) = "0" Then
                MessageBox.Show("first Digit of Mobile No. '0' is not allowed ! ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                MTxtMobileNo.Focus()
                Exit Sub
            End If

            If MTxtMobileNo.Text.Trim.Length < 10 Then
                MessageBox.Show("Mobile Number Length < 10 is invalid ! ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                MTxtMobileNo.Focus()
                Exit Sub
            End If
        End If

        ' CAMP patients need the first grid row's camp code, name and date cells (0 to 2) filled
        ' in.
        If CmbPatientType.Text.Trim = "CAMP" Then
            If DGVCampReferralValue.Rows(0).Cells(0).Value.ToString.Trim = "" Then
                MessageBox.Show("Enter Camp Code !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CmbPatientType.Focus()
                Exit Sub
            End If
            If DGVCampReferralValue.Rows(0).Cells(1).Value.ToString.Trim = "" Then
                MessageBox.Show("Enter Camp Name !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CmbPatientType.Focus()
                Exit Sub
            End If
            If DGVCampReferralValue.Rows(0).Cells(2).Value.ToString.Trim = "" Then
                MessageBox.Show("Enter Camp Date !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CmbPatientType.Focus()
                Exit Sub
            End If
        End If

        If TxtEmailID.Text.Trim <> "" Then
            ' The e-mail check only requires an "@" and a "." somewhere in the text.
            If Not TxtEmailID.Text.Contains("@") Then MessageBox.Show("Invalid Email-ID, Try again !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error) : TxtEmailID.Focus() : Exit Sub
            If Not TxtEmailID.Text.Contains(".") Then MessageBox.Show("Invalid Email-ID, Try again !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error) : TxtEmailID.Focus() : Exit Sub
        End If

        '  Special Verification <<RADIO BUTTON REFERRAL !>>
        If RDBReferral.Checked = True Then
            ' Referral patients need the referred date and referred-from cells (4 and 5) of the
            ' first grid row.
            If DGVCampReferralValue.Rows(0).Cells(4).Value = "" Then
                MessageBox.Show("Enter Reffered Date !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If DGVCampReferralValue.Rows(0).Cells(5).Value = "" Then
                MessageBox.Show("Select Reffered From Value !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If


        ' When the chosen block's address row is marked UNDER_PROJECT "Y", a village must be
        ' selected before saving.
        For Each DR As DataRow In DSAddress.Tables(0).Select("(TALUK_CODE='" & CmbBlock.SelectedValue.ToString & "')")
            If DR.Item("UNDER_PROJECT").ToString.Trim = "Y" And TxtVillage.Text.Trim = "" Then MessageBox.Show("Plz. Select Village from Project detail !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub
        Next


        ' Reached only after every check above has passed.
        SaveRegistration()
    End Sub


#End Region

End Class
