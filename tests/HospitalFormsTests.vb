' Tests of the hospital module's (MDIEHMS) forms, each through the form's default
' instance as the program opens it, on rows inserted here. Keys start with T6 so that the rows are
' these tests' own; each setup deletes them first, so a second run finds the same data.
Public Class HospitalFormsTests
    ''' <summary>
    ''' Holds the program's own My.Forms collection, so each test drives the same default instances
    ''' the running program shows. Reading a property after its form was disposed gives a new
    ''' instance, which is why some tests dispose a form before reopening it.
    ''' </summary>
    Private ReadOnly Forms As Global.ITDepartment.My.MyProject.MyForms = Global.ITDepartment.My.MyProject.Forms

    ' Shows the form and lets its Shown handler run.
    Private Sub Open(ByVal F As Form)
        F.Show()
        ' Shown is raised from a queued window message after Show returns. Pumping the queue here
        ' lets the form's Shown handler finish before the test sets controls or reads them.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Deletes any earlier row for this MR number and then inserts it, in one batch, so repeated
    ''' runs start from the same single row. The fixed values matter later: SEX 'M' is checked
    ''' through the age/sex cell, and NEXT_OF_KIN 'RAM' must survive the registration update.
    ''' </summary>
    Private Sub Patient(ByVal MrNo As String, ByVal Name As String)
        TestDb.Exec(ConSNC, "DELETE FROM PATIENT_REGISTRATION_MASTER WHERE MR_NO='" & MrNo & "' " &
            "INSERT INTO PATIENT_REGISTRATION_MASTER(MR_NO,PATIENT_NAME,NEXT_OF_KIN,DATE_OF_BIRTH,SEX,DOOR,TOWN_CITY,TALUK,DISTRICT,STATE) " &
            "VALUES('" & MrNo & "','" & Name & "','RAM','1970-06-01','M','12','PUNE','TK01','DT01','ST01')")
    End Sub

    ' An admitted patient in room T6 WARD/RoomNo, and the room occupied by him.
    Private Sub Admitted(ByVal MrNo As String, ByVal IpaNo As String, ByVal RoomNo As String)
        ' Builds an admitted patient: IP_ADMISSION marked 'ADM', IN_PATIENT_DETAIL marked
        ' 'ADMITTED', and room RoomNo of type 'T6 WARD' flagged OFC001 with this MR number. The
        ' deletes clear all three tables first, so a rerun cannot leave a second admission or room
        ' row behind.
        Patient(MrNo, "T6 PATIENT " & IpaNo)
        TestDb.Exec(ConSNC, "DELETE FROM IP_ADMISSION WHERE IPA_NO='" & IpaNo & "' DELETE FROM IN_PATIENT_DETAIL WHERE IPA_NO='" & IpaNo & "' " &
            "DELETE FROM CURRENT_ROOM_STATUS WHERE ROOM_TYPE='T6 WARD' AND ROOM_NO='" & RoomNo & "' " &
            "INSERT INTO IP_ADMISSION(IPA_NO,MR_NO,ADMISSION_DATE,ROOM_TYPE,ROOM_NO,DISCHARGE_STATUS) VALUES('" & IpaNo & "','" & MrNo & "',GETDATE(),'T6 WARD','" & RoomNo & "','ADM') " &
            "INSERT INTO IN_PATIENT_DETAIL(IPA_NO,PATIENT_STATUS,DATE) VALUES('" & IpaNo & "','ADMITTED',GETDATE()) " &
            "INSERT INTO CURRENT_ROOM_STATUS(ROOM_TYPE,ROOM_NO,OCCUPY_FLAG_CODE,MR_NO,OCCUPIED_DATE,ACTIVE) VALUES('T6 WARD','" & RoomNo & "','OFC001','" & MrNo & "',GETDATE(),'Y')")
    End Sub

    <Fact>
    Public Sub LoginEnablesTheMenusOfTheOperatorsRights()
        ' Operator 9601 is granted only the ROOM TRANSFER and ADMISSION REPORTS authorities. The
        ' menus checked below are expected to follow exactly this set.
        TestDb.Exec(ConSNC, "DELETE FROM OPERATOR_MASTER WHERE OPERATOR_CODE='9601' DELETE FROM AUTHORITY_SETTING_EHMS WHERE USER_CODE='9601' " &
            "INSERT INTO OPERATOR_MASTER(OPERATOR_CODE,OPERATOR_NAME,GROUP_CODE,OPERATOR_PASSWORD,ACTIVE) VALUES('9601','T6 NURSE','001','pw6','Y') " &
            "INSERT INTO AUTHORITY_SETTING_EHMS(USER_CODE,AUTHORITY,MODULE) VALUES('9601','ROOM TRANSFER','WARD') " &
            "INSERT INTO AUTHORITY_SETTING_EHMS(USER_CODE,AUTHORITY,MODULE) VALUES('9601','ADMISSION REPORTS','REPORT')")
        Open(Forms.LoginForm)
        ' The user combo is set by SelectedValue, the operator code, not by the displayed name.
        Forms.LoginForm.CmbUserName.SelectedValue = "9601"
        Forms.LoginForm.TxtPassword.Text = "pw6"
        Forms.LoginForm.BtnLogin.PerformClick()
        Dim M As MDIEHMS = Forms.MDIEHMS
        ' A successful login leaves the operator code in the shared USERCODE.
        Assert.Equal("9601", USERCODE)
        Assert.Equal("T6 NURSE", M.TSUserName.Text)
        ' And and Or in VB evaluate both sides, so every menu item in these checks is read.
        ' TSMIRoomTransfer and ToolStripMenuItem3 are expected to be open, and so is logout once
        ' someone is signed in.
        Assert.True(M.TSMIRoomTransfer.Enabled And M.ToolStripMenuItem3.Enabled And M.TSMLogout.Enabled)
        ' New admission was not granted, so its menu item and toolbar button stay shut, and login
        ' is shut while a user is signed in.
        Assert.False(M.TSMSINewAdmission.Enabled Or M.TSBAdmission.Enabled Or M.TSMLogin.Enabled)
    End Sub

    <Fact>
    Public Sub LoginWithAWrongPasswordLeavesTheMenusShut()
        ' Operator 9602 holds HOLD ROOM, so a shut Hold Room menu afterwards shows that the failed
        ' login granted nothing.
        TestDb.Exec(ConSNC, "DELETE FROM OPERATOR_MASTER WHERE OPERATOR_CODE='9602' DELETE FROM AUTHORITY_SETTING_EHMS WHERE USER_CODE='9602' " &
            "INSERT INTO OPERATOR_MASTER(OPERATOR_CODE,OPERATOR_NAME,GROUP_CODE,OPERATOR_PASSWORD,ACTIVE) VALUES('9602','T6 CLERK','001','right','Y') " &
            "INSERT INTO AUTHORITY_SETTING_EHMS(USER_CODE,AUTHORITY,MODULE) VALUES('9602','HOLD ROOM','WARD')")
        ' Earlier tests in the same run may have logged in through the shared default instances.
        ' Logging the menus out and clearing USERCODE first makes the result depend only on this
        ' login.
        Forms.MDIEHMS.LogoutMenuSetting()
        USERCODE = ""
        ' Disposing makes Forms.LoginForm hand back a fresh instance, not one left in a signed-in
        ' state.
        Forms.LoginForm.Dispose()
        Open(Forms.LoginForm)
        Forms.LoginForm.CmbUserName.SelectedValue = "9602"
        Forms.LoginForm.TxtPassword.Text = "wrong"
        ' The click runs inside an Answering(DialogResult.OK) scope, which the Using block ends as
        ' soon as the click returns.
        Using Answering(DialogResult.OK)
            Forms.LoginForm.BtnLogin.PerformClick()
        End Using
        ' USERCODE must still be empty, because the password typed does not match the 'right'
        ' stored for 9602.
        Assert.Equal("", USERCODE)
        Assert.False(Forms.MDIEHMS.TSMIHoldRoom.Enabled)
        ' After a refused password the login form stays open for another attempt.
        Assert.True(Forms.LoginForm.Visible)
        Forms.LoginForm.Close()
    End Sub

    <Fact>
    Public Sub MrNoEnteringPutsThePatientIntoAdmissionAndBilling()
        ' Both printer sections in the settings file at SettingsLocation get a PRINTER entry of
        ' T6PRN before the admission and billing forms are opened.
        SaveSoftwareSetting(Global.ITDepartment.My.MySettings.Default.SettingsLocation, "[EYE PATIENT ADMISSION PRINTER]", {"PRINTER", "T6PRN"})
        SaveSoftwareSetting(Global.ITDepartment.My.MySettings.Default.SettingsLocation, "[BILLING RECEIPT PRINTER]", {"PRINTER", "T6PRN"})
        Admitted("T6MR1", "T6A1", "61")
        ' The MDI parent is opened first, and the MR-number form and the billing form open under
        ' it.
        Open(Forms.MDIEHMS)
        Open(Forms.AdmissionMrNoEntering)
        Forms.AdmissionMrNoEntering.TxtMRNo.Text = "T6MR1"
        Forms.AdmissionMrNoEntering.BtnOk.PerformClick()
        Dim Frm As AdmissionAndBilling = Forms.AdmissionAndBilling
        Assert.True(Frm.Visible)
        ' Row 0 is the only patient row, since T6MR1 was just given a single admission, T6A1.
        Assert.Equal("T6MR1", Frm.DGVPatientDetail.Rows(0).Cells("ColMrNo").Value)
        Assert.Equal("T6A1", Frm.DGVPatientDetail.Rows(0).Cells("ColIPANo").Value)
        Assert.Equal("T6 PATIENT T6A1", Frm.DGVPatientDetail.Rows(0).Cells("ColName").Value)
        ' Only the "/M" ending is checked. The age in front depends on the current date against
        ' the 1970-06-01 birth date, while the sex comes from the 'M' set in Patient.
        Assert.EndsWith("/M", Frm.DGVPatientDetail.Rows(0).Cells("ColAgeSex").Value.ToString)
        Frm.Close()
    End Sub

    <Fact>
    Public Sub CashDetailListsThePatientsBillsWithTheTotalNotCancelled()
        Patient("T6MR2", "T6 BILLED")
        ' Two receipts for T6MR2: T6R1 for 300 with status BILLING and T6R2 for 700 with status
        ' CANCEL, both of charge type 1.
        TestDb.Exec(ConSNC, "DELETE FROM CASH_DETAIL_MASTER WHERE MR_NO='T6MR2' " &
            "INSERT INTO CASH_DETAIL_MASTER(RECEIPT_NO,MR_NO,CHARGE_TYPE_CODE,DATE,AMOUNT,USER_CODE,BILL_STATUS,PAYMENT_MODE,CATEGORY_CODE) VALUES('T6R1','T6MR2',1,'2001-02-03',300,'1','BILLING','PC001','CATC001') " &
            "INSERT INTO CASH_DETAIL_MASTER(RECEIPT_NO,MR_NO,CHARGE_TYPE_CODE,DATE,AMOUNT,USER_CODE,BILL_STATUS,PAYMENT_MODE,CATEGORY_CODE) VALUES('T6R2','T6MR2',1,'2001-02-04',700,'1','CANCEL','PC001','CATC001')")
        Dim Frm As CashDetail = Forms.CashDetail
        Frm.RdbMrNo.Checked = True
        Frm.TxtSearch.Text = "T6MR2"
        Frm.RdbAllDetail.Checked = True
        ' The search handler is called directly, with a dummy sender, before the form is shown.
        ' The grid is therefore filled from the radio buttons and text set above.
        Frm.BtnSearch_Click(New Object, New EventArgs)
        Open(Frm)
        ' With all detail chosen, both receipts are listed, the cancelled one included.
        Assert.Equal(2, Frm.DataGridView1.Rows.Count)
        Assert.Equal("ADMISSION CHARGE", Frm.DataGridView1.Rows(0).Cells("CHARGE_TYPE").Value)
        ' The total leaves out the cancelled bill: 300 + 700 listed, but only 300 counted.
        Assert.Contains("Total Amount: Rs. 300", Frm.LblTotal.Text)
        Frm.Close()
    End Sub

    <Fact>
    Public Sub CreditCardDetailGivesTheTransactionIdToTheBill()
        Open(Forms.CreditCardDetailMaster)
        Forms.CreditCardDetailMaster.TxtTransactionID.Text = "T6TID77"
        Forms.CreditCardDetailMaster.BtnOk.PerformClick()
        ' The transaction ID is read from the AdmissionAndBilling default instance, even though
        ' that form was not opened in this test.
        Assert.Equal("T6TID77", Forms.AdmissionAndBilling.CreditTID)
    End Sub

    <Fact>
    Public Sub ReportGenerationOpensTheRefundReportOfTheDates()
        Patient("T6MR3", "T6 REFUNDED")
        ' A refund of 250 against a 900 bill, stamped 10:30 on the day that the date pickers
        ' select below.
        TestDb.Exec(ConSNC, "DELETE FROM BILL_STATUS_MASTER WHERE RECEIPT_NO='T6R3' " &
            "INSERT INTO BILL_STATUS_MASTER(RECEIPT_NO,MR_NO,TOTAL_AMOUNT,REFUND_AMOUNT,REFUND_AUTHORITY_CODE,DATE,CASHIER_CODE,BILL_MODE) VALUES('T6R3','T6MR3',900,250,1,'2001-03-05 10:30','1','REFUND')")
        ' The shared FormName decides which report ReportGeneration produces, here the cash refund
        ' report.
        FormName = "CashRefund"
        Open(Forms.MDIEHMS)
        Dim Frm As ReportGeneration = Forms.ReportGeneration
        Open(Frm)
        ' Both pickers are set to the same day. The row's 10:30 time still has to fall inside that
        ' one-day range for it to be listed.
        Frm.DTP1.Value = #3/5/2001#
        Frm.DTP2.Value = #3/5/2001#
        Frm.BtnGenerate.PerformClick()
        ' Find searches nested controls (the True argument) and the first match is taken. The
        ' viewer's first child is a grid and its second shows the total.
        Dim Viewer As Control = Forms.BillRefundReport.Controls.Find("CrystalReportViewer1", True)(0)
        Assert.Equal(1, CType(Viewer.Controls(0), DataGridView).Rows.Count)
        ' The total is the 250 refunded, not the 900 bill amount.
        Assert.Contains("ParTotal: 250", Viewer.Controls(1).Text)
        ' Generating hides the selection form once the report form opens.
        Assert.False(Frm.Visible)
        Forms.BillRefundReport.Close()
    End Sub

    <Fact>
    Public Sub ReportGenerationListsTheCancelledBillsWithTheirTotal()
        Patient("T6MR4", "T6 CANCELLED")
        ' On the same day, T6R4 is a 500 cancellation and T6R5 an 800 refund. Only the CANCEL row
        ' should reach this report.
        TestDb.Exec(ConSNC, "DELETE FROM BILL_STATUS_MASTER WHERE RECEIPT_NO IN ('T6R4','T6R5') " &
            "INSERT INTO BILL_STATUS_MASTER(RECEIPT_NO,MR_NO,TOTAL_AMOUNT,REFUND_AMOUNT,REFUND_AUTHORITY_CODE,REMARK,DATE,CASHIER_CODE,BILL_MODE) VALUES('T6R4','T6MR4',500,0,1,'WRONG BILL','2001-04-06 18:00','1','CANCEL') " &
            "INSERT INTO BILL_STATUS_MASTER(RECEIPT_NO,MR_NO,TOTAL_AMOUNT,REFUND_AMOUNT,REFUND_AUTHORITY_CODE,DATE,CASHIER_CODE,BILL_MODE) VALUES('T6R5','T6MR4',800,100,1,'2001-04-06 11:00','1','REFUND')")
        FormName = "CancelBill"
        ' ReportGeneration is disposed so the new default instance is created after FormName is
        ' set to CancelBill.
        Forms.ReportGeneration.Dispose()
        Dim Frm As ReportGeneration = Forms.ReportGeneration
        Open(Frm)
        Frm.DTP1.Value = #4/6/2001#
        Frm.DTP2.Value = #4/6/2001#
        Frm.BtnGenerate.PerformClick()
        ' Two rows: the cancelled receipt T6R4 and a total row. Row 1 holds 500, T6R4 alone, since
        ' the refund T6R5 is left out.
        Assert.Equal(2, Frm.DataGridView1.Rows.Count)
        Assert.Equal("T6R4", Frm.DataGridView1.Rows(0).Cells("RECEIPT_NO").Value)
        Assert.Equal(500D, CDec(Frm.DataGridView1.Rows(1).Cells("TOTAL_AMOUNT").Value))
        Frm.Close()
    End Sub

    <Fact>
    Public Sub OPDCashDetailListsTheRegistrationReceiptsWithTheirTotal()
        ' Three receipts on one day: 100 and 50 under MOD1 and 900 under MOD4.
        TestDb.Exec(ConSNC, "DELETE FROM CASH_PAID WHERE RECEIPT_NO IN ('T6OP1','T6OP2','T6OP3') " &
            "INSERT INTO CASH_PAID(OPERATOR_CODE,MODULE_CODE,MR_NO,RECEIPT_NO,FEES_PAID,DATE,CATEGORY_CODE) VALUES('1','MOD1','T6MR5','T6OP1',100,'2001-05-07','CATC001') " &
            "INSERT INTO CASH_PAID(OPERATOR_CODE,MODULE_CODE,MR_NO,RECEIPT_NO,FEES_PAID,DATE,CATEGORY_CODE) VALUES('1','MOD1','T6MR5','T6OP2',50,'2001-05-07','CATC001') " &
            "INSERT INTO CASH_PAID(OPERATOR_CODE,MODULE_CODE,MR_NO,RECEIPT_NO,FEES_PAID,DATE,CATEGORY_CODE) VALUES('1','MOD4','T6MR5','T6OP3',900,'2001-05-07','CATC001')")
        Dim Frm As OPDCashDetail = Forms.OPDCashDetail
        Open(Frm)
        Frm.DTP1.Value = #5/7/2001#
        Frm.DTP2.Value = #5/7/2001#
        Frm.BtnExecute.PerformClick()
        ' Three rows are the two MOD1 receipts and a total row. Row 2 is 100 + 50 = 150, so the
        ' MOD4 receipt of 900 is not listed or counted.
        Assert.Equal(3, Frm.DataGridView1.Rows.Count)
        Assert.Equal(150D, CDec(Frm.DataGridView1.Rows(2).Cells("AMOUNT").Value))
        Frm.Close()
    End Sub

    <Fact>
    Public Sub DischargeFreesTheRoomAndCountsForTheOperator()
        Admitted("T6MR6", "T6A6", "66")
        ' Earlier ENTRY_DETAIL_MASTER rows for operator 9606 are cleared, so the report's count
        ' for this operator starts at zero.
        TestDb.Exec(ConSNC, "DELETE FROM OPERATOR_MASTER WHERE OPERATOR_CODE='9606' DELETE FROM ENTRY_DETAIL_MASTER WHERE USER_CODE='9606' " &
            "INSERT INTO OPERATOR_MASTER(OPERATOR_CODE,OPERATOR_NAME,GROUP_CODE,OPERATOR_PASSWORD,ACTIVE) VALUES('9606','T6 WARDEN','001','x','Y')")
        ' USERCODE is set directly instead of logging in, so the discharge is recorded for
        ' operator 9606.
        USERCODE = "9606"
        Dim Frm As DischargePatient = Forms.DischargePatient
        Open(Frm)
        Frm.TxtIPANo.Text = "T6A6"
        Frm.BtnSearch.PerformClick()
        Using Answering(DialogResult.Yes)
            Frm.BtnDischarge.PerformClick()
        End Using
        Assert.Equal("DIS", TestDb.Scalar(ConSNC, "SELECT DISCHARGE_STATUS FROM IP_ADMISSION WHERE IPA_NO='T6A6'"))
        ' After discharge, room 66 has flag OFC003 and no MR number, the same state that the
        ' room-transfer test uses for a free room.
        Assert.Equal("OFC003", TestDb.Scalar(ConSNC, "SELECT OCCUPY_FLAG_CODE FROM CURRENT_ROOM_STATUS WHERE ROOM_TYPE='T6 WARD' AND ROOM_NO='66' AND MR_NO IS NULL"))
        Frm.Close()
        Dim Report As OperatorWiseDischargeReport = Forms.OperatorWiseDischargeReport
        Open(Report)
        ' No dates are set, so the report runs on the pickers' starting values.
        Report.BtnExecute.PerformClick()
        ' First throws if no row carries the operator name. A missing row therefore fails the test
        ' as surely as a wrong count.
        Dim Row As DataGridViewRow = Report.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells("OPERATOR_NAME").Value.ToString = "T6 WARDEN")
        ' Exactly one discharge is counted, because the operator's earlier entries were deleted
        ' above.
        Assert.Equal(1, CInt(Row.Cells("DISCHARGED").Value))
        Report.Close()
    End Sub

    <Fact>
    Public Sub HeadwiseReportSumsFreeAndSubsidyPerHeadLeavingOutCancelledBills()
        ' Head 961 is set up with charge type 961. Receipts T6R8 (400) and T6R10 (999) are
        ' category CATC002 charges, and T6R10 is also marked CANCEL in BILL_STATUS_MASTER. T6R9 is
        ' a CATC003 payment with a 150 subsidy booked to head 961.
        TestDb.Exec(ConSNC, "DELETE FROM CHARGE_HEAD_MASTER WHERE CODE=961 DELETE FROM CHARGE_TYPE_MASTER WHERE CODE=961 " &
            "DELETE FROM CASH_DETAIL_MASTER WHERE RECEIPT_NO IN ('T6R8','T6R10') DELETE FROM CASH_PAYMENT_DETAIL WHERE RECEIPT_NO='T6R9' DELETE FROM BILL_STATUS_MASTER WHERE RECEIPT_NO='T6R10' " &
            "INSERT INTO CHARGE_HEAD_MASTER(CODE,CHARGE_HEAD,ACTIVE) VALUES(961,'T6 HEAD','Y') " &
            "INSERT INTO CHARGE_TYPE_MASTER(CODE,CHARGE_TYPE,CHARGE_HEAD_CODE,ACTIVE) VALUES(961,'T6 CHARGE',961,'Y') " &
            "INSERT INTO CASH_DETAIL_MASTER(RECEIPT_NO,MR_NO,CHARGE_TYPE_CODE,DATE,AMOUNT,CATEGORY_CODE) VALUES('T6R8','T6MR8',961,'2001-06-08',400,'CATC002') " &
            "INSERT INTO CASH_DETAIL_MASTER(RECEIPT_NO,MR_NO,CHARGE_TYPE_CODE,DATE,AMOUNT,CATEGORY_CODE) VALUES('T6R10','T6MR8',961,'2001-06-08',999,'CATC002') " &
            "INSERT INTO BILL_STATUS_MASTER(RECEIPT_NO,MR_NO,TOTAL_AMOUNT,DATE,BILL_MODE) VALUES('T6R10','T6MR8',999,'2001-06-08','CANCEL') " &
            "INSERT INTO CASH_PAYMENT_DETAIL(RECEIPT_NO,MR_NO,DATE,CATEGORY_CODE,TOTAL_AMOUNT,SUBSIDY_AMOUNT,SUBSIDY_HEAD) VALUES('T6R9','T6MR8','2001-06-08','CATC003',600,150,961)")
        Dim Frm As HeadwiseSubsidyFreeReport = Forms.HeadwiseSubsidyFreeReport
        Open(Frm)
        Frm.DTP1.Value = #6/8/2001#
        Frm.DTP2.Value = #6/8/2001#
        Frm.BtnExecute.PerformClick()
        ' Row 0 is taken as the T6 HEAD row, which is checked on the next line.
        Dim Row As DataGridViewRow = Frm.DataGridView1.Rows(0)
        Assert.Equal("T6 HEAD", Row.Cells("CHARGE_HEAD").Value)
        ' Free amount is 400 because the cancelled 999 is left out. The subsidy is 150, and the
        ' total is 400 + 150 = 550. xUnit compares the two arrays element by element.
        Assert.Equal({400D, 150D, 550D}, {CDec(Row.Cells("FREE_AMOUNT").Value), CDec(Row.Cells("SUBSIDY_AMOUNT").Value), CDec(Row.Cells("TOTAL").Value)})
        Frm.Close()
    End Sub

    <Fact>
    Public Sub MedicineMasterAddsAMedicineOnceOnly()
        TestDb.Exec(ConSNC, "DELETE FROM EYE_DROPS WHERE DNAME='T6 DROPS'")
        Open(Forms.MedicineMaster)
        Using Answering(DialogResult.OK)
            ' The same name is added twice in one run. The second click must not create another
            ' active row.
            For I As Integer = 1 To 2
                Forms.MedicineMaster.TxtMedicineName.Text = "T6 DROPS"
                Forms.MedicineMaster.BtnAdd.PerformClick()
            Next
        End Using
        ' Only ACTIVE='Y' rows are counted, so one active row per name is the rule checked.
        Assert.Equal(1, CInt(TestDb.Scalar(ConSNC, "SELECT COUNT(*) FROM EYE_DROPS WHERE DNAME='T6 DROPS' AND ACTIVE='Y'")))
        ' Disposing makes a later use of Forms.MedicineMaster get a fresh instance with an empty
        ' name box.
        Forms.MedicineMaster.Dispose()
    End Sub

    <Fact>
    Public Sub ChangePatientStatusSetsTheStatusOfTheTickedPatient()
        Admitted("T6MR7", "T6A7", "67")
        TestDb.Exec(ConSNC, "DELETE FROM PATIENT_STATUS_MASTER WHERE STATUS_CODE='PS961' INSERT INTO PATIENT_STATUS_MASTER(STATUS_CODE,PATIENT_STATUS,ACTIVE) VALUES('PS961','T6 DIABETIC','Y')")
        Dim Frm As ChangePatientStatus = Forms.ChangePatientStatus
        Open(Frm)
        Frm.TxtIPANo.Text = "T6A7"
        ' Submit loads the admitted patient into the grid. Only after this can row 0 be ticked.
        Frm.BtnSubmit.PerformClick()
        Frm.DGVPatientDetail.Rows(0).Cells("ColCheck").Value = True
        Frm.CmbPatientStatus.SelectedValue = "PS961"
        Using Answering(DialogResult.OK)
            Frm.BtnChange.PerformClick()
        End Using
        ' IN_PATIENT_DETAIL is expected to store the status text 'T6 DIABETIC', not the code PS961
        ' chosen in the combo.
        Assert.Equal("T6 DIABETIC", TestDb.Scalar(ConSNC, "SELECT PATIENT_STATUS FROM IN_PATIENT_DETAIL WHERE IPA_NO='T6A7'"))
        Frm.Close()
    End Sub

    <Fact>
    Public Sub RoomTransferMovesThePatientToTheFreeRoom()
        Admitted("T6MR9", "T6A9", "68")
        ' Room 69 is set up free: flag OFC003, no MR number and an old vacating time. Room 68 is
        ' held by T6MR9 through Admitted.
        TestDb.Exec(ConSNC, "DELETE FROM CURRENT_ROOM_STATUS WHERE ROOM_TYPE='T6 WARD' AND ROOM_NO='69' " &
            "INSERT INTO CURRENT_ROOM_STATUS(ROOM_TYPE,ROOM_NO,OCCUPY_FLAG_CODE,VACATING_TIME,ACTIVE) VALUES('T6 WARD','69','OFC003','2000-01-01','Y')")
        Dim Frm As RoomTransfer = Forms.RoomTransfer
        Open(Frm)
        Frm.TxtIPANo.Text = "T6A9"
        Frm.BtnSearch.PerformClick()
        ' Room type and number are typed into the combos' Text, not chosen from their lists.
        Frm.CmbRoomType.Text = "T6 WARD"
        Frm.CmbRoomNo.Text = "69"
        Using Answering(DialogResult.Yes)
            Frm.BtnTransfer.PerformClick()
        End Using
        ' The transfer moves the admission to room 69, marks 69 occupied (OFC001) by the patient,
        ' and frees room 68 as OFC003 with no MR number.
        Assert.Equal("69", TestDb.Scalar(ConSNC, "SELECT ROOM_NO FROM IP_ADMISSION WHERE IPA_NO='T6A9'"))
        Assert.Equal("T6MR9", TestDb.Scalar(ConSNC, "SELECT MR_NO FROM CURRENT_ROOM_STATUS WHERE ROOM_TYPE='T6 WARD' AND ROOM_NO='69' AND OCCUPY_FLAG_CODE='OFC001'"))
        Assert.Equal("OFC003", TestDb.Scalar(ConSNC, "SELECT OCCUPY_FLAG_CODE FROM CURRENT_ROOM_STATUS WHERE ROOM_TYPE='T6 WARD' AND ROOM_NO='68' AND MR_NO IS NULL"))
        Frm.Close()
    End Sub

    <Fact>
    Public Sub SMSServiceSavesTheCategoriesAndTheMessage()
        TestDb.Exec(ConSNC, "DELETE FROM SERVICE_CATEGORY WHERE CATEGORY_CODE='T6CAT' " &
            "INSERT INTO SERVICE_CATEGORY(CATEGORY_CODE,CATEGORY_DESCRIPTION,SMS_SERVICE,ADMISSION_ACTIVE,ACTIVE) VALUES('T6CAT','T6 CATEGORY','off','N','Y')")
        ' The current NRSMS message is saved before the form overwrites it and written back at the
        ' end. The shared setting is then unchanged for other runs.
        Dim Message As Object = TestDb.Scalar(ConSNC, "SELECT CONTROL_VALUE FROM FRONT_END_CONTROL_PARAMETERS WHERE FEPCONTROL_CODE='NRSMS'")
        Open(Forms.SMS_Service)
        ' The test ticks ColSMS on the row for T6CAT, which was stored as 'off'.
        Forms.SMS_Service.DGVCategory.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells("CATEGORY_CODE").Value.ToString = "T6CAT").Cells("ColSMS").Value = True
        Forms.SMS_Service.TxtSMS.Text = "T6 welcome"
        Using Answering(DialogResult.OK)
            Forms.SMS_Service.BtnSave.PerformClick()
        End Using
        ' Saving turns the ticked category's SMS_SERVICE from 'off' to 'on'.
        Assert.Equal("on", TestDb.Scalar(ConSNC, "SELECT SMS_SERVICE FROM SERVICE_CATEGORY WHERE CATEGORY_CODE='T6CAT'"))
        Assert.Equal("T6 welcome", TestDb.Scalar(ConSNC, "SELECT CONTROL_VALUE FROM FRONT_END_CONTROL_PARAMETERS WHERE FEPCONTROL_CODE='NRSMS'"))
        TestDb.Exec(ConSNC, "UPDATE FRONT_END_CONTROL_PARAMETERS SET CONTROL_VALUE='" & Message.ToString & "' WHERE FEPCONTROL_CODE='NRSMS'")
    End Sub

    <Fact>
    Public Sub UpdateRegistrationSavesTheCorrectedDetail()
        Patient("T6MR10", "T6 OLD NAME")
        Dim Frm As UpdatePtsRegistration = Forms.UpdatePtsRegistration
        Open(Frm)
        Frm.TxtMRNo.Text = "T6MR10"
        Frm.BtnSearch.PerformClick()
        Frm.TxtPatientName.Text = "T6 NEW NAME"
        ' The sex is changed through the Female radio button, so SEX is expected to become 'F'.
        Frm.RDBFemale.Checked = True
        Using Answering(DialogResult.Yes)
            Frm.BtnUpdate.PerformClick()
        End Using
        ' The three columns are joined with '|' so one scalar checks them all. NEXT_OF_KIN stays
        ' 'RAM', since only the name and sex were edited.
        Assert.Equal("T6 NEW NAME|F|RAM", TestDb.Scalar(ConSNC, "SELECT PATIENT_NAME+'|'+SEX+'|'+NEXT_OF_KIN FROM PATIENT_REGISTRATION_MASTER WHERE MR_NO='T6MR10'"))
        Frm.Close()
    End Sub

    <Fact>
    Public Sub DuplicateReceiptPrintsTheChargesAndTheNetAmount()
        SaveSoftwareSetting(Global.ITDepartment.My.MySettings.Default.SettingsLocation, "[BILLING RECEIPT PRINTER]", {"PRINTER", "T6PRN"})
        Patient("T6MR11", "T6 REPRINTED")
        ' Receipt T6R20 has two charge lines, 100 and 200, and a payment row with a total of 300
        ' and a subsidy of 50.
        TestDb.Exec(ConSNC, "DELETE FROM CASH_DETAIL_MASTER WHERE RECEIPT_NO='T6R20' DELETE FROM CASH_PAYMENT_DETAIL WHERE RECEIPT_NO='T6R20' " &
            "INSERT INTO CASH_DETAIL_MASTER(RECEIPT_NO,MR_NO,CHARGE_TYPE_CODE,DATE,AMOUNT,CATEGORY_CODE,PAYMENT_MODE) VALUES('T6R20','T6MR11',1,'2001-07-09',100,'CATC003','PC001') " &
            "INSERT INTO CASH_DETAIL_MASTER(RECEIPT_NO,MR_NO,CHARGE_TYPE_CODE,DATE,AMOUNT,CATEGORY_CODE,PAYMENT_MODE) VALUES('T6R20','T6MR11',2,'2001-07-09',200,'CATC003','PC001') " &
            "INSERT INTO CASH_PAYMENT_DETAIL(RECEIPT_NO,MR_NO,DATE,CATEGORY_CODE,TOTAL_AMOUNT,SUBSIDY_AMOUNT) VALUES('T6R20','T6MR11','2001-07-09','CATC003',300,50)")
        ' The slip file name comes from the BFN parameter plus ".txt", in the current directory.
        Dim SlipFile As String = ".\" & TestDb.Scalar(ConSNC, "SELECT CONTROL_VALUE FROM FRONT_END_CONTROL_PARAMETERS WHERE FEPCONTROL_CODE='BFN'").ToString & ".txt"
        ' The old slip is deleted so the text read below can only come from this print.
        ' File.Delete raises no error when the file is absent.
        IO.File.Delete(SlipFile)
        Dim Frm As AdmissionAndBillingReprint = Forms.AdmissionAndBillingReprint
        Open(Frm)
        Frm.TxtReceiptNo.Text = "T6R20"
        Frm.BtnSearch.PerformClick()
        Using Answering(DialogResult.OK)
            Frm.BtnPrint.PerformClick()
        End Using
        Dim Slip As String = IO.File.ReadAllText(SlipFile)
        Assert.Contains("T6R20", Slip)
        Assert.Contains("DUPLICATE", Slip)
        ' Net charge is 300 − 50 = 250, right-aligned after "Rs.", so the exact spacing is part of
        ' the check.
        Assert.Contains("Net Charge : Rs.     250", Slip)
        Frm.Dispose()
    End Sub
End Class
