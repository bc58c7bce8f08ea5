' Jobs that a new installation runs on db/'s seed rows alone, each opened from its main window's menu:
' the lists they read come from the seed. Names and MR numbers carry a tag of each test's own.
Public Class NewInstallationTests
    ''' <summary>
    ''' Each property of My.Forms returns the form's default instance and makes a new one once the
    ''' old one is disposed. The disposal test below relies on this.
    ''' </summary>
    Private ReadOnly Forms As Global.ITDepartment.My.MyProject.MyForms = Global.ITDepartment.My.MyProject.Forms
    ''' <summary>
    ''' Takes the first six hex digits of a new GUID in upper case, such as 3F9A0C. xUnit builds a
    ''' new instance for each test, so every test gets its own tag, and "NI" &amp; Tag gives an
    ''' eight-character MR No.
    ''' </summary>
    Private ReadOnly Tag As String = Guid.NewGuid.ToString("N").Substring(0, 6).ToUpper

    ''' <summary>
    ''' Runs before every test, because xUnit constructs the class anew for each one.
    ''' </summary>
    Public Sub New()
        EnableMainWindows()
    End Sub

    ''' <summary>A registered patient of the home block admitted (his IPA No. is his MR No.) to the room given; returns the MR No.</summary>
    Private Function Admitted(ByVal room As String) As String
        ' Both inserts go in one batch with the same key for MR_NO and IPA_NO. Most callers pass
        ' "" for the room, so ROOM_NO is stored empty. Only the room transfer test passes a real
        ' room.
        Exec(ConSNC, "INSERT INTO PATIENT_REGISTRATION_MASTER(MR_NO,PATIENT_NAME,NEXT_OF_KIN,DATE_OF_BIRTH,SEX,DOOR,TOWN_CITY,TALUK,DISTRICT,STATE) " &
            "VALUES('NI" & Tag & "','NI PATIENT','S/O KIN','1970-06-01','M','12','PUNE','TK01','DT01','ST01') " &
            "INSERT INTO IP_ADMISSION(IPA_NO,MR_NO,ADMISSION_DATE,ROOM_TYPE,ROOM_NO,DISCHARGE_STATUS) VALUES('NI" & Tag & "','NI" & Tag & "',GETDATE(),'GENERAL','" & room & "','ADM')")
        ' Rebuilt from the same tag, so it matches the keys inserted above.
        Return "NI" & Tag
    End Function

    ''' <summary>Admission and Billing of the admitted patient opened from MDIEHMS, with the seed's bed charge put in its grid.</summary>
    Private Function Billing(ByVal MrNo As String) As AdmissionAndBilling
        SaveSoftwareSetting(Global.ITDepartment.My.MySettings.Default.SettingsLocation, "[EYE PATIENT ADMISSION PRINTER]", {"PRINTER", "NIPRN"})
        SaveSoftwareSetting(Global.ITDepartment.My.MySettings.Default.SettingsLocation, "[BILLING RECEIPT PRINTER]", {"PRINTER", "NIPRN"})
        SignIn()
        ' The dialog answer wraps the menu click. The prompt that the click opens gets this
        ' patient's MR No. and Ok before the Using block ends.
        Using Answer(Of AdmissionMrNoEntering)(Sub(D)
                                                   D.TxtMRNo.Text = MrNo
                                                   D.BtnOk.PerformClick()
                                               End Sub)
            Forms.MDIEHMS.TSMSINewAdmission.PerformClick()
        End Using
        Dim F As AdmissionAndBilling = Forms.AdmissionAndBilling
        ' Charge type 3 is the charge that the checks below read back as BED CHARGE at 500.
        F.CmbChargeType.SelectedValue = 3
        ' OnKeyUp is raised with Enter so the form takes the chosen charge into its grid, as a key
        ' press would.
        Raise(F.CmbChargeType, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        Return F
    End Function

    ''' <summary>Saves the bill, closing the MR No. prompt that Admission and Billing opens for the next patient.</summary>
    Private Sub SaveBill(ByVal F As AdmissionAndBilling)
        ' The save opens a fresh MR No. prompt for the next patient. That prompt is answered with
        ' Close so the test does not wait on it.
        Using Answer(Of AdmissionMrNoEntering)(Sub(D) D.BtnClose.PerformClick())
            F.BtnSave.PerformClick()
        End Using
    End Sub

    ''' <summary>The admitted patient's bed charge saved through Admission and Billing as a FREE bill; returns his MR No.
    ''' With keep, the form is not closed, so his next bill is made in it.</summary>
    Private Function FreeBill(Optional ByVal keep As Boolean = False) As String
        ' The patient is admitted with no room number.
        Dim MrNo As String = Admitted("")
        Dim F As AdmissionAndBilling = Billing(MrNo)
        Pick(F.CmbPaymentType, "FREE")
        ' Authority 1 is what the free bill test later reads back as AUTHORITY_CODE.
        F.CmbAuthority.SelectedValue = 1
        F.ChkWithoutAadhar.Checked = True
        SaveBill(F)
        ' With keep, the form stays open, and Billing later returns this same default instance for
        ' the next bill.
        If Not keep Then F.Close()
        Return MrNo
    End Function

    ''' <summary>New Pt's Registration opened from MDIEHMS, the FULL PAYMENT category (CATC001) and the patient type and block given picked.</summary>
    Private Function Registration(ByVal type As String, ByVal block As String) As NewPtsRegistration
        SaveSoftwareSetting(Global.ITDepartment.My.MySettings.Default.SettingsLocation, "[EYE PATIENT REGISTRATION PRINTER]", {"PRINTER", "NIPRN"})
        SignIn()
        Forms.MDIEHMS.TSMNewPtsReg.PerformClick()
        Dim F As NewPtsRegistration = Forms.NewPtsRegistration
        ' The category is always FULL PAYMENT; only the type and block vary between callers.
        Pick(F.CmbPatientCategory, "FULL PAYMENT") : Pick(F.CmbPatientType, type) : Pick(F.CmbBlock, block)
        Return F
    End Function

    <Fact>
    Public Sub DonationOperatorMasterListsAndAddsTheOperatorsOfItsGroup()
        ' These shared values are set before the operator master opens.
        company_code = "1" : DonationCentreCode = "1" : ReceiptNoPrefixCode = "10"
        Forms.AddressBookMDI.Show()
        ' ToolStripItem.PerformClick does nothing on a disabled item, so the Master menu is
        ' enabled first.
        Forms.AddressBookMDI.MasterToolStripMenuItem.Enabled = True
        Forms.AddressBookMDI.TSMOperatorMaster.PerformClick()
        Dim F As Operator_Master = Forms.Operator_Master
        ' Listed is a function, so each call reads the grid again. The blank new row is skipped
        ' and names are trimmed.
        Dim Listed = Function() F.DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(R) Not R.IsNewRow).Select(Function(R) R.Cells("OPERATOR_NAME").Value.ToString.Trim).ToList
        Assert.Contains("DONATIONUSER", Listed())
        F.Txt_OperatorName.Text = "CLERK " & Tag
        F.Txt_Password.Text = "pw" : F.Txt_RePassword.Text = "pw"
        ' The confirmation that the save button raises is answered Yes. Listed() then shows the
        ' added clerk.
        Answering(DialogResult.Yes, Sub() F.Button2.PerformClick())
        Assert.Contains("CLERK " & Tag, Listed())
        ' The new operator is stored under group code G.
        Assert.Equal("G", Scalar(ConOptical, "SELECT GROUP_CODE FROM OPERATOR_MASTER WHERE OPERATOR_NAME='CLERK " & Tag & "'"))
        F.Close()
    End Sub

    <Fact>
    Public Sub AdmissionAndBillingBillsTheAdmittedPatientTheSeedsChargePartlyInCashPartlyToTheCorporate()
        Dim MrNo As String = Admitted("")
        Dim F As AdmissionAndBilling = Billing(MrNo)
        ' PC008 is the mode the bill row keeps. The dialogs below split it into two modes.
        F.CmbPaymentMode.SelectedValue = "PC008"
        ' Leaving the pay mode box opens two dialogs, answered in this order: the split between
        ' two modes, then the corporate details.
        WithIdle(Sub()
                     Using Mix = Answer(Of MixPaymentMode)(Sub(M)
                                                               M.CmbPaymentMode1.SelectedValue = "PC001"
                                                               M.CmbPaymentMode2.SelectedValue = "PC006"
                                                               M.BtnContinue.PerformClick()
                                                               ' With the charge at 500, setting 200 in the first
                                                               ' amount and leaving the box gives the 300 that the
                                                               ' check below reads back for the second mode.
                                                               M.NudAmount1.Value = 200
                                                               Raise(M.NudAmount1, "OnLeave", EventArgs.Empty)
                                                               M.BtnOk.PerformClick()
                                                           End Sub), Corporate = Answer(Of CorporateDetailMaster)(Sub(C) C.BtnOk.PerformClick())
                         Raise(F.CmbPaymentMode, "OnLeave", EventArgs.Empty)
                     End Using
                 End Sub)
        SaveBill(F)
        ' The amount is cast to INT before VARCHAR so that a stored 500.00 compares as "500".
        Assert.Equal("BED CHARGE|500|PC008", Scalar(ConSNC, "SELECT T.CHARGE_TYPE+'|'+CAST(CAST(C.AMOUNT AS INT) AS VARCHAR)+'|'+C.PAYMENT_MODE FROM CASH_DETAIL_MASTER C,CHARGE_TYPE_MASTER T WHERE T.CODE=C.CHARGE_TYPE_CODE AND C.MR_NO='" & MrNo & "'"))
        ' Expects 200 in PC001 plus 300 in PC006, which adds up to the bill's 500, with the
        ' corporate row for the same receipt under CP001.
        Assert.Equal("PC001|200|PC006|300|CP001", Scalar(ConSNC, "SELECT M.FIRST_PAYMENT_MODE+'|'+CAST(CAST(M.FIRST_MODE_AMOUNT AS INT) AS VARCHAR)+'|'+M.SECOND_PAYMENT_MODE+'|'+CAST(CAST(M.SECOND_MODE_AMOUNT AS INT) AS VARCHAR)+'|'+C.CORPORATE_CODE " &
            "FROM MIX_PAYMENT_MODE_DETAIL M,CORPORATE_PAYMENT_DETAIL C WHERE C.RECEIPT_NO=M.RECEIPT_NO AND M.MR_NO='" & MrNo & "'"))
    End Sub

    <Fact>
    Public Sub AdmissionAndBillingSavesAFreeBillWithNoSubsidyHead()
        Dim MrNo As String = FreeBill()
        ' A free bill keeps the full 500 as its total, with subsidy head 0 and the authority
        ' picked in FreeBill.
        Assert.Equal("CATC002|500|0|1", Scalar(ConSNC, "SELECT CATEGORY_CODE+'|'+CAST(CAST(TOTAL_AMOUNT AS INT) AS VARCHAR)+'|'+CAST(SUBSIDY_HEAD AS VARCHAR)+'|'+CAST(AUTHORITY_CODE AS VARCHAR) FROM CASH_PAYMENT_DETAIL WHERE MR_NO='" & MrNo & "'"))
    End Sub

    <Fact>
    Public Sub AdmissionMrNoEntryIsDisposedOnceItHandsOnThePatientAndOnceClosed()
        ' This instance is taken before Billing, so it is the one Billing's prompt would answer
        ' with Ok. The second instance is taken after that, and its prompt is answered with Close.
        Dim Handing As AdmissionMrNoEntering = Forms.AdmissionMrNoEntering
        Billing(Admitted("")).Close()
        Dim Closing As AdmissionMrNoEntering = Forms.AdmissionMrNoEntering
        Using Answer(Of AdmissionMrNoEntering)(Sub(D) D.BtnClose.PerformClick())
            Forms.MDIEHMS.TSMSINewAdmission.PerformClick()
        End Using
        ' Both prompts must be disposed, whether the patient was handed on or the prompt was
        ' closed.
        Assert.Equal({True, True}, {Handing.IsDisposed, Closing.IsDisposed})
    End Sub

    <Fact>
    Public Sub DuplicateReceiptOfAFreeBillShowsAndPrintsANetOfNothing()
        Dim MrNo As String = FreeBill()
        Dim ReceiptNo As String = Scalar(ConSNC, "SELECT RECEIPT_NO FROM CASH_PAYMENT_DETAIL WHERE MR_NO='" & MrNo & "'").ToString
        ' The slip's file name comes from the BFN control value plus ".txt", relative to the
        ' current directory.
        Dim SlipFile As String = ".\" & Scalar(ConSNC, "SELECT CONTROL_VALUE FROM FRONT_END_CONTROL_PARAMETERS WHERE FEPCONTROL_CODE='BFN'").ToString & ".txt"
        ' File.Delete does not throw when the file is absent. Deleting first means the text read
        ' below can only come from this reprint.
        IO.File.Delete(SlipFile)
        Dim Shown As String = Nothing
        Using Answer(Of AdmissionAndBillingReprint)(Sub(F)
                                                        F.TxtReceiptNo.Text = ReceiptNo
                                                        F.BtnSearch.PerformClick()
                                                        ' The total is read before Print and Close, while
                                                        ' the form is still open.
                                                        Shown = F.LblTotal.Text
                                                        F.BtnPrint.PerformClick()
                                                        F.BtnClose.PerformClick()
                                                    End Sub)
            Forms.MDIEHMS.TSMReprint.PerformClick()
        End Using
        ' The total is the 500 charge, subsidy is 0, and a FREE bill nets to 0.
        Assert.Equal("Total: Rs. 500   Subsidy: Rs. 0   Net: Rs. 0", Shown.Trim)
        Dim Slip As String = IO.File.ReadAllText(SlipFile)
        Assert.Contains("Net Charge : Rs.       0", Slip)
        Assert.Contains("Rs. Zero Only", Slip)
    End Sub

    <Fact>
    Public Sub AdmissionAndBillingShowsThePayModeAgainAndBillsByCardAfterAFreeBill()
        ' The free bill's form is kept open, so this second bill is made in the same form.
        Dim MrNo As String = FreeBill(True)
        Dim F As AdmissionAndBilling = Billing(MrNo)
        ' The pay mode box must be visible again after the free bill.
        Assert.True(F.CmbPaymentMode.Visible)
        ' Picking PC002 and leaving the box opens the card details dialog, whose transaction id is
        ' checked once the bill is saved.
        F.CmbPaymentMode.SelectedValue = "PC002"
        WithIdle(Sub()
                     Using Answer(Of CreditCardDetailMaster)(Sub(C)
                                                                 C.TxtTransactionID.Text = "TID" & Tag
                                                                 C.BtnOk.PerformClick()
                                                             End Sub)
                         Raise(F.CmbPaymentMode, "OnLeave", EventArgs.Empty)
                     End Using
                 End Sub)
        SaveBill(F)
        Assert.Equal("TID" & Tag, Scalar(ConSNC, "SELECT TID FROM CREDIT_CARD_PAYMENT_DETAIL WHERE MR_NO='" & MrNo & "'"))
        F.Close()
    End Sub

    <Fact>
    Public Sub RoomTransferMovesTheAdmittedPatientToAnotherRoomOfTheSeed()
        ' Picks the lowest GENERAL room with flag OFC003, the flag that the diagnosis test
        ' restores when it frees its room.
        Dim Room As String = Scalar(ConSNC, "SELECT MIN(ROOM_NO) FROM CURRENT_ROOM_STATUS WHERE ROOM_TYPE='GENERAL' AND OCCUPY_FLAG_CODE='OFC003'")
        Dim MrNo As String = Admitted(Room)
        ' The room is marked as held by this patient, so the transfer form finds him in it.
        Exec(ConSNC, "UPDATE CURRENT_ROOM_STATUS SET OCCUPY_FLAG_CODE='OFC001',MR_NO='" & MrNo & "',OCCUPIED_DATE=GETDATE() WHERE ROOM_TYPE='GENERAL' AND ROOM_NO='" & Room & "'")
        SignIn()
        Forms.MDIEHMS.TSMIRoomTransfer.PerformClick()
        Dim F As RoomTransfer = Forms.RoomTransfer
        F.TxtIPANo.Text = MrNo
        F.BtnSearch.PerformClick()
        ' The first room offered is taken, and the assert below checks that it differs from the
        ' current one.
        F.CmbRoomNo.SelectedIndex = 0
        ' The room's text is read before the transfer, which is answered Yes.
        Dim NewRoom As String = F.CmbRoomNo.Text
        Answering(DialogResult.Yes, Sub() F.BtnTransfer.PerformClick())
        Assert.NotEqual(Room, NewRoom)
        Assert.Equal(NewRoom, Scalar(ConSNC, "SELECT ROOM_NO FROM IP_ADMISSION WHERE IPA_NO='" & MrNo & "'"))
        F.Close()
    End Sub

    <Fact>
    Public Sub RegistrationInTheProjectBlockRecordsTheVillageOfTheProject()
        ' Leaving the PROJECT BLOCK box opens the project details dialog, answered below with the
        ' first village.
        Dim F As NewPtsRegistration = Registration("GENERAL", "PROJECT BLOCK")
        WithIdle(Sub()
                     Using Answer(Of ProjectDetail)(Sub(P)
                                                        P.CmbVillage.SelectedIndex = 0
                                                        P.BtnOk.PerformClick()
                                                    End Sub)
                         Raise(F.CmbBlock, "OnLeave", EventArgs.Empty)
                     End Using
                 End Sub)
        RegisterPatient(F, "NI PROJECT " & Tag)
        ' The first village is expected to be saved as VL001 under project PR001.
        Assert.Equal("VL001|PR001", Scalar(ConSNC, "SELECT D.VILLAGE_CODE+'|'+D.PROJECT_CODE FROM PROJECT_DETAIL_MASTER D,PATIENT_REGISTRATION_MASTER P WHERE D.MR_NO=P.MR_NO AND P.PATIENT_NAME='NI PROJECT " & Tag & "'"))
    End Sub

    <Fact>
    Public Sub BillCategorywiseReportListsTheFreeBillUnderAllAndUnderFree()
        Dim MrNo As String = FreeBill()
        ' This menu item opens the bill category report that the test reads below.
        Forms.MDIEHMS.ToolStripMenuItem6.PerformClick()
        Dim F As BillCategorywiseReport = Forms.BillCategorywiseReport
        ' Each call picks a payment type, generates the report again, and returns the payment
        ' modes of this patient's rows only.
        Dim Modes = Function(type As String)
                        Pick(F.CmbPaymentType, type)
                        F.BtnGenerateReport.PerformClick()
                        Return F.DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(R) R.Cells("MR_NO").Value.ToString = MrNo).Select(Function(R) R.Cells("PAYMENT_MODE").Value.ToString).ToArray
                    End Function
        Assert.Equal({"FREE"}, Modes("--- ALL ---"))
        Assert.Equal({"FREE"}, Modes("FREE"))
        ' FREE must not be offered as a payment mode, either for bills or once refund detail is
        ' chosen.
        Assert.Equal(-1, F.CmbPaymentMode.FindStringExact("FREE"))
        F.RdbRefundDetail.Checked = True
        Assert.Equal(-1, F.CmbPaymentMode.FindStringExact("FREE"))
        F.Close()
    End Sub

    <Fact>
    Public Sub AdmissionAndBillingShowsTheCampCodeOfAPatientRegisteredAtTheSeedsCamp()
        Dim R As NewPtsRegistration = Registration("CAMP", "HOME BLOCK")
        ' For a CAMP patient, Ok is clicked before the patient is registered.
        R.BtnOk.PerformClick()
        RegisterPatient(R, "NI CAMP " & Tag)
        Dim F As AdmissionAndBilling = Billing(Scalar(ConSNC, "SELECT MR_NO FROM PATIENT_REGISTRATION_MASTER WHERE PATIENT_NAME='NI CAMP " & Tag & "'"))
        ' The patient detail grid is expected to show the seed's camp, CMP001.
        Assert.Equal("CMP001", F.DGVPatientDetail.Rows(0).Cells("ColCampCode").Value)
        F.Close()
    End Sub

    <Fact>
    Public Sub AdmissionAndBillingSavesTheDiagnosisPickedFromItsListAndEntered()
        RegisterPatient(Registration("GENERAL", "HOME BLOCK"), "NI PICKED " & Tag)
        Dim MrNo As String = Scalar(ConSNC, "SELECT MR_NO FROM PATIENT_REGISTRATION_MASTER WHERE PATIENT_NAME='NI PICKED " & Tag & "'")
        Dim F As AdmissionAndBilling = Billing(MrNo)
        ' A click in the list sets the index; Enter comes to the box as Mono's loop hands it: the key, then its character.
        Pick(F.CmbAdmittedfor, "SPECTACLES DISPENSED")
        ' 0x100 and 0x102 are WM_KEYDOWN and WM_CHAR, and 13 is Enter's key code and its
        ' character. WndProc is protected, so it is called through reflection.
        For Each Msg As Integer In {&H100, &H102}
            GetType(ComboBox).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.CmbAdmittedfor, {Message.Create(F.CmbAdmittedfor.Handle, Msg, New IntPtr(13), IntPtr.Zero)})
        Next
        Pick(F.CmbEye, "RE") : Pick(F.CmbRoomType, "GENERAL")
        Raise(F.CmbRoomType, "OnLeave", EventArgs.Empty)
        ' Takes the first room listed for GENERAL once the room type box has been left.
        F.CmbRoomNo.SelectedIndex = 0
        ' ID proof 3 is given with a twelve-digit number before saving.
        F.CmbIDProof.SelectedValue = 3 : F.TxtIDNo.Text = "123456789012"
        SaveBill(F)
        ' The picked diagnosis is saved as surgery code 95.31, along with the eye and room type
        ' chosen.
        Assert.Equal("95.31|RE|GENERAL", Scalar(ConSNC, "SELECT SURGERY_CODE+'|'+EYE+'|'+ROOM_TYPE FROM IP_ADMISSION WHERE MR_NO='" & MrNo & "'"))
        F.Close()
        ' The seed's room is free again for the room transfer.
        Exec(ConSNC, "UPDATE CURRENT_ROOM_STATUS SET OCCUPY_FLAG_CODE='OFC003',MR_NO=NULL WHERE MR_NO='" & MrNo & "'")
    End Sub
End Class
