' Checks a donor-and-donation entry form one field at a time. On the first failure it shows a
' message, focuses that control and stops. After the user confirms, it inserts the donor row and,
' through savedonation in the same transaction, the donation. recieptcheck supports the checks: it
' searches DONATION_DB for the prefixed receipt number within the current centre, company and
' year, and on a match fills a details grid and returns 0. Both methods share the form-level SQL
' string and the ConSydaraBen connection. The handler opens that connection only around the insert
' and copies the saved values into form fields before calling clear().
Imports System.Data.SqlClient
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Drawing

Partial Public Class Sydara
    Inherits System.Windows.Forms.Form

#Region "VariableDeclaration"


#End Region

    ''' <summary>
    ''' The ElseIf chain reports only the first empty required field, in the order written, so a
    ''' form missing both name and group shows just the name message.
    ''' </summary>
    Private Sub BtnRegister_Donation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRegister_Donation.Click
        'CHECK TITLE
        If Trim(Cmb_Title.Text) = "" Then
            MessageBox.Show("Please Select Name Prefix", "ALERT", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Cmb_Title.Focus()
            Exit Sub
            'CHECK NAME
        ElseIf Trim(Txt_FName.Text) = "" Then
            MessageBox.Show("Please Enter Name", "ALERT", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Txt_FName.Focus()
            Exit Sub
            'CHECK SEX
        ElseIf Trim(Cmb_Sex.Text) = "" And Trim(Cmb_Title.Text) <> "FIRM" Then
            MessageBox.Show("Please Select Sex", "ALERT", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Cmb_Sex.Focus()
            Exit Sub
        ElseIf Trim(Cmb_District.Text.Trim) = "" Then
            MessageBox.Show("Please Select District", "ALERT", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Cmb_District.Focus()
            Exit Sub
            'CHECK GROUP
        ElseIf Trim(Cmb_Group.Text) = "" Then
            MessageBox.Show("Please Select Group", "ALERT", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Cmb_Group.Focus()
            Exit Sub
            'CHECK RECIPET NO
        ElseIf Trim(TxtRecieptNo.Text) = "" Then
            MessageBox.Show("Please Enter Reciept No.", "ALERT", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtRecieptNo.Focus()
            Exit Sub
        ElseIf Trim(CmbDonationHead.Text) = "" Then
            MessageBox.Show("Please Select Donation Head", "ALERT", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbDonationHead.Focus()
            Exit Sub
            'CHECK DONATEFOR
        ElseIf Trim(CmbDonateFor.Text) = "" Then
            MessageBox.Show("Please Select DonateFor", "ALERT", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbDonateFor.Focus()
            Exit Sub
            'CHECK AMOUNT
        ElseIf Trim(TxtAmount.Text) = "" Then
            MessageBox.Show("Please Enter Amount", "ALERT", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtAmount.Focus()
            Exit Sub
        End If

        'CHECK CHEQUE/DRAFT NOT NULL
        If CmbVia.Text <> "Cash" Then
            If TxtDraftCheckNo.Text = "" Then
                MessageBox.Show("Blank Cheque/Draft No. not allowed", "Cheque/Draft No.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtDraftCheckNo.Focus()
                Exit Sub
            End If
            'CHECK BANK
            If Trim(CmbBankName.Text) = "None" Then
                MessageBox.Show("Plz Select Bank Name", "Bank Name", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CmbBankName.Focus()
                Exit Sub
            End If
        End If
        ' Only two rules apply to a non-empty cell number: no leading 0 and at least 10
        ' characters. For example, "0123456789" fails the first test and "912345678" (9
        ' characters) fails the second; longer entries pass.
        If Txt_MobNo1.Text.Trim <> "" Then
            If Txt_MobNo1.Text.Trim.Substring(0, 1) = "0" Then
                MessageBox.Show("first digit of Cell No.1 is '0' not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Txt_MobNo1.Focus()
                Exit Sub
            ElseIf Txt_MobNo1.Text.Trim.Length < 10 Then
                MessageBox.Show("Cell No.1 length must be 10 digit !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Txt_MobNo1.Focus()
                Exit Sub
            End If

        End If
        ' Same two rules as for Cell No.1, applied to the optional second cell number.
        If Txt_MobNo2.Text.Trim <> "" Then
            If Txt_MobNo2.Text.Trim.Substring(0, 1) = "0" Then
                MessageBox.Show("first digit of Cell No.2 is '0' not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Txt_MobNo2.Focus()
                Exit Sub
            ElseIf Txt_MobNo2.Text.Trim.Length < 10 Then
                MessageBox.Show("Cell No.2 length must be 10 digit !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Txt_MobNo2.Focus()
                Exit Sub
            End If

        End If
        ' Same leading-zero and minimum-length rules, applied to the optional contact person's
        ' cell number.
        If TxtContactPersonCellNo.Text.Trim <> "" Then
            If TxtContactPersonCellNo.Text.Trim.Substring(0, 1) = "0" Then
                MessageBox.Show("first digit of Cell no. is '0' not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtContactPersonCellNo.Focus()
                Exit Sub
            ElseIf TxtContactPersonCellNo.Text.Trim.Length < 10 Then
                MessageBox.Show("Cell no. length must be 10 digit !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtContactPersonCellNo.Focus()
                Exit Sub
            End If

        End If

        ' The earlier district check already ensures the text is not empty, so CHECKDISTRICT is
        ' always consulted here; a False result stops the save.
        If Trim(Cmb_District.Text) <> "" Then
            If CHECKDISTRICT() = False Then
                MessageBox.Show("District " & Cmb_District.Text & " does not exist", "Invalid District", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Cmb_District.Focus()
                Exit Sub
            End If
        End If

        ' The PAN number is optional. A non-empty value must have at least 10 characters and must
        ' then pass CHECKPINCODE, whose failure message describes the expected letter/digit
        ' layout.
        If Trim(TxtPanCardNo.Text) = "" Then
        Else

            If Len(Trim(TxtPanCardNo.Text)) < 10 Then
                MessageBox.Show("PAN No. must be in 10 Character", "Length Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtPanCardNo.Focus()
                Exit Sub
            Else
                If CHECKPINCODE() = False Then
                    MessageBox.Show("PAN No. is not valid !" & vbNewLine & "PAN No. Formate Must be as below-" & vbNewLine & _
                                    "'1 to 5 letters wiil be Character,6 to 9 letters will be Numeric and last Letter will be Character'", "Invalid PAN No.", _
                                  MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TxtPanCardNo.Focus()
                    Exit Sub
                End If
            End If

        End If
        If TxtRequiredReceiptName.Text.Trim = "" Then
            MessageBox.Show("Blank Donar's name in receipt is not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtRequiredReceiptName.Focus()
            Exit Sub
        End If

        ' A specific project name is demanded only when the "Yes" radio button is checked.
        If RDBSpecificProjectYes.Checked = True And TxtSpecificProject.Text.Trim = "" Then
            MessageBox.Show("Plz. Enter specific project name !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtSpecificProject.Focus()
            Exit Sub
        End If
        'CHECK AMOUNT CORRECT FORMAT
        Try
            ' Writing the converted value back normalizes the box, e.g. " 1500.50 " becomes
            ' "1500.5", so the sign check and the Amount field read this form. Text that CDbl
            ' rejects, such as "12a", ends the handler with a message.
            TxtAmount.Text = CDbl(Trim(TxtAmount.Text))

        Catch ex As Exception
            MessageBox.Show("Please Enter Valid Amount !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        ' A negative amount is refused, as it would reduce the running totals.
        If CDbl(Trim(TxtAmount.Text)) < 0 Then
            MessageBox.Show("Please Enter Valid Amount !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtAmount.Focus()
            Exit Sub
        End If


        ' This runs before the confirmation prompt, so a duplicate is reported without asking
        ' first. A non-numeric receipt number is reported as invalid here.
        Try
            ' recieptcheck returns 0 when the number is taken and 1 when it is free. Its CInt
            ' rounds to an even integer, so "12.5" is checked as 12 and "12.6" as 13, and
            ' "3000000000" overflows Int32 and lands in the Catch below. Other exceptions, such as
            ' database errors, are not caught here.
            If recieptcheck() = 0 Then
                MessageBox.Show("Reciept No. " & Trim(TxtRecieptNo.Text) & " already Exist, Duplicate Reciept No. not allowed", _
                                 "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtRecieptNo.Focus()
                Exit Sub
            End If
        Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
            MessageBox.Show("Please Enter Valid Reciept No. !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtRecieptNo.Focus()
            Exit Sub
        End Try
        'IF USER DONT SELECT RADIO BUTTON
        If RadioButton1.Checked = False Then
            ' When RadioButton1 is not checked, the approximate range must not be descending, and
            ' its upper bound must not be the text "0". A blank or non-numeric bound makes CDbl
            ' throw, and the empty Catch then skips both tests. Because the zero test compares
            ' text, "00" or "0.0" passes it.
            Try
                If CDbl(TxtAproxAmount1.Text.Trim) > CDbl(TxtAproxAmount2.Text.Trim) Then
                    MessageBox.Show("Aproximate Amount1 > Aproximate Amount2 not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TxtAproxAmount2.Focus()
                    Exit Sub
                ElseIf TxtAproxAmount2.Text.Trim = "0" Then
                    MessageBox.Show("Aproximate Amount2 is 0 not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TxtAproxAmount2.Focus()
                    Exit Sub
                End If

            Catch ex As Exception

            End Try
        End If
        'IF used selected by CASH method then do not insert cheque/draft filed
        If CmbVia.Text = "Cash" Then
            ' For cash, the cheque number is blanked and the bank set to "None", so ChequeDraftNo,
            ' captured after the commit, is empty for cash donations.
            TxtDraftCheckNo.Clear()
            CmbBankName.Text = "None"

        End If
        'asking to user are you confirm to registration
        If MessageBox.Show("What You Want to Register " & vbNewLine & Txt_FName.Text & " And Donation", "?", _
                           MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub


        ' GET_IDNO runs only after the user confirms, and before LBL_ID.Text is read into @ID_NO.
        GET_IDNO()

        'making insert query to insert file in database Sydara_db
        If PHOTO_PATH = "" Then
            SQL = "INSERT INTO SYDARA_DB(ID_NO,REG_DATE,ENTRY_DATE,TITLE,NAME,NOK_TITLE," & _
            "NEXT_OF_KIN,DOB,SEX,AGE,VILLEGE_POST,TALUK,DISTRICT,PINCODE,PHONE_NO1,PHONE_NO2,FAX_NO1," & _
             "FAX_NO2,MOB_NO1,MOB_NO2,E_MAIL1,E_MAIL2,QUALIFICATION,PROFESSION,GROUP_TYPE," & _
             "ACTIVE,OPERATOR_CODE,ADDRESS2,PAN_NO,FAMILY,OFFICIAL_ADDRESS,CP_NAME,CP_CELL_NO,CP_OFFICE_NO,CP_EMAIL_ID) VALUES(" & _
             "@ID_NO,@REG_DATE,@ENTRY_DATE,@TITLE,@NAME,@NOK_TITLE,@NEXT_OF_KIN,@DOB,@SEX" & _
             ",@AGE,@VILLEGE_POST,@TALUK,@DISTRICT,@PINCODE,@PHONE_NO1,@PHONE_NO2" & _
             ",@FAX_NO1,@FAX_NO2,@MOB_NO1,@MOB_NO2" & _
             ",@E_MAIL1,@E_MAIL2,@QUALIFICATION,@PROFESSION" & _
             ",@GROUP_TYPE,'Y',@OPERATOR_CODE,@ADDRESS2,@PAN_NO,@FAMILY,@OFFICIAL_ADDRESS,@CP_NAME,@CP_CELL_NO,@CP_OFFICE_NO,@CP_EMAIL_ID)"
        Else
            SQL = "INSERT INTO SYDARA_DB(ID_NO,REG_DATE,ENTRY_DATE,TITLE,NAME,NOK_TITLE," & _
           "NEXT_OF_KIN,DOB,SEX,AGE,VILLEGE_POST,TALUK,DISTRICT,PINCODE,PHONE_NO1,PHONE_NO2,FAX_NO1," & _
            "FAX_NO2,MOB_NO1,MOB_NO2,E_MAIL1,E_MAIL2,QUALIFICATION,PROFESSION,GROUP_TYPE,PHOTO," & _
            "ACTIVE,OPERATOR_CODE,ADDRESS2,PAN_NO,FAMILY,OFFICIAL_ADDRESS,CP_NAME,CP_CELL_NO,CP_OFFICE_NO,CP_EMAIL_ID) VALUES(" & _
            "@ID_NO,@REG_DATE,@ENTRY_DATE,@TITLE,@NAME,@NOK_TITLE,@NEXT_OF_KIN,@DOB,@SEX" & _
            ",@AGE,@VILLEGE_POST,@TALUK,@DISTRICT,@PINCODE,@PHONE_NO1,@PHONE_NO2" & _
            ",@FAX_NO1,@FAX_NO2,@MOB_NO1,@MOB_NO2" & _
            ",@E_MAIL1,@E_MAIL2,@QUALIFICATION,@PROFESSION" & _
            ",@GROUP_TYPE,@PHOTO,'Y',@OPERATOR_CODE,@ADDRESS2,@PAN_NO,@FAMILY,@OFFICIAL_ADDRESS,@CP_NAME,@CP_CELL_NO,@CP_OFFICE_NO,@CP_EMAIL_ID)"

        End If

        ' The command is bound to the shared connection while it is still closed; parameters are
        ' added first and the connection is opened just before the transaction.
        Dim SQLCmd As New SqlCommand

        SQLCmd.CommandText = SQL
        SQLCmd.CommandType = CommandType.Text
        SQLCmd.Connection = ConSydaraBen

        SQLCmd.Parameters.AddWithValue("@NAME", Trim(Txt_FName.Text)).DbType = DbType.String
        SQLCmd.Parameters.AddWithValue("@NOK_TITLE", Trim(Cmb_NOK.Text)).DbType = DbType.String
        SQLCmd.Parameters.AddWithValue("@NEXT_OF_KIN", Trim(Txt_NOK.Text)).DbType = DbType.String
        ' DOB is stored as the masked box's text, while REG_DATE comes from DTP1 and ENTRY_DATE is
        ' always today's date.
        SQLCmd.Parameters.AddWithValue("@DOB", MS_DOB.Text).DbType = DbType.String
        SQLCmd.Parameters.AddWithValue("@REG_DATE", DTP1.Value.Date).DbType = DbType.Date
        SQLCmd.Parameters.AddWithValue("@ENTRY_DATE", Date.Today.Date).DbType = DbType.Date
        ' The stored district is the value from RETURN_DISTRICTCODE, not the text shown in the
        ' combo box.
        SQLCmd.Parameters.AddWithValue("@DISTRICT", RETURN_DISTRICTCODE()).DbType = DbType.String

        SQLCmd.Parameters.AddWithValue("@ID_NO", LBL_ID.Text).DbType = DbType.String
        SQLCmd.Parameters.AddWithValue("@TITLE", Trim(Cmb_Title.Text)).DbType = DbType.String
        ' Sex is stored untrimmed and may be empty for a "FIRM" title.
        SQLCmd.Parameters.AddWithValue("@SEX", Cmb_Sex.Text).DbType = DbType.String
        SQLCmd.Parameters.AddWithValue("@AGE", Txt_Age.Text).DbType = DbType.String
        SQLCmd.Parameters.AddWithValue("@VILLEGE_POST", Trim(Txt_VP.Text)).DbType = DbType.String
        SQLCmd.Parameters.AddWithValue("@TALUK", Trim(Txt_Taluk.Text)).DbType = DbType.String
        SQLCmd.Parameters.AddWithValue("@PINCODE", Trim(Txt_PinCode.Text)).DbType = DbType.String
        SQLCmd.Parameters.AddWithValue("@PHONE_NO1", Trim(Txt_PhoneNo1.Text)).DbType = DbType.String
        SQLCmd.Parameters.AddWithValue("@PHONE_NO2", Trim(Txt_PhoneNo2.Text)).DbType = DbType.String
        SQLCmd.Parameters.AddWithValue("@FAX_NO1", Trim(Txt_FaxNo1.Text)).DbType = DbType.String
        SQLCmd.Parameters.AddWithValue("@FAX_NO2", Trim(Txt_FaxNo2.Text)).DbType = DbType.String
        SQLCmd.Parameters.AddWithValue("@MOB_NO1", Trim(Txt_MobNo1.Text)).DbType = DbType.String
        SQLCmd.Parameters.AddWithValue("@MOB_NO2", Trim(Txt_MobNo2.Text)).DbType = DbType.String
        SQLCmd.Parameters.AddWithValue("@E_MAIL1", Trim(Txt_Email1.Text)).DbType = DbType.String
        SQLCmd.Parameters.AddWithValue("@E_MAIL2", Trim(Txt_Email2.Text)).DbType = DbType.String
        SQLCmd.Parameters.AddWithValue("@QUALIFICATION", Cmb_Qualification.Text).DbType = DbType.String
        SQLCmd.Parameters.AddWithValue("@PROFESSION", Cmb_Profession.Text).DbType = DbType.String
        SQLCmd.Parameters.AddWithValue("@GROUP_TYPE", Cmb_Group.Text).DbType = DbType.String
        SQLCmd.Parameters.AddWithValue("@ADDRESS2", Trim(Txt_Address2.Text)).DbType = DbType.String
        SQLCmd.Parameters.AddWithValue("@PAN_NO", Trim(TxtPanCardNo.Text)).DbType = DbType.String
        SQLCmd.Parameters.AddWithValue("@FAMILY", Trim(CmbFamilyGroup.Text)).DbType = DbType.String
        SQLCmd.Parameters.AddWithValue("@OFFICIAL_ADDRESS", TxtOfficialAddress.Text.Trim).DbType = DbType.String
        SQLCmd.Parameters.AddWithValue("@CP_NAME", TxtContactPersonName.Text.Trim).DbType = DbType.String
        SQLCmd.Parameters.AddWithValue("@CP_CELL_NO", TxtContactPersonCellNo.Text.Trim).DbType = DbType.String
        SQLCmd.Parameters.AddWithValue("@CP_OFFICE_NO", TxtContactPersonOfficeNo.Text.Trim).DbType = DbType.String
        SQLCmd.Parameters.AddWithValue("@CP_EMAIL_ID", TxtContactPersonEmailID.Text.Trim).DbType = DbType.String

        If PHOTO_PATH <> "" Then
            ' The whole photo file is read into a byte array of its length with one Read call.
            ' This happens before the connection opens and outside the Try below, so an error
            ' opening the file is not caught by it.
            Dim fs As New System.IO.FileStream(PHOTO_PATH, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Dim imageContent As Byte() = New Byte(fs.Length - 1) {}
            fs.Read(imageContent, 0, fs.Length)
            fs.Close()

            ' The byte array lets the provider infer a binary parameter type for @PHOTO. The
            ' parameter is added only when the statement names @PHOTO.
            SQLCmd.Parameters.Add("@PHOTO", imageContent)

        End If

        SQLCmd.Parameters.AddWithValue("@OPERATOR_CODE", USERCODE).DbType = DbType.String
        ConSydaraBen.Open()
        ' The transaction must be assigned to every command run on this connection until it ends;
        ' SqlCommand refuses to execute otherwise.
        Dim Tr As SqlTransaction = ConSydaraBen.BeginTransaction

        ' The donor and its donation are one transaction, committed before SendSMS logs the
        ' message: an exception from the insert or savedonation lands in the one Catch, which
        ' rolls both back and shows the same message. SendSMS has its own Try, so an exception
        ' there does not report the saved rows as failed.
        Try
            SQLCmd.Transaction = Tr
            SQLCmd.ExecuteNonQuery()
            ' savedonation receives the open transaction, so the donation it writes commits or
            ' rolls back together with the donor row.
            savedonation(Tr)
            Tr.Commit()
            Try
                SendSMS()
            Catch smsEx As Exception
                MessageBox.Show("Message Sending failed ! " + smsEx.Message, "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            MessageBox.Show(Trim(Cmb_Title.Text) & " " & Trim(Txt_FName.Text) & " Successfully Registered" _
                           & vbNewLine & "Your ID No is : " & Trim(LBL_ID.Text), "Registered", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' These values are copied into form-level fields after the commit and before clear()
            ' runs.
            IDNumber = Trim(LBL_ID.Text)
            RecieptNumber = Trim(TxtRecieptNo.Text)
            Amount = Trim(TxtAmount.Text)
            via = Trim(CmbVia.Text)
            DDDate = DTPCheckDate.Value.Date
            Donatefor = Trim(CmbDonateFor.Text)
            ChequeDraftNo = Trim(TxtDraftCheckNo.Text)
            ' The donation date follows the same rule recieptcheck uses for the year: DTP_DonDate
            ' when visible, otherwise the registration date from DTP1.
            If DTP_DonDate.Visible = True Then
                DonationDate = DTP_DonDate.Value.Date
            Else
                DonationDate = DTP1.Value.Date
            End If
            DonatorName = Trim(Txt_FName.Text)
            Add1 = Trim(Txt_VP.Text)
            ' Add2 is built as "district,state,country" from the combo box and the two labels.
            Add2 = Trim(Cmb_District.Text) & "," & Lbl_State.Text & "," & Lbl_Country.Text
            clear()

        Catch ex As Exception
            ' After a commit or rollback, SqlTransaction.Connection becomes Nothing, so this guard
            ' keeps Rollback from being called on a finished transaction.
            If Tr.Connection IsNot Nothing Then Tr.Rollback()
            MessageBox.Show("Record Saving failed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' The connection is closed on both the committed and the rolled-back paths.
        ConSydaraBen.Close()

    End Sub
    ''' <summary>
    ''' Returns 1 when no active donation in this centre, company and year carries the receipt
    ''' number. Otherwise it fills and shows the receipt-details grid and returns 0. The searched
    ''' value is ReceiptNoPrefixCode followed by the entry as an integer, so with a prefix of "AB"
    ''' the entry "0042" is searched as "AB42".
    ''' </summary>
    Private Function recieptcheck() As Short
        Dim ad As SqlDataAdapter
        Dim ds As DataSet
        ' The year filter comes from DTP_DonDate when it is visible, otherwise from DTP1, matching
        ' the date later chosen for the donation.
        If DTP_DonDate.Visible = False Then
            SQL = "SELECT * FROM DONATION_DB WHERE RECIEPT_NO='" & ReceiptNoPrefixCode & CInt(Trim(TxtRecieptNo.Text)) & "'" & _
           " AND STATUS IS NULL AND DONATION_CENTRE=@DONATION_CENTRE AND COMPANY_CODE=@COMPANY_CODE AND YEAR(DONATION_DATE)=" & DTP1.Value.Date.Year
        Else
            SQL = "SELECT * FROM DONATION_DB WHERE RECIEPT_NO='" & ReceiptNoPrefixCode & CInt(Trim(TxtRecieptNo.Text)) & "'" & _
       " AND STATUS IS NULL AND DONATION_CENTRE=@DONATION_CENTRE AND COMPANY_CODE=@COMPANY_CODE AND YEAR(DONATION_DATE)=" & DTP_DonDate.Value.Date.Year
        End If

        ad = New SqlDataAdapter(SQL, ConSydaraBen)
        ' Nothing is replaced by an empty string, so both parameters always carry a value.
        ad.SelectCommand.Parameters.AddWithValue("@DONATION_CENTRE", If(DonationCentreCode, "")).DbType = DbType.String
        ad.SelectCommand.Parameters.AddWithValue("@COMPANY_CODE", If(company_code, "")).DbType = DbType.String
        ds = New DataSet
        ad.Fill(ds, "DONATION_DB")
        ' Only rows whose STATUS is null count, so a receipt whose earlier donation row has a
        ' status set does not block reuse.
        If ds.Tables("DONATION_DB").Rows.Count = 0 Then
            ad = Nothing
            ds = Nothing
            Return 1
        End If
        ' Unlike the first query, this one has no year filter. The grid lists every active use of
        ' the receipt number in this centre and company, joined to the donor by ID_NO, newest
        ' first.
        SQL = "SELECT G.NAME,D.RECIEPT_NO AS RECEIPT_NO,D.DONATE_TO AS DONATE_FOR,D.DONATION_HEAD,D.DONATION_DATE,D.AMOUNT,G.NEXT_OF_KIN,G.SEX,G.VILLEGE_POST AS ADDRESS1,G.ID_NO" & _
            " FROM SYDARA_DB G,DONATION_DB D WHERE D.ID_NO=G.ID_NO AND D.RECIEPT_NO='" & ReceiptNoPrefixCode & CInt(Trim(TxtRecieptNo.Text)) & "'" & _
           " AND D.STATUS IS NULL AND D.DONATION_CENTRE=@DONATION_CENTRE AND D.COMPANY_CODE=@COMPANY_CODE ORDER BY D.DONATION_DATE DESC"

        ad = New SqlDataAdapter(SQL, ConSydaraBen)
        ad.SelectCommand.Parameters.AddWithValue("@DONATION_CENTRE", If(DonationCentreCode, "")).DbType = DbType.String
        ad.SelectCommand.Parameters.AddWithValue("@COMPANY_CODE", If(company_code, "")).DbType = DbType.String
        ' Clear empties the first table's rows, and the same DataSet then receives the detail rows
        ' as a second table, "ReceiptNoDetails".
        ds.Clear()
        ad.Fill(ds, "ReceiptNoDetails")

        DGVReceiptNoDetails.DataSource = ds
        ' DataMember selects that second table, because the DataSet now holds two.
        DGVReceiptNoDetails.DataMember = "ReceiptNoDetails"

        ' Clearing these locals leaves the grid's binding intact, since the grid still references
        ' the DataSet.
        ad = Nothing
        ds = Nothing

        ' The details group box is shown only on this duplicate path.
        GpbReceiptNoDetails.Visible = True
        Return 0
    End Function
End Class
