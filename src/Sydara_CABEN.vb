' Handles donation entry on a donor form. Btn_Donation_Click checks the inputs and asks for
' confirmation, then calls savedonation2. savedonation2 writes the donation row, and an optional
' bhojan row, in one SQL batch over the shared ConSydaraBen connection, then updates the running
' totals. After that it calls SendSMS, copies the saved values into shared variables for later
' receipt use, and clears the form. The other handlers reload address fields by donor ID or by
' receipt number, switch the form into donation mode from the grid, and enable or disable personal
' fields according to the title.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports CrystalDecisions.Windows.Forms
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class Sydara
    ''' <summary>
    ''' Works through the failure cases in a fixed order: both numbers blank, no country, SMS
    ''' service switched off in settings, then a blank CountryCodeVar after CountryCode() runs. Each
    ''' case except the first logs a status code through MessageSendEntry. Otherwise it tries number
    ''' 1 and moves to number 2 only if number 1 was not sent.
    ''' </summary>
    Private Sub SendSMS()
        Dim StrMobile1 As String = ""
        Dim MessageSent As Boolean = False
        If Trim(Txt_MobNo1.Text) = "" And Trim(Txt_MobNo2.Text) = "" Then
            MsgClear()
        ElseIf Lbl_Country.Text = "" Then
            ' MessageSendEntry is called here with both numbers, a status code, "FAILED" and a
            ' blank transaction ID; a successful send instead passes only the number that was
            ' used, plus the transaction ID.
            MessageSendEntry((Trim(Txt_MobNo1.Text)), (Trim(Txt_MobNo2.Text)), "CNF", "FAILED", "")
            MsgClear()
            LblMobileMessage.Text = "Message Sending failed ! Country not found"
            LblMobileMessage.ForeColor = Color.Red
            GrbMobileMessage.Visible = True
        ElseIf My.Settings.SMSService = False Then
            MessageSendEntry((Trim(Txt_MobNo1.Text)), (Trim(Txt_MobNo2.Text)), "NMO", "FAILED", "")
            MsgClear()
        Else
            CountryCode()
            If CountryCodeVar = "" Then
                MessageSendEntry((Trim(Txt_MobNo1.Text)), (Trim(Txt_MobNo2.Text)), "CCNF", "FAILED", "")
                MsgClear()
                LblMobileMessage.Text = "Message Sending failed ! Country Code not found"
                LblMobileMessage.ForeColor = Color.Red
                GrbMobileMessage.Visible = True
                Exit Sub
            End If
            ' A number is skipped if it is blank, shorter than 10 or longer than 11 characters, or
            ' 10 characters starting with 0. For example, "9876543210" is sent as is, and
            ' "09876543210" has its leading 0 removed to give "9876543210".
            If Trim(Txt_MobNo1.Text) = "" Or Len(Trim(Txt_MobNo1.Text)) < 10 Or Len(Trim(Txt_MobNo1.Text)) > 11 Then
            ElseIf Trim(Txt_MobNo1.Text).Substring(0, 1) = "0" And Len(Trim(Txt_MobNo1.Text)) < 11 Then
            Else
                If Trim(Txt_MobNo1.Text).Substring(0, 1) = "0" Then
                    StrMobile1 = StrMobile1 & Trim(Txt_MobNo1.Text).Substring(1)
                Else
                    StrMobile1 = StrMobile1 & Trim(Txt_MobNo1.Text)
                End If
                ' Only the exact reply "OK" counts as sent. Any other reply for number 1 is not
                ' logged and simply falls through to number 2.
                If SendingSMS(StrMobile1) = "OK" Then
                    MessageSendEntry(Trim(Txt_MobNo1.Text), "", "", "SEND", (Trim(TxtTransactionID.Text)))
                    MessageSent = True
                End If
            End If
            If MessageSent = False Then
                ' StrMobile1 still holds number 1's digits, so it is reset before number 2 is
                ' built.
                StrMobile1 = ""
                If Trim(Txt_MobNo2.Text) = "" Or Len(Trim(Txt_MobNo2.Text)) < 10 Or Len(Trim(Txt_MobNo2.Text)) > 11 Then
                ElseIf Trim(Txt_MobNo2.Text).Substring(0, 1) = "0" And Len(Trim(Txt_MobNo2.Text)) < 11 Then
                Else
                    If Trim(Txt_MobNo2.Text).Substring(0, 1) = "0" Then
                        StrMobile1 = StrMobile1 & Trim(Txt_MobNo2.Text).Substring(1)
                    Else
                        StrMobile1 = StrMobile1 & Trim(Txt_MobNo2.Text)
                    End If
                    Dim ReturnMessage As String = SendingSMS(StrMobile1)
                    If ReturnMessage = "OK" Then
                        MessageSendEntry("", Trim(Txt_MobNo2.Text), "", "SEND", (Trim(TxtTransactionID.Text)))
                        MessageSent = True
                    ElseIf ReturnMessage = "ErrorTry" Then
                        MessageSendEntry((Trim(Txt_MobNo1.Text)), (Trim(Txt_MobNo2.Text)), "TC", "FAILED", "")
                        Exit Sub
                    ElseIf ReturnMessage = "Error" Then
                        MessageSendEntry((Trim(Txt_MobNo1.Text)), (Trim(Txt_MobNo2.Text)), "IMNE", "FAILED", "")
                        Exit Sub
                    End If
                End If
                ' This is reached when number 2 was invalid or returned some other reply. A single
                ' "IMN" entry covers both numbers, and the transaction ID is cleared.
                If MessageSent = False Then
                    MessageSendEntry((Trim(Txt_MobNo1.Text)), (Trim(Txt_MobNo2.Text)), "IMN", "FAILED", "")
                    LblMobileMessage.Text = "Message Sending Failed, Mobile No. is wrong !"
                    LblMobileMessage.ForeColor = Color.Red
                    TxtTransactionID.Clear()
                    GrbMobileMessage.Visible = True
                    Exit Sub
                End If
            End If
            ' This is reached only when number 1 or number 2 returned "OK".
            LblMobileMessage.Text = "Message Successfully Sended !"
            LblMobileMessage.ForeColor = Color.Blue
            GrbMobileMessage.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Each check shows an error, focuses the offending field and stops at the first failure.
    ''' Saving happens only after every check passes and the user answers Yes.
    ''' </summary>
    Private Sub Btn_Donation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Donation.Click
        If Trim(LBL_ID.Text) = "" Then
            MessageBox.Show("Blanck ID No. not allowed", _
            "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf Trim(TxtRecieptNo.Text) = "" Then
            MessageBox.Show("Please Enter RecieptNo.", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtRecieptNo.Focus()
        ElseIf Trim(CmbDonationHead.Text) = "" Then
            MessageBox.Show("Please Select Donation Head", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbDonationHead.Focus()
        ElseIf Trim(CmbDonateFor.Text) = "" Then
            MessageBox.Show("Please Select Donate For", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbDonateFor.Focus()
        ElseIf TxtAmount.Text = "" Then
            MessageBox.Show("Please Enter Amount", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtAmount.Focus()
        Else
            ' Only non-cash donations need a cheque/draft number and a bank other than "None".
            If CmbVia.Text = "Cash" Then

            Else

                If TxtDraftCheckNo.Text = "" Then
                    MessageBox.Show("Blank Cheque/Draft No. not allowed", "Cheque/Draft No.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TxtDraftCheckNo.Focus()
                    Exit Sub
                End If

                If Trim(CmbBankName.Text) = "None" Then
                    MessageBox.Show("Plz Select Bank Name", "Bank Name", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    CmbBankName.Focus()
                    Exit Sub
                End If
            End If
            'Donar's name 
            If TxtRequiredReceiptName.Text.Trim() = "" Then
                MessageBox.Show("Blank Donar's name in receipt is not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtRequiredReceiptName.Focus()
                Exit Sub
            End If
            If RDBSpecificProjectYes.Checked = True Then
                If TxtSpecificProject.Text.Trim() = "" Then
                    MessageBox.Show("Plz. Enter specific project name !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TxtSpecificProject.Focus()
                    Exit Sub
                End If
            End If
            Try
                ' Writes the parsed amount back as text, so " 500.50 " becomes "500.5". Text that
                ' cannot be converted raises here and is rejected.
                TxtAmount.Text = CDbl(Trim(TxtAmount.Text))
            Catch ex As Exception
                MessageBox.Show("Amount is not valid", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtAmount.Focus()
                Exit Sub
            End Try
            ' Zero and negative amounts are rejected here.
            If CDbl(Trim(TxtAmount.Text)) <= 0 Then
                MessageBox.Show("Amount Zero(0) is not valid", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtAmount.Focus()
                Exit Sub
            End If
            ' A return value of 0 from recieptcheck means the receipt number is already in use.
            If recieptcheck() = 0 Then
                MessageBox.Show("Reciept No. " & Trim(TxtRecieptNo.Text) & " already Exist, Duplicate Reciept No. not allowed", _
                "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtRecieptNo.Focus()
                Exit Sub
            End If
            ' The approximate amounts are checked only when RadioButton1 is not selected. For
            ' example, 500 and 200 is rejected because 500 > 200. If either value fails to
            ' convert, the empty Catch lets the save continue.
            If RadioButton1.Checked = True Then

            Else
                Try
                    If CDbl(TxtAproxAmount1.Text.Trim()) > CDbl(TxtAproxAmount2.Text.Trim()) Then
                        MessageBox.Show("Aproximate Amount1 > Aproximate Amount2 not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        TxtAproxAmount2.Focus()
                        Exit Sub
                    ElseIf TxtAproxAmount2.Text.Trim() = "0" Then
                        MessageBox.Show("Aproximate Amount2 is 0 not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        TxtAproxAmount2.Focus()
                        Exit Sub
                    End If
                Catch ex As Exception

                End Try
            End If
            ' Cash entries are saved with an empty cheque number and bank "None", whatever was
            ' typed earlier.
            If CmbVia.Text = "Cash" Then
                TxtDraftCheckNo.Clear()
                CmbBankName.Text = "None"
            End If
            If MessageBox.Show("You are sure for Donationm ?" & ControlChars.NewLine _
                               & Txt_FName.Text, "Donation ?", _
                               MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            savedonation2()
        End If
    End Sub
    ''' <summary>
    ''' Builds one T-SQL BEGIN…END batch. Most values go in as parameters, while the receipt number,
    ''' important date, project flag and budget type are written as literals into the text. The
    ''' connection is opened outside the Try, so a failure to open propagates to the caller.
    ''' </summary>
    Private Sub savedonation2()
        Dim cmd As New SqlCommand()
        ' The stored receipt number is the prefix joined to the integer of the typed number,
        ' converted to an integer. For example, prefix "12" and receipt "0045" give CInt("0045") =
        ' 45, then "1245", then 1245.
        SQL = "BEGIN " & _
              "INSERT INTO DONATION_DB(ID_NO,DONATION_DATE,ENTRY_DATE,RECIEPT_NO,DONATOR_NAME,DONATE_TO,DONATION_HEAD,REMARK,DONATION_KIND,AMOUNT," & _
              "DONATION_VIA,CHEQUE_DRAFT_NO,CHEQUE_DRAFT_DATE,BANK_NAME,QTY,OPERATOR_CODE,DONATION_CENTRE,COMPANY_CODE,DONAR_NAME_IN_RECEIPT,IMPORTANT_DOD," & _
              "IMPORTANT_DONATION_REMARK,SPECIFIC_PROJECT,SPECIFIC_PROJECT_NAME,OTHER_PROJECT,SPECIFIC_BUDGET,APROX_AMT1,APROX_AMT2)" & _
              " VALUES(@ID_NO,@DONATION_DATE,@ENTRY_DATE," & _
              CInt(ReceiptNoPrefixCode & CInt(Trim(TxtRecieptNo.Text))) & ",@DONATOR_NAME," & _
              "@DONATE_TO,@DONATION_HEAD,@REMARK,'MONEY',@AMOUNT," & _
              "@DONATION_VIA,@CHEQUE_DRAFT_NO,@CHEQUE_DRAFT_DATE,@BANK_NAME,@QTY,@OPERATOR_CODE,@DONATION_CENTRE,@COMPANY_CODE,@DONAR_NAME_IN_RECEIPT,'"
        ' When no important date is chosen, 01/01/1900 is stored. A chosen date is written as
        ' yyyyMMdd text inside the SQL.
        If CmbImportantDateForDonation.Text.Trim() = "None" Then
            SQL = SQL + ("01/01/1900")
        Else
            SQL = SQL + (DTPImportantDateForDanation.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture))
        End If
        ' Checked.ToString() writes the literal text "True" or "False" into SPECIFIC_PROJECT.
        SQL = SQL & "',@IMPORTANT_DONATION_REMARK,'" & RDBSpecificProjectYes.Checked.ToString() & "',@SPECIFIC_PROJECT_NAME,@OTHER_PROJECT,'"
        ' The first checked budget button wins. With none checked, "None" is stored in
        ' SPECIFIC_BUDGET.
        If RdbIndividual.Checked = True Then
            SQL = SQL + ("Individual")
        ElseIf RdbCorporate.Checked = True Then
            SQL = SQL + ("Corporate")
        ElseIf RdbCSR.Checked = True Then
            SQL = SQL + ("CSR")
        Else
            SQL = SQL + ("None")
        End If
        SQL = SQL + "',@APROX_AMT1,@APROX_AMT2) "
        ' The bhojan insert reuses @DONATION_DATE, @DONATION_CENTRE and @COMPANY_CODE from the
        ' donation insert. Its own @SB_ and @BHOJAN_DATE parameters are added only under the same
        ' RdbYes condition, so the parameters match the SQL text.
        If RdbYes.Checked = True Then
            SQL = SQL + ("INSERT INTO SADHU_BHOJAN_TABLE(ID_NO,RECEIPT_NO,DONATION_DATE,BHOJAN_DATE,DONATION_CENTRE,COMPANY_CODE) VALUES(" & _
                   "@SB_ID_NO,@SB_RECEIPT_NO,@DONATION_DATE,@BHOJAN_DATE,@DONATION_CENTRE,@COMPANY_CODE) END")
        Else
            SQL = SQL + ("END")
        End If
        cmd.Connection = ConSydaraBen
        cmd.CommandText = SQL
        cmd.CommandType = CommandType.Text
        ' DTP_DonDate is used when visible, which is the state the grid handlers set for an
        ' existing donor; otherwise DTP1 supplies the date.
        cmd.Parameters.AddWithValue("@DONATION_DATE", IIf(DTP_DonDate.Visible = True, DTP_DonDate.Value.Date, DTP1.Value.Date)).DbType = DbType.Date
        cmd.Parameters.AddWithValue("@CHEQUE_DRAFT_DATE", DTPCheckDate.Value.Date).DbType = DbType.Date

        If RdbYes.Checked = True Then
            cmd.Parameters.AddWithValue("@BHOJAN_DATE", DtpBhojanDate.Value.Date).DbType = DbType.Date
            cmd.Parameters.AddWithValue("@SB_ID_NO", Trim(LBL_ID.Text)).DbType = DbType.String
            ' This uses the same concatenation as the donation insert, sent as a string: prefix
            ' "12" and receipt "0045" give "1245".
            cmd.Parameters.AddWithValue("@SB_RECEIPT_NO", ReceiptNoPrefixCode & CInt(Trim(TxtRecieptNo.Text))).DbType = DbType.String
        End If
        cmd.Parameters.AddWithValue("@ID_NO", UCase(Trim(LBL_ID.Text))).DbType = DbType.String
        cmd.Parameters.AddWithValue("@OPERATOR_CODE", CStr(USERCODE)).DbType = DbType.String
        cmd.Parameters.AddWithValue("@COMPANY_CODE", CStr(company_code)).DbType = DbType.String
        cmd.Parameters.AddWithValue("@ENTRY_DATE", Date.Today.Date).DbType = DbType.Date
        cmd.Parameters.AddWithValue("@DONATOR_NAME", Trim(Txt_FName.Text)).DbType = DbType.String
        cmd.Parameters.AddWithValue("@AMOUNT", CDbl(Trim(TxtAmount.Text))).DbType = DbType.Double
        ' The quantity is always 0, since this path always records DONATION_KIND 'MONEY'.
        cmd.Parameters.AddWithValue("@QTY", 0).DbType = DbType.Int64
        cmd.Parameters.AddWithValue("@DONATION_CENTRE", DonationCentreCode).DbType = DbType.String
        cmd.Parameters.AddWithValue("@DONATE_TO", Trim(CmbDonateFor.Text)).DbType = DbType.String
        cmd.Parameters.AddWithValue("@DONATION_HEAD", Trim(CmbDonationHead.Text)).DbType = DbType.String
        cmd.Parameters.AddWithValue("@REMARK", Trim(TxtRemark.Text)).DbType = DbType.String
        cmd.Parameters.AddWithValue("@DONATION_VIA", Trim(CmbVia.Text)).DbType = DbType.String
        cmd.Parameters.AddWithValue("@CHEQUE_DRAFT_NO", Trim(TxtDraftCheckNo.Text)).DbType = DbType.String
        cmd.Parameters.AddWithValue("@BANK_NAME", Trim(CmbBankName.Text)).DbType = DbType.String
        cmd.Parameters.AddWithValue("@DONAR_NAME_IN_RECEIPT", TxtRequiredReceiptName.Text.Trim()).DbType = DbType.String
        cmd.Parameters.AddWithValue("@IMPORTANT_DONATION_REMARK", CmbImportantDateForDonation.Text).DbType = DbType.String
        cmd.Parameters.AddWithValue("@SPECIFIC_PROJECT_NAME", TxtSpecificProject.Text.Trim()).DbType = DbType.String
        cmd.Parameters.AddWithValue("@OTHER_PROJECT", TxtOtherProjectInformation.Text).DbType = DbType.String
        ' The approximate amounts are stored as the trimmed text typed, not as numbers.
        cmd.Parameters.AddWithValue("@APROX_AMT1", TxtAproxAmount1.Text.Trim()).DbType = DbType.String
        cmd.Parameters.AddWithValue("@APROX_AMT2", TxtAproxAmount2.Text.Trim()).DbType = DbType.String

        ConSydaraBen.Open()
        Try
            cmd.ExecuteNonQuery()
            MessageBox.Show("DONATION SUCCESSFULL", "Ok", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The totals change only after ExecuteNonQuery succeeds, and are then shown in the MDI
            ' status labels.
            CurrentDonation = CurrentDonation + CDbl(Trim(TxtAmount.Text))
            TodayDonation = TodayDonation + CDbl(Trim(TxtAmount.Text))
            AddressBookMDI.TSSLblTD.Text = TodayDonation
            AddressBookMDI.TSSLblCD.Text = CurrentDonation
            ' SendSMS has its own Try, so an exception there does not report the saved row as
            ' failed.
            Try
                SendSMS()
            Catch smsEx As Exception
                MessageBox.Show("Message Sending failed ! " + smsEx.Message, "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            'Variables
            RecieptNumber = CDbl(Trim(TxtRecieptNo.Text))
            Amount = Trim(TxtAmount.Text)
            via = Trim(CmbVia.Text)
            DDDate = DTPCheckDate.Value.Date
            Donatefor = Trim(CmbDonateFor.Text)
            ChequeDraftNo = Trim(TxtDraftCheckNo.Text)
            If DTP_DonDate.Visible = True Then
                DonationDate = DTP_DonDate.Value.Date
            Else
                DonationDate = DTP1.Value.Date
            End If
            DonatorName = Trim(Txt_FName.Text)
            Add1 = Trim(Txt_VP.Text)
            ' Add2 is built as district, state and country joined by commas.
            Add2 = Trim(Cmb_District.Text) + "," + Lbl_State.Text + "," + Lbl_Country.Text
            clear()
        Catch ex As Exception
            MessageBox.Show("Record Saving failed ! " + ex.Message, "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The connection is closed on the failure path here and on the success path after the
            ' Try, so it is not left open by either path.
            ConSydaraBen.Close()
            Exit Sub
        End Try
        ConSydaraBen.Close()

    End Sub
    ''' <summary>
    ''' When Btn_Register is disabled, as the grid handlers leave it in donation mode, focus moves
    ''' to the donation button; otherwise it moves to the register button.
    ''' </summary>
    Private Sub TxtRemark_LostFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtRemark.LostFocus
        If Btn_Register.Enabled = False Then
            Btn_Donation.Focus()
        Else
            Btn_Register.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Loads the address fields for IDNumber by joining the donor table to its district row to get
    ''' district, state and country names. If no row matches, the fields are left unchanged.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        SQL = "SELECT G.VILLEGE_POST,G.TALUK,G.ADDRESS2,D.DISTRICT,D.COUNTRY,D.STATE FROM SYDARA_DB G INNER JOIN DISTRICT_MASTER D ON G.DISTRICT=D.DISTRICT_CODE" & _
              " WHERE G.ID_NO=@ID_NO"
        Dim Da As New SqlDataAdapter(SQL, ConSydaraBen)
        Da.SelectCommand.Parameters.AddWithValue("@ID_NO", CStr(IDNumber)).DbType = DbType.String
        Dim Ds As New DataSet()
        ' Only the first matching row is used.
        Da.Fill(Ds, "SYDARA_DB")
        If Ds.Tables("SYDARA_DB").Rows.Count = 0 Then
            Exit Sub
        End If
        Txt_VP.Text = Trim(Ds.Tables("SYDARA_DB").Rows(0)("VILLEGE_POST"))
        Txt_Taluk.Text = Trim(Ds.Tables("SYDARA_DB").Rows(0)("TALUK"))
        Txt_Address2.Text = Trim(Ds.Tables("SYDARA_DB").Rows(0)("ADDRESS2"))

        Cmb_District.Text = Trim(Ds.Tables("SYDARA_DB").Rows(0)("DISTRICT"))
        Lbl_State.Text = Trim(Ds.Tables("SYDARA_DB").Rows(0)("STATE"))
        Lbl_Country.Text = Trim(Ds.Tables("SYDARA_DB").Rows(0)("COUNTRY"))

        Da = Nothing
        Ds = Nothing
    End Sub
    ''' <summary>
    ''' Switches the form into donation mode for the chosen row. It runs COMBOSETTING and UNDO
    ''' before the button states and NAMESETTING, then locks the name and shows the donation date
    ''' picker that savedonation2 reads.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        COMBOSETTING()
        UNDO()
        BtnRegister_Donation.Enabled = False
        Btn_Register.Enabled = False
        Btn_Donation.Enabled = True
        NAMESETTING()
        Txt_FName.Enabled = False
        Label48.Visible = True
        DTP_DonDate.Visible = True
        ' Calls the checkbox handler directly with placeholder arguments to reapply its logic for
        ' the loaded record.
        ChkSameAsAbove_CheckedChanged(New Object(), New System.EventArgs())
        DTP_DonDate.Focus()
    End Sub
    ''' <summary>
    ''' Does the same as the double-click handler, except that it does not call
    ''' ChkSameAsAbove_CheckedChanged and it focuses the receipt number. It has no Handles clause,
    ''' so it runs only if attached elsewhere.
    ''' </summary>
    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            COMBOSETTING()
            UNDO()
            BtnRegister_Donation.Enabled = False
            Btn_Register.Enabled = False
            Btn_Donation.Enabled = True
            NAMESETTING()
            Txt_FName.Enabled = False
            Label48.Visible = True
            DTP_DonDate.Visible = True
            TxtRecieptNo.Focus()
        End If
    End Sub
    Private Sub DataGridView1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
    End Sub
    
    ''' <summary>
    ''' Pre-fills the lookup box with the last saved receipt number from savedonation2 and shows the
    ''' lookup group.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        TxtAddRecieptNo.Text = RecieptNumber
        GroupBox8.Visible = True
        Button13.Focus()
    End Sub
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        GroupBox8.Visible = False
    End Sub
    ''' <summary>
    ''' Finds the donor through a donation with the given receipt number and loads that donor's
    ''' address. The typed text is appended to the prefix as is, without the CInt step savedonation2
    ''' uses. No match leaves the fields unchanged, and any exception is ignored.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Try
            SQL = "SELECT G.VILLEGE_POST,G.TALUK,G.ADDRESS2,D.DISTRICT,D.COUNTRY,D.STATE FROM SYDARA_DB G INNER JOIN DISTRICT_MASTER D ON G.DISTRICT=D.DISTRICT_CODE " & _
                  "INNER JOIN DONATION_DB DON ON DON.ID_NO=G.ID_NO WHERE DON.RECIEPT_NO=@RECIEPT_NO"
            Dim Da As New SqlDataAdapter(SQL, ConSydaraBen)
            Da.SelectCommand.Parameters.AddWithValue("@RECIEPT_NO", ReceiptNoPrefixCode & Trim(TxtAddRecieptNo.Text))
            Dim Ds As New DataSet()
            Da.Fill(Ds, "SYDARA_DB")
            If Ds.Tables("SYDARA_DB").Rows.Count = 0 Then
                Exit Sub
            End If
            Txt_VP.Text = Trim(Ds.Tables("SYDARA_DB").Rows(0)("VILLEGE_POST"))
            Txt_Taluk.Text = Trim(Ds.Tables("SYDARA_DB").Rows(0)("TALUK"))
            Txt_Address2.Text = Trim(Ds.Tables("SYDARA_DB").Rows(0)("ADDRESS2"))

            Cmb_District.Text = Trim(Ds.Tables("SYDARA_DB").Rows(0)("DISTRICT"))
            Lbl_State.Text = Trim(Ds.Tables("SYDARA_DB").Rows(0)("STATE"))
            Lbl_Country.Text = Trim(Ds.Tables("SYDARA_DB").Rows(0)("COUNTRY"))

            Da = Nothing
            Ds = Nothing
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' FIRM disables sex, age and date of birth, sets age to 0 and clears the date of birth. N/A
    ''' disables only sex. Any other title enables all three and limits sex to list items.
    ''' </summary>
    Private Sub Cmb_Title_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_Title.SelectedIndexChanged
        If Trim(Cmb_Title.Text) = "FIRM" Then
            ' Switching to DropDown lets the box hold the blank text set on the next line.
            Cmb_Sex.DropDownStyle = ComboBoxStyle.DropDown
            Cmb_Sex.Text = ""
            Cmb_Sex.Enabled = False
            Txt_Age.Enabled = False
            Txt_Age.Text = 0
            MS_DOB.Enabled = False
            MS_DOB.Clear()
        ElseIf Trim(Cmb_Title.Text) = "N/A" Then
            Cmb_Sex.DropDownStyle = ComboBoxStyle.DropDown
            Cmb_Sex.Text = ""
            Cmb_Sex.Enabled = False
            Txt_Age.Enabled = True
            MS_DOB.Enabled = True
        Else
            Cmb_Sex.DropDownStyle = ComboBoxStyle.DropDownList
            Cmb_Sex.Enabled = True
            Txt_Age.Enabled = True
            MS_DOB.Enabled = True
        End If
    End Sub
End Class
