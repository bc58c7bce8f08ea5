' Registers a new patient from the form's inputs. First it picks a category code from the patient
' type and age, then picks a location by cycling through the priority rows for that category. The
' cycling uses a counter and last category read from a local text file. Inside one SQL transaction
' it allocates an MR number, then runs one batched T-SQL script that allocates invoice, receipt
' and case numbers, inserts every registration row and returns the receipt number. After commit it
' can send and log an SMS, then prints and resets the form. Failures before commit roll back;
' failures after commit still report the record as saved.
Imports System.Data.SqlClient
Imports System.Net
Imports System.IO

Partial Public Class NewPtsRegistration
    Inherits System.Windows.Forms.Form

    Public Sub SaveRegistration()
        If RDBReferral.Checked = True Then
            ' Copies the referral date, source and destination from the first grid row into the
            ' form controls, because the referral insert below reads them from those controls.
            DTPReferDate.Value = DGVCampReferralValue.Rows(0).Cells(4).Value.ToString.Trim
            CmbReferFrom.Text = DGVCampReferralValue.Rows(0).Cells(5).Value.ToString.Trim
            CmbReferTo.Text = DGVCampReferralValue.Rows(0).Cells(6).Value.ToString.Trim
        End If
        ' Starts from the selected category. Emergency patients and anyone under 18 years are then
        ' forced into their own categories.
        CategoryCode = CmbPatientCategory.SelectedValue.ToString
        If CmbPatientType.Text.Trim = "EMERGENCY" Then
            CategoryCode = "EMERGENCY"
        ElseIf CInt(MTxtAge.Text.Substring(0, 3).Trim) < 18 Then
            CategoryCode = "PAEDIATRIC"
        ElseIf CInt(MTxtAge.Text.Substring(0, 3).Trim) = 18 And (MTxtAge.Text.Substring(4, 2).Trim = "0" Or MTxtAge.Text.Substring(4, 2).Trim = "00" Or MTxtAge.Text.Substring(4, 2).Trim = "") Then
            CategoryCode = "PAEDIATRIC"
        End If

        ' The second line of the file is the last category used and the third is the unit counter.
        ' The first line is skipped.
        If System.IO.File.Exists("C:\RegPrintSetup\MRInfo.txt") = True Then
            Dim vFS As New FileStream("C:\RegPrintSetup\MRInfo.txt", FileMode.Open, FileAccess.Read)
            Dim vSR As New StreamReader(vFS)
            vSR.ReadLine()
            LastCategoryCode = vSR.ReadLine
            UnitCounter = vSR.ReadLine()
            vSR.Close()
            vFS.Close()
        End If
        ' The rotation restarts at priority 0 whenever the category differs from the one last
        ' used.
        If LastCategoryCode <> CategoryCode Then
            UnitCounter = 0
        End If
        ' The same filter string is used for the view count here and for the Select call below.
        SQL = "(CATEGORY_CODE='" & CategoryCode & "')"
        DSUnitControlMaster.Tables(0).DefaultView.RowFilter = SQL
        If DSUnitControlMaster.Tables(0).DefaultView.Count = 0 Then
            MessageBox.Show("Location Code not available !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Wraps the counter when it reaches the number of rows. With 3 rows and a counter of 3, it
        ' goes back to 0.
        If DSUnitControlMaster.Tables(0).DefaultView.Count <= UnitCounter Then
            UnitCounter = 0
        End If
        Dim rows() As DataRow = DSUnitControlMaster.Tables(0).Select(SQL)
        For Each row As DataRow In rows
            ' Takes the row whose PRIORITY equals the counter. If none matches, the location
            ' fields keep their earlier values.
            If CInt(row.Item("PRIORITY")) = UnitCounter Then
                LocationCode = row.Item("LOCATION_CODE")
                PrintedHead = row.Item("PRINTED_HEAD").ToString
                PrintedValue = row.Item("PRINTED_VALUE").ToString
                LastCategoryCode = row.Item("CATEGORY_CODE").ToString.Trim
                ' Advances the counter so the next registration in this category gets the next
                ' priority.
                UnitCounter += 1
                Exit For
            End If
        Next

        Dim CmdSave As New SqlCommand
        Dim Tran As SqlTransaction
        Dim Committed As Boolean = False
        Dim DR As SqlDataReader
        CmdSave.Connection = ConSNC

        ' Every command below runs under this one transaction, so the MR number, the counters and
        ' all inserts commit or roll back together.
        ConSNC.Open()
        Tran = ConSNC.BeginTransaction
        CmdSave.Transaction = Tran
        Try
            ' Reads the next MR number as CONTROL_VALUE+1 from the free or the pay counter, then
            ' increments that counter. A stored value of 1234 yields MR number "P1235" for a
            ' paying patient.
            SQL = "SELECT CONTROL_VALUE+1 FROM RUNNING_NUMBER_CONTROL WHERE RNCONTROL_CODE ="
            If CmbPatientCategory.Text = "FREE" Then
                SiteCode = "SITE02"
                SQL = SQL + "'MR_NO_FREE'"
            Else
                SiteCode = "SITE01"
                SQL = SQL + "'MR_NO_PAY'"
            End If
            CmdSave.CommandText = SQL
            MR_NO = CType(CmdSave.ExecuteScalar, String)
            SQL = "UPDATE RUNNING_NUMBER_CONTROL SET CONTROL_VALUE=CONTROL_VALUE+1 WHERE RNCONTROL_CODE="
            If CmbPatientCategory.Text = "FREE" Then
                MR_NO = "F" + MR_NO
                SQL = SQL + "'MR_NO_FREE'"
            Else
                MR_NO = "P" + MR_NO
                SQL = SQL + "'MR_NO_PAY'"
            End If
            CmdSave.CommandText = SQL
            CmdSave.ExecuteNonQuery()
            ' DMY makes the date literals joined into the script read day-first. The script ends
            ' by restoring MDY.
            SQL = "SET DATEFORMAT DMY " & _
                "DECLARE @SL_NO INT, @INVOICE_NO VARCHAR(15), @RECEIPT_NO VARCHAR(20)"
            ' Optional variables are declared only when their counters and inserts are added
            ' further down.
            If CmbPatientCategory.SelectedValue = "CATC005" Then
                SQL += ", @PREMIUM_CASE_NO VARCHAR(10)"
            End If
            If RDBReferral.Checked Then
                SQL += ", @REFERRAL_CASE_NO VARCHAR(10)"
            End If
            SQL += " BEGIN "
            ' A nonzero fee draws real invoice and OP receipt numbers. A zero fee uses the fixed
            ' invoice 'HPAINVOICE' and a receipt from the HPASLNO counter.
            If CInt(LblFeesAmount.Text.Trim) <> 0 Then
                SQL = SQL + "SET @INVOICE_NO=(SELECT CONTROL_VALUE+1 AS INVOICE_NO FROM RUNNING_NUMBER_CONTROL WHERE RNCONTROL_CODE='INVOICE_NO') " & _
                    "UPDATE RUNNING_NUMBER_CONTROL SET CONTROL_VALUE=CONTROL_VALUE+1 WHERE RNCONTROL_CODE='INVOICE_NO' " & _
                    "SET @RECEIPT_NO=(SELECT CONTROL_STRING_VALUE+CAST(CONTROL_VALUE+1 AS VARCHAR) " & _
                    "FROM RUNNING_NUMBER_CONTROL WHERE RNCONTROL_CODE='OP_RECEIPT_NO') " & _
                    "UPDATE RUNNING_NUMBER_CONTROL SET CONTROL_VALUE=CONTROL_VALUE+1 WHERE RNCONTROL_CODE='OP_RECEIPT_NO' "
            Else
                SQL = SQL + "SET @INVOICE_NO='HPAINVOICE' " & _
                    "SET @RECEIPT_NO=(SELECT CONTROL_STRING_VALUE+CAST(CONTROL_VALUE+1 AS VARCHAR) " & _
                    "FROM RUNNING_NUMBER_CONTROL WHERE RNCONTROL_CODE='HPASLNO') " & _
                    "UPDATE RUNNING_NUMBER_CONTROL SET CONTROL_VALUE=CONTROL_VALUE+1 WHERE RNCONTROL_CODE='HPASLNO' "
            End If
            If RDBReferral.Checked Then
                SQL += "SET @REFERRAL_CASE_NO=(SELECT CONTROL_VALUE+1 " & _
                    "FROM RUNNING_NUMBER_CONTROL WHERE RNCONTROL_CODE='REFERRAL_CASE_NO') " & _
                    "UPDATE RUNNING_NUMBER_CONTROL SET CONTROL_VALUE=CONTROL_VALUE+1 WHERE RNCONTROL_CODE='REFERRAL_CASE_NO' "
            End If
            If CmbPatientCategory.SelectedValue = "CATC005" Then
                SQL += "SET @PREMIUM_CASE_NO=(SELECT CONTROL_VALUE+1 " & _
                    "FROM RUNNING_NUMBER_CONTROL WHERE RNCONTROL_CODE='PREMIUM_CASE_NO') " & _
                    "UPDATE RUNNING_NUMBER_CONTROL SET CONTROL_VALUE=CONTROL_VALUE+1 WHERE RNCONTROL_CODE='PREMIUM_CASE_NO' "
            End If
            ' Takes the detail serial number as the current maximum plus one, inside the same
            ' batch as the inserts.
            SQL += "SET @SL_NO=(SELECT MAX(SL_NO)+1 FROM PATIENT_REGISTRATION_DETAIL) " & _
                    "INSERT INTO PATIENT_REGISTRATION_MASTER(MR_NO,PATIENT_CLASS,PATIENT_NAME,NEXT_OF_KIN,DATE_OF_BIRTH,SEX," & _
                    "DOOR,STREET_LOCALITY,PINCODE,TOWN_CITY,TALUK,DISTRICT,STATE,COUNTRY,POLICE_STATION," & _
                    "PHONE,EMAIL_ID,REGISTERED_DATE,LAST_VISIT_DATE," & _
                    "BASE_UNIT,LAST_UNIT_VISITED,VISIT_NUMBER,SYSDATE,REMARKS,ID_PROOF_CODE,ID_NO) " & _
                    "VALUES('" & MR_NO & "','" & SiteCode & "',@PATIENT_NAME,@NEXT_OF_KIN,'" & DTPDOB.Value.Date & "',"
            ' The name fields are bound as parameters, while most codes are concatenated into the
            ' SQL.
            CmdSave.Parameters.AddWithValue("@PATIENT_NAME", TxtPatientName.Text.Trim)
            CmdSave.Parameters.AddWithValue("@NEXT_OF_KIN", TxtNOK.Text.Trim)
            If RDBMale.Checked Then
                SQL = SQL + "'M'"
            Else
                SQL = SQL + "'F'"
            End If
            ' @DATE fills both the registered and last-visit dates. VISIT_NUMBER starts at 1, and
            ' the base and last unit are both the rotated location.
            SQL += ",@DOOR,@STREET_LOCALITY,@PINCODE,@TOWN_CITY,'" & _
                    CmbBlock.SelectedValue & "','" & _
                    CmbDistrick.SelectedValue & "','" & _
                    CmbState.SelectedValue & "','" & _
                    CmbCountry.SelectedValue & "',@MOBILE_NO,@PHONE,@EMAIL_ID,@DATE,@DATE,'" & _
                    LocationCode & "','" & LocationCode & "',1,GETDATE(),'','" & CmbIDProof.SelectedValue.ToString & "',@ID_NO) " & _
             "INSERT INTO PATIENT_REGISTRATION_DETAIL(SL_NO,MR_NO,ALLOCATION_CODE,VISIT_DATE,VISIT_NUMBER,CATEGORY_CODE,TYPE_CODE," & _
                    "INSTANCE_CODE,SYSDATE,INVOICE_NO,SPECIALITY_CODE,CAMP_CODE) " & _
                    "VALUES(@SL_NO,'" & MR_NO & "','" & LocationCode & "',@DATE,1,'" & _
                    CmbPatientCategory.SelectedValue & "','" & _
                    CmbPatientType.SelectedValue & "','INSC001',GETDATE(),@INVOICE_NO,'SPC001',@CAMP_CODE) "
            CmdSave.Parameters.AddWithValue("@DOOR", TxtDoor.Text.Trim)
            CmdSave.Parameters.AddWithValue("@STREET_LOCALITY", TxtLocality.Text.Trim)
            CmdSave.Parameters.AddWithValue("@PINCODE", MTxtPinCode.Text.Trim)
            CmdSave.Parameters.AddWithValue("@TOWN_CITY", TxtTaluck.Text.Trim)
            CmdSave.Parameters.AddWithValue("@MOBILE_NO", MTxtMobileNo.Text.Trim)
            CmdSave.Parameters.AddWithValue("@PHONE", TxtPhoneNo.Text.Trim)
            CmdSave.Parameters.AddWithValue("@EMAIL_ID", TxtEmailID.Text.Trim)
            CmdSave.Parameters.AddWithValue("@ID_NO", TxtIdNo.Text.Trim)
            ' The camp code always comes from the first grid row, whether or not this is a
            ' referral.
            CmdSave.Parameters.AddWithValue("@CAMP_CODE", DGVCampReferralValue.Rows(0).Cells("ColCampCode").Value.ToString.Trim)
            If CInt(LblFeesAmount.Text.Trim) <> 0 Then
                ' An invoice row is written only for a nonzero fee, with the invoiced and received
                ' values equal.
                SQL = SQL + "INSERT INTO INVOICE_MASTER(INVOICE_NO,INVOICE_DATE,INVOICE_VALUE,INVOICE_RECEIVED_VALUE,MODULE_CODE) " & _
                    "VALUES(@INVOICE_NO,@DATE," & _
                    CInt(LblFeesAmount.Text) & "," & CInt(LblFeesAmount.Text) & ",'MOD1') "
            End If
            SQL = SQL + "INSERT INTO CASH_PAID(OPERATOR_CODE,MODULE_CODE,MR_NO,RECEIPT_NO,FEES_PAID,DATE,TRANSACTION_CODE,CATEGORY_CODE,SYSDATE,OP_IP_FLAG,PAYMODE_CODE,OUTSTANDING,INVOICE_NO) " & _
                "VALUES('" & USERCODE & "','MOD1','" & MR_NO & "',@RECEIPT_NO," & CInt(LblFeesAmount.Text) & ",@DATE,"
            ' A zero fee is recorded with transaction and pay mode 'HPA' and a NULL outstanding
            ' flag. Any other fee uses 'RECPT', 'PC001' and 'N'.
            If CDbl(LblFeesAmount.Text) = 0 Then
                SQL += "'HPA'"
            Else
                SQL += "'RECPT'"
            End If
            SQL += ",'" & _
                CmbPatientCategory.SelectedValue & "',GETDATE(),'OP',"
            If CDbl(LblFeesAmount.Text) = 0 Then
                SQL += "'HPA',NULL,@INVOICE_NO) "
            Else
                SQL += "'PC001','N',@INVOICE_NO) "
            End If

            ' Category CATC005 also gets a premium case row, linked to the same receipt and
            ' invoice.
            If CmbPatientCategory.SelectedValue = "CATC005" Then
                SQL = SQL + "INSERT INTO PREMIUM_CASES(PREMIUM_CASE_NO,MODULE_CODE,MR_NO,PREMIUM_COST_PAID,SYSDATE,RECEIPT_NO,INVOICE_NO) " & _
                    "VALUES(@PREMIUM_CASE_NO,'MOD1','" & MR_NO & "'," & CInt(LblFeesAmount.Text) & ",@DATE,@RECEIPT_NO,@INVOICE_NO) "
            End If
            If RDBReferral.Checked Then
                SQL += "INSERT INTO REFERRAL_PATIENTS_HDR(REFERRAL_CASE_NUMBER,MR_NO,VISIT_DATE,REFERENCE_NO,REFERENCE_DATE,REFERRAL_CODE,REFERRED_TO,MODE_OF_DELIVERY,MODULE_CODE,SYSDATE)" & _
                    " VALUES(@REFERRAL_CASE_NO,'" & MR_NO & "',@DATE,@REFERENCE_NO,'" & _
                    DTPReferDate.Value.Date & "','" & _
                    CmbReferFrom.SelectedValue & "','" & _
                    CmbReferTo.SelectedValue & "','','MOD1',@DATE) "
                ' The reference number comes from the fourth cell of the first grid row.
                CmdSave.Parameters.AddWithValue("@REFERENCE_NO", DGVCampReferralValue.Rows(0).Cells(3).Value.ToString.Trim)
            End If
            ' The closing SELECT returns the allocated receipt number as REC_NO, which is read
            ' back after the script runs.
            SQL = SQL + "INSERT INTO ENTRY_DETAIL_MASTER(MR_NO,MODULE_CODE,DATE,USER_CODE,REMARK) " & _
                "VALUES('" & MR_NO & "','MOD1',GETDATE(),'" & USERCODE & "','NEW REGISTRATION') " & _
                "SELECT @RECEIPT_NO AS REC_NO END "

            Dim SMSBody, SMSID, SMSMSG As String
            ' Adds one project row for each address row of the selected taluk flagged
            ' UNDER_PROJECT = 'Y'.
            Dim RowBlock As DataRow() = DSAddress.Tables(0).Select("(TALUK_CODE='" & CmbBlock.SelectedValue.ToString & "')")
            ' The motivator parameters are always added, so the script binds even when no project
            ' row is inserted. Nothing is turned into an empty string.
            CmdSave.Parameters.AddWithValue("@MOTIVATOR", If(MotivatorName, ""))
            CmdSave.Parameters.AddWithValue("@MOTIVATOR_MOBILE", If(MotivatorMobile, ""))
            For Each RowB As DataRow In RowBlock
                If RowB.Item("UNDER_PROJECT").ToString.Trim = "Y" Then
                    SQL = SQL + "INSERT INTO PROJECT_DETAIL_MASTER(VILLAGE_CODE,MR_NO,VISIT_DATE,MODULE_CODE,PROJECT_CODE,Motivator,Motivator_Mobile) " & _
                        "VALUES('" & VillageCode & "','" & MR_NO & "',@DATE,'MOD1','" & ProjectCode & "',@MOTIVATOR,@MOTIVATOR_MOBILE) "
                End If
            Next

            SQL += "SET DATEFORMAT MDY"
            CmdSave.CommandText = SQL
            ' @DATE is added last and typed as a date, so every visit and transaction date in the
            ' batch is the server's date with no time.
            CmdSave.Parameters.AddWithValue("@DATE", ServerDate.Date).DbType = DbType.Date
            ' The script yields one result row, whose REC_NO is read and kept as the receipt
            ' number.
            DR = CmdSave.ExecuteReader
            DR.Read()
            ReceiptNo = DR("REC_NO").ToString
            DR.Close()
            ' Committed lets the handler tell a failure before commit, which rolls back, from a
            ' failure after it, where the record is already saved.
            Tran.Commit()
            Committed = True
            SMSMSG = ""
            SMSID = ""
            ' An SMS is sent only when a mobile number was entered and the SMS service is enabled.
            If MTxtMobileNo.Text.Trim <> "" And SMSService = True Then
                Try
                    ' The patient name is URL-escaped before it goes into the query string, and
                    ' "91" is placed in front of the mobile number.
                    SMSBody = "http://sms.mobile-media.in/api/sendsms.php?usr=" & SMSLoginID & "&pass=" & SMSLoginPass & "&mt=0&fl=0&msisdn=91" & _
                    MTxtMobileNo.Text.Trim & "&gw=" & GateWay & "&sid=Telrorio&msg=" & SMSPrefix & " " & Uri.EscapeDataString(TxtPatientName.Text.Trim) & "," & _
                    SMS

                    Dim SMSWebRequest As WebRequest = WebRequest.Create(SMSBody)
                    If VarProxySetting = "On" Then
                        SMSWebRequest.Proxy = proxy
                    End If
                    Dim SMSWebResponse As WebResponse = SMSWebRequest.GetResponse()
                    Dim SMSReaderStream As StreamReader = New StreamReader(SMSWebResponse.GetResponseStream)
                    ' The first response line is reported to the user. Everything after its 16th
                    ' character is kept as the transaction id, and a shorter line throws into the
                    ' inner handler.
                    SMSID = SMSReaderStream.ReadLine
                    SMSReaderStream.Close()
                    SMSWebResponse.Close()
                    SMSMSG = "SMS Successfully Sended ! " + SMSID
                    SMSID = SMSID.ToString.Trim.Substring(16)

                    ' Logs the sent SMS with the same command object, so the parameters added
                    ' earlier stay attached.
                    SQL = "INSERT INTO SMS_DETAIL_MASTER(MR_NO,TRANSACTION_ID,MOB_NO,COUNTRY_CODE,GATE_WAY,SENDER_ID,SMS,SENDER_TYPE,DATE,USER_CODE) " & _
                    "VALUES('" & MR_NO & "',@TRANSACTION_ID,@MOB_NO,'91','" & GateWay & "','TELRORIO',@SMS_TEXT,'REG:" & CmbPatientCategory.Text.Trim & "',GETDATE(),'" & USERCODE & "')"
                    CmdSave.CommandText = SQL
                    CmdSave.Parameters.AddWithValue("@TRANSACTION_ID", SMSID)
                    CmdSave.Parameters.AddWithValue("@MOB_NO", MTxtMobileNo.Text)
                    CmdSave.Parameters.AddWithValue("@SMS_TEXT", SMSPrefix & " " & TxtPatientName.Text.Trim & "," & SMS)
                    CmdSave.ExecuteNonQuery()
                Catch ex As Exception
                    ' An SMS failure only changes the message text; the registration remains
                    ' saved.
                    SMSMSG = ex.Message()
                End Try
            End If
            TxtMessage.Text = "Record Successfully Saved ! and MR No is: " & MR_NO & vbCrLf & SMSMSG
            SMSBody = Nothing
            SMSMSG = Nothing
            SMSID = Nothing
            TxtMessage.Visible = True
            TxtMessage.ForeColor = Color.Green
            ' Runs only on success: prints the registration paper, starts the timer, refreshes the
            ' user collection and clears the form.
            PrintRegPaper()
            Timer1.Enabled = True
            UserCollection()
            ClearData()

        Catch ex As Exception
            ' Rolls back only if the commit has not happened yet. After commit the message still
            ' shows the MR number along with the error.
            If Not Committed Then
                Tran.Rollback()
                TxtMessage.Text = "Record Saving failed ! Remark: " & ex.Message
            Else
                TxtMessage.Text = "Record Successfully Saved ! and MR No is: " & MR_NO & vbCrLf & "Remark: " & ex.Message
            End If
            TxtMessage.ForeColor = Color.Red
            TxtMessage.Visible = True
        End Try
        ' Reached on both success and failure, so the connection is closed either way.
        ConSNC.Close()
        DR = Nothing
        CmdSave = Nothing
        Tran = Nothing
    End Sub

End Class
