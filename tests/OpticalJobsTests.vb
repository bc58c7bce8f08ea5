' The order jobs of the optical shop: booking, status, delivery, refund, order detail,
' slip printing and glass prescription, each opened from OpticalMDI as operator 1 (OMSADMIN,
' shop MAIN), on orders of a day and with codes of each test's own.
Public Class OpticalJobsTests
    ''' <summary>
    ''' These are default form instances, so each test reaches the one OpticalMDI and the children
    ''' it opens.
    ''' </summary>
    Private ReadOnly Forms As Global.ITDepartment.My.MyProject.MyForms = Global.ITDepartment.My.MyProject.Forms
    ''' <summary>Order numbers count per order date, so each test books on a day of its own.</summary>
    Private ReadOnly Day As Date = #1/1/2001#.AddDays(New Random().Next(3650))
    ''' <summary>
    ''' Tag is T95 followed by five upper-case hex digits of a fresh GUID and serves as registration
    ''' number and code of each row a test adds. The same five digits read as hexadecimal give Num,
    ''' e.g. 3FA9C is 260764, so Num becomes 95260764.
    ''' </summary>
    Private ReadOnly Tag As String = "T95" & Guid.NewGuid.ToString("N").Substring(0, 5).ToUpper
    ''' <summary>A number of this run, for the codes that the masters number by their largest numeric one.</summary>
    Private ReadOnly Num As String = "95" & CLng("&H" & Tag.Substring(3))

    ''' <summary>A test that failed may have left the shared connection open.</summary>
    Public Sub New()
        ' xUnit builds a new instance of the class for each test, so this close runs before every
        ' test.
        ConOptical.Close()
    End Sub

    ''' <summary>Signs operator 1 in, clicks the menu item of OpticalMDI (enabled, as a login with the right leaves it) and returns the child it opened.</summary>
    Private Function Open(ByVal item As String) As Form
        ' Operator 1 of group O is set on each open, so a test that switched USERCODE does not
        ' carry it into the next form.
        USERCODE = "1" : OPERATOR_GROUP_CODE = "O"
        For Each Setting In {"[OPTICAL RECEIPT PRINTER]", "[GLASS PRESCRIPTION PRINTER]"}
            ' Both printer sections get the printer name T95PRN in the settings file, so the
            ' receipt and prescription printing code finds a printer set.
            SaveSoftwareSetting(Global.ITDepartment.My.MySettings.Default.SettingsLocation, Setting, {"PRINTER", "T95PRN"})
        Next
        Forms.OpticalMDI.Show()
        Dim M As ToolStripMenuItem = GetType(OpticalMDI).GetProperty(item, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Forms.OpticalMDI)
        ' Top-level menu items have no OwnerItem, so the owner is enabled only when there is one;
        ' the item itself is enabled before every click.
        If M.OwnerItem IsNot Nothing Then M.OwnerItem.Enabled = True
        M.Enabled = True
        M.PerformClick()
        ' The condition never turns true, so this only waits out WaitFor's limit of 1 before the
        ' child is read.
        WaitFor(Function() False, 1)
        Return Forms.OpticalMDI.ActiveMdiChild
    End Function


    ''' <summary>
    ''' Setting Text alone raises no key event, so Enter is raised through the protected OnKeyPress
    ''' to fire the box's key handler.
    ''' </summary>
    Private Sub Enter(ByVal box As TextBox, ByVal text As String)
        box.Text = text
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {New KeyPressEventArgs(ChrW(13))})
    End Sub

    Private Function Dt(ByVal d As Date) As String
        ' Dates go into the SQL text as yyyy-MM-dd.
        Return d.ToString("yyyy-MM-dd")
    End Function

    ''' <summary>An order of shop MAIN on Day, as booking leaves it.</summary>
    Private Sub Order(ByVal no As Integer, ByVal od As String, Optional ByVal prepared As String = "YES", Optional ByVal amount As Integer = 100, Optional ByVal frame As String = "NULL",
                      Optional ByVal delivered As String = "NULL", Optional ByVal recNo As Integer = 0, Optional ByVal name As String = "T95 PATIENT")
        ' REG_NO is Tag, so queries find the row by it. ORDER_DATE is Day, the 10:00 order time
        ' sits on the 1900-01-01 date, and delivery falls three days later unless delivered gives
        ' the date. amount fills the frame, total and actual amounts with 20 prepaid and the rest
        ' due: 100 gives balance 80, with D_BALANCE 0 and O_USERCODE 1.
        Exec(ConOptical, "INSERT INTO OPTICAL_SHOP(REG_NO,IPA_NO,OPTICALSHOP,PATIENT_TYPE,ORDER_DATE,ORDER_TIME,DELIVERY_DATE,DELIVERY_TIME,OD,ORDER_NO,REC_NO,SER_NO_OP,PATIENT_NAME,NEXT_OF_KIN,AGE,SEX,VILLEGE_POST,TALUK,DISTRICT,STATE,FITTED," &
             "GLASS_TYPE,FRAME_TYPE,FITTED_TYPE,GLASS_AMOUNT,FRAME_AMOUNT,FITTED_AMOUNT,TAX_AMOUNT,TOTAL_AMOUNT,PREPAID_AMOUNT,BALANCE_AMOUNT,DISCOUNT,ACTUAL_AMOUNT,DIS_PERCENTAGE,D_BALANCE,GRADE,REMARK,AUTHORITY," &
             "RE_D_SPH,RE_N_SPH,RE_CYL,RE_AXIS,RE_D_VISION,RE_N_VISION,LE_D_SPH,LE_N_SPH,LE_CYL,LE_AXIS,LE_D_VISION,LE_N_VISION,INSTRUCTION,O_USERCODE,D_USERCODE,PRD_COMPLETE) VALUES('" &
             Tag & "','','MAIN','OPD','" & Dt(Day) & "','1900-01-01 10:00:00'," & If(delivered = "NULL", "'" & Dt(Day.AddDays(3)) & "'", "'" & delivered & "'") & ",'" & Dt(Day.AddDays(3)) & " 17:00:00','" & od & "'," & no & "," & recNo & ",'','" & name & "','T95 KIN','40','M','T95 VILLAGE','T95 TALUK','T95 DISTRICT','T95 STATE','No'," &
             "'NULL','" & frame & "','NULL',0," & amount & ",0,0," & amount & ",20," & amount - 20 & ",0," & amount & ",0,0,'','PAID',''," &
             "'+1.00','','','','6/6','N6','+1.50','','','','6/6','N6','','1','NULL','" & prepared & "')")
    End Sub

    <Fact>
    Public Sub OrderBookingDeliversAFittedSpectacleFromStock()
        ' The patient's taluk and state are stored as codes equal to Tag, with their names held in
        ' the masters of the hospital database, so the form must look the names up.
        Exec(ConSNC, "INSERT INTO STATE_MASTER(STATE_CODE,STATE_NAME) VALUES('" & Tag & "','T95 STATE') INSERT INTO DISTRICT_MASTER(DISTRICT_CODE,DISTRICT_NAME,STATE_CODE) VALUES('" & Tag & "','T95 DISTRICT','" & Tag & "') " &
             "INSERT INTO TALUK_MASTER(TALUK_CODE,TALUK_NAME,DISTRICT_CODE) VALUES('" & Tag & "','T95 TALUK " & Tag & "','" & Tag & "') " &
             "INSERT INTO PATIENT_REGISTRATION_MASTER(MR_NO,PATIENT_NAME,NEXT_OF_KIN,DATE_OF_BIRTH,SEX,DOOR,TALUK,STATE,POLICE_STATION) VALUES('" & Tag & "','T95 RAVI','T95 KIN','1980-06-01','M','T95 VILLAGE','" & Tag & "','" & Tag & "','9000000000')")
        ' The fitting costs 150 with no tax, and shop MAIN holds 5 of it.
        Exec(ConOptical, "INSERT INTO FITTED_MASTER(FITTED_CODE,FITTED_NAME,FITTED_AMOUNT,TAX_PERCENTAGE,GROUP_CODE,HSNCODE,ACTIVE) VALUES('" & Num & "','" & Tag & " FITTED',150,0,'N','9004','Y') " &
             "INSERT INTO SALESMAN_MASTER(CODE,SALESMAN_NAME,ACTIVE) VALUES('" & Tag & "','" & Tag & " SALESMAN','Y') INSERT INTO STOCK_STATUS(SHOP_NAME,ITEM_NAME,ARTICLE_NAME,BALANCE) VALUES('MAIN','FITTED','" & Tag & " FITTED',5)")
        Dim F As Patient_Registration = Open("OrderBookingToolStripMenuItem")
        ' The shop box is filled by the form after it opens, so the test waits until it shows
        ' MAIN.
        Assert.True(WaitFor(Function() F.CmbOpticalShop.Text = "MAIN"))
        Pick(F.CmbPatientType, "OPD")
        Enter(F.Txt_RegNo, Tag)
        Assert.Equal("T95 RAVI|T95 TALUK " & Tag & "|T95 DISTRICT", F.Txt_PName.Text & "|" & F.CmbTaluk.Text & "|" & F.CmbDistrict.Text)
        Pick(F.Cmb_fitted, "Yes") : Pick(F.CmbFitted, Tag & " FITTED") : Pick(F.CmbPaymentCategory, "PAID") : Pick(F.CmbSalesMan, Tag & " SALESMAN")
        For Each Vision In {F.CmbREDisVision, F.CmbRENearVision, F.CmbLEDisVision, F.CmbLENearVision}
            Vision.Text = "6/6"
        Next
        ' Prepaying the full 150 price of the fitting leaves nothing due.
        F.TxtPrepaidAmount.Text = "150"
        Answering(DialogResult.Yes, Sub() F.Btn_Save.PerformClick())
        ' The form's fitted list reopens the shared connection when it is cleared after the save, and keeps it open.
        ConOptical.Close()
        ' A fitted spectacle taken from stock with nothing due is saved straight as DELIVERY and
        ' prepared, with operator 1 and the salesman's code Tag.
        Assert.Equal("DELIVERY|" & Tag & " FITTED|150.00|150.00|YES|1|" & Tag, Scalar(ConOptical, "SELECT OD+'|'+FITTED_TYPE+'|'+CAST(ACTUAL_AMOUNT AS VARCHAR)+'|'+CAST(PREPAID_AMOUNT AS VARCHAR)+'|'+PRD_COMPLETE+'|'+O_USERCODE+'|'+SALESMAN_CODE FROM OPTICAL_SHOP WHERE REG_NO='" & Tag & "'"))
        ' Stock drops by one: 5 - 1 = 4.
        Assert.Equal(4, CInt(Scalar(ConOptical, "SELECT BALANCE FROM STOCK_STATUS WHERE SHOP_NAME='MAIN' AND ITEM_NAME='FITTED' AND ARTICLE_NAME='" & Tag & " FITTED'")))
        ' The ledger row, found by REG_SER_NO equal to the registration number, records 5 before
        ' and 4 after.
        Assert.Equal("5|4", Scalar(ConOptical, "SELECT CAST(BALANCE AS VARCHAR)+'|'+CAST(TOTAL_BALANCE AS VARCHAR) FROM STOCK_LEDGER WHERE REG_SER_NO='" & Tag & "'"))
        F.Close()
    End Sub

    <Fact>
    Public Sub OrderBookingShowsTheAgeInCompletedYears()
        ' The birth date is forty years ago plus one day, which a plain difference of years would
        ' show as 40.
        Exec(ConSNC, "INSERT INTO STATE_MASTER(STATE_CODE,STATE_NAME) VALUES('" & Tag & "','T95 STATE') INSERT INTO DISTRICT_MASTER(DISTRICT_CODE,DISTRICT_NAME,STATE_CODE) VALUES('" & Tag & "','T95 DISTRICT','" & Tag & "') " &
             "INSERT INTO TALUK_MASTER(TALUK_CODE,TALUK_NAME,DISTRICT_CODE) VALUES('" & Tag & "','T95 TALUK " & Tag & "','" & Tag & "') " &
             "INSERT INTO PATIENT_REGISTRATION_MASTER(MR_NO,PATIENT_NAME,NEXT_OF_KIN,DATE_OF_BIRTH,SEX,DOOR,TALUK,STATE,POLICE_STATION) VALUES('" & Tag & "','T95 RAVI','T95 KIN','" & Dt(Date.Today.AddYears(-40).AddDays(1)) & "','M','T95 VILLAGE','" & Tag & "','" & Tag & "','9000000000')")
        Dim F As Patient_Registration = Open("OrderBookingToolStripMenuItem")
        Assert.True(WaitFor(Function() F.CmbOpticalShop.Text = "MAIN"))
        Pick(F.CmbPatientType, "OPD")
        Enter(F.Txt_RegNo, Tag)
        ' The fortieth birthday is tomorrow.
        Assert.Equal("T95 RAVI|39", F.Txt_PName.Text & "|" & F.Txt_Age.Text)
        F.Close()
    End Sub

    <Fact>
    Public Sub OrderStatusMarksTheOrderPreparedByTheFitter()
        ' Order 1 is not yet prepared; order 2 already is.
        Order(1, "ORDER", "NO")
        Order(2, "ORDER", "YES")
        Exec(ConOptical, "INSERT INTO FITTER_MASTER(FITTER_CODE,FITTER_NAME,ACTIVE) VALUES('" & Tag & "','" & Tag & " FITTER','Y')")
        Dim F As OrderStatus = Open("OrderStatusToolStripMenuItem")
        F.DTPOrderDatePrepare.Value = Day
        F.TxtOrderNoPrepare.Text = "1"
        Pick(F.CmbFitterName, Tag & " FITTER")
        ' Preparing order 1 with the chosen fitter is confirmed with OK.
        Answering(DialogResult.OK, Sub() F.BtnPrepare.PerformClick())
        ' Order 1 now reads YES with the fitter's code.
        Assert.Equal("YES|" & Tag, Scalar(ConOptical, "SELECT PRD_COMPLETE+'|'+FITTER_CODE FROM OPTICAL_SHOP WHERE ORDER_NO=1 AND ORDER_DATE='" & Dt(Day) & "'"))
        F.DTPOrderDate.Value = Day
        F.BtnShow.PerformClick()
        ' Day belongs to this test alone, so the counts cover only its two orders, both now
        ' prepared.
        Assert.Equal("2|2|0", F.Lbl_Total.Text & "|" & F.LblPrepared.Text & "|" & F.LblUnprepared.Text)
        F.Close()
    End Sub

    <Fact>
    Public Sub DeliveryClosesThePreparedOrderWithAReceiptNumber()
        ' Both orders are prepared by default; order 2 is cancelled.
        Order(1, "ORDER", amount:=100) : Order(2, "CANCEL", amount:=100)
        Dim F As Delevary = Open("DeliveryToolStripMenuItem")
        F.DTP1.Value = Day
        ' Entering order number 1 for Day loads the order into the form.
        Answering(DialogResult.OK, Sub() Enter(F.TXTONO, "1"))
        ' The order time is shown from its 10:00 time part, trimmed of padding.
        Assert.Equal("T95 PATIENT|ORDER|10:00:00", F.TxtPatientName.Text & "|" & F.TxtStatus.Text & "|" & F.TXTOT.Text.Trim)
        Answering(DialogResult.Yes, Sub() F.Btn_Save.PerformClick())
        ' Delivering moves the 80 still due into D_BALANCE, clears BALANCE_AMOUNT, records
        ' operator 1 and dates the delivery today instead of three days after Day.
        Assert.Equal("DELIVERY|80.00|0.00|1|" & Dt(Date.Today), Scalar(ConOptical, "SELECT OD+'|'+CAST(D_BALANCE AS VARCHAR)+'|'+CAST(BALANCE_AMOUNT AS VARCHAR)+'|'+D_USERCODE+'|'+CONVERT(VARCHAR(10),DELIVERY_DATE,120) FROM OPTICAL_SHOP WHERE ORDER_NO=1 AND ORDER_DATE='" & Dt(Day) & "'"))
        ' The order had REC_NO 0 and must now carry a positive receipt number.
        Assert.True(CInt(Scalar(ConOptical, "SELECT REC_NO FROM OPTICAL_SHOP WHERE ORDER_NO=1 AND ORDER_DATE='" & Dt(Day) & "'")) > 0)
        ' A prepared order that was cancelled is refused: it stays CANCEL with its balance.
        Answering(DialogResult.OK, Sub() Enter(F.TXTONO, "2"))
        Answering(DialogResult.Yes, Sub() F.Btn_Save.PerformClick())
        ' Order 2 keeps its CANCEL status and its 80 due.
        Assert.Equal("CANCEL|80.00", Scalar(ConOptical, "SELECT OD+'|'+CAST(BALANCE_AMOUNT AS VARCHAR) FROM OPTICAL_SHOP WHERE ORDER_NO=2 AND ORDER_DATE='" & Dt(Day) & "'"))
        F.Close()
    End Sub

    <Fact>
    Public Sub DeliverySaveWithNoOrderLoadedRefusesForAUserOfAllShops()
        ' The operator Tag is given the ALL shop row, replacing any earlier rows for that code.
        Exec(ConOptical, "DELETE FROM OPERATOR_SHOP_SETTING WHERE OPERATOR_CODE='" & Tag & "' INSERT INTO OPERATOR_SHOP_SETTING(OPERATOR_CODE,SHOP_NAME) VALUES('" & Tag & "','ALL')")
        Dim F As Delevary = Open("DeliveryToolStripMenuItem")
        ' USERCODE is switched after Open, which would otherwise set it back to 1.
        USERCODE = Tag
        ' No order number was entered, so the save has nothing to act on.
        Answering(DialogResult.Yes, Sub() F.Btn_Save.PerformClick())
        ' The status box stays empty: nothing was loaded or saved.
        Assert.Equal("", F.TxtStatus.Text)
        F.Close()
    End Sub

    <Fact>
    Public Sub RefundRecordsTheReasonAndGivesTheFrameBack()
        ' A delivered order that used a frame of this test's own.
        Order(1, "DELIVERY", frame:=Tag & " FRAME")
        ' MAIN holds 3 of the frame, and an active reason and authority are added for the refund
        ' form's lists.
        Exec(ConOptical, "INSERT INTO STOCK_STATUS(SHOP_NAME,ITEM_NAME,ARTICLE_NAME,BALANCE) VALUES('MAIN','FRAME','" & Tag & " FRAME',3) " &
             "INSERT INTO CANCEL_REASON_MASTER(REASON,ACTIVE) VALUES('" & Tag & " LATE','Y') INSERT INTO AUTHORITY_MASTER(AUTHOR_NAME,ACTIVE) VALUES('" & Tag & " DR','Y')")
        Dim F As RefundOrder = Open("RefundOpticalToolStripMenuItem")
        F.DTP1.Value = Day
        Answering(DialogResult.OK, Sub() Enter(F.TXTONO, "1"))
        ' Cancelling the order is confirmed with Yes, after which the reason and authority are
        ' chosen.
        Answering(DialogResult.Yes, Sub() F.OrderCancel.PerformClick())
        Pick(F.Cmb_Reason, Tag & " LATE") : Pick(F.Cmb_RefundAuthority, Tag & " DR")
        Answering(DialogResult.OK, Sub() F.Btn_ReasonOk.PerformClick())
        ' The order becomes REFUND.
        Assert.Equal("REFUND", Scalar(ConOptical, "SELECT OD FROM OPTICAL_SHOP WHERE ORDER_NO=1 AND ORDER_DATE='" & Dt(Day) & "'"))
        ' The refund row copies the patient and the actual amount of 100, and records the
        ' authority and operator 1.
        Assert.Equal("T95 PATIENT|100.00|" & Tag & " DR|1", Scalar(ConOptical, "SELECT PATIENT_NAME+'|'+CAST(ACTUAL_AMOUNT AS VARCHAR)+'|'+REFUND_AUTHORITY+'|'+OPERATOR_CODE FROM REFUND_DB WHERE REASON='" & Tag & " LATE'"))
        ' The frame goes back into stock: 3 + 1 = 4.
        Assert.Equal(4, CInt(Scalar(ConOptical, "SELECT BALANCE FROM STOCK_STATUS WHERE SHOP_NAME='MAIN' AND ITEM_NAME='FRAME' AND ARTICLE_NAME='" & Tag & " FRAME'")))
        F.Close()
    End Sub

    <Fact>
    Public Sub RefundAndPrepareWorkWhileTheBookingFormHoldsTheConnection()
        ' Order 1 is delivered, for the refund; order 2 is unprepared, for the fitter.
        Order(1, "DELIVERY") : Order(2, "ORDER", "NO")
        Exec(ConOptical, "INSERT INTO CANCEL_REASON_MASTER(REASON,ACTIVE) VALUES('" & Tag & " LATE','Y') INSERT INTO AUTHORITY_MASTER(AUTHOR_NAME,ACTIVE) VALUES('" & Tag & " DR','Y') " &
             "INSERT INTO FITTER_MASTER(FITTER_CODE,FITTER_NAME,ACTIVE) VALUES('" & Tag & "','" & Tag & " FITTER','Y')")
        ' Booking clears its fitted list on opening and after each save, and that list's handler opens the shared connection and keeps it.
        Dim B As Patient_Registration = Open("OrderBookingToolStripMenuItem")
        ' The booking form stays open through the rest of the test.
        Assert.True(WaitFor(Function() B.CmbOpticalShop.Text = "MAIN"))
        Open("RefundOpticalToolStripMenuItem")
        ' The refund form is read through its default instance rather than through Open's result.
        Dim R As RefundOrder = Forms.RefundOrder
        R.DTP1.Value = Day
        Answering(DialogResult.OK, Sub() Enter(R.TXTONO, "1"))
        Answering(DialogResult.Yes, Sub() R.OrderCancel.PerformClick())
        Pick(R.Cmb_Reason, Tag & " LATE") : Pick(R.Cmb_RefundAuthority, Tag & " DR")
        Answering(DialogResult.OK, Sub() R.Btn_ReasonOk.PerformClick())
        B.CmbFitted.SelectedIndex = -1 : B.CmbFitted.SelectedIndex = 0 ' the refund closed it; the next change of the fitted list opens it again
        Open("OrderStatusToolStripMenuItem")
        ' The status form is read through its default instance as well.
        Dim S As OrderStatus = Forms.OrderStatus
        S.DTPOrderDatePrepare.Value = Day
        S.TxtOrderNoPrepare.Text = "2"
        Pick(S.CmbFitterName, Tag & " FITTER")
        ' Preparing order 2 must succeed while the booking form holds the connection open again.
        Answering(DialogResult.OK, Sub() S.BtnPrepare.PerformClick())
        ' The connection left open by the booking form is closed before the check.
        ConOptical.Close()
        ' Both jobs must have written: order 1 is REFUND and order 2 is prepared.
        Assert.Equal("REFUND|YES", Scalar(ConOptical, "SELECT (SELECT OD FROM OPTICAL_SHOP WHERE ORDER_NO=1 AND ORDER_DATE='" & Dt(Day) & "')+'|'+(SELECT PRD_COMPLETE FROM OPTICAL_SHOP WHERE ORDER_NO=2 AND ORDER_DATE='" & Dt(Day) & "')"))
        S.Close() : R.Close() : B.Close()
    End Sub

    <Fact>
    Public Sub OrderDetailListsTheOrdersOfTheShopInTheRange()
        ' Two orders of Day, one still ORDER and one REFUND; both are expected in the list.
        Order(1, "ORDER") : Order(2, "REFUND")
        Dim F As OrderDetail = Open("TSMOrderDetail")
        F.DTP1.Value = Day : F.DTP2.Value = Day
        Pick(F.CmbOpticalShop, "MAIN")
        F.BtnExecute.PerformClick()
        Assert.Equal("Total Records: 2", F.LblTotalRecords.Text)
        ' The new-row placeholder is skipped and rows are sorted, since the grid's own order is
        ' not checked.
        Assert.Equal({"1|ORDER", "2|REFUND"}, F.DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(R) Not R.IsNewRow).Select(Function(R) R.Cells("ORDER_NO").Value.ToString & "|" & R.Cells("OD").Value.ToString).OrderBy(Function(S) S).ToArray)
        F.Close()
    End Sub

    <Fact>
    Public Sub PrintingSlipListsThePaidDeliveriesAndWritesOneReceiptEach()
        ' Two paid deliveries of 100 and 50 with receipt numbers 7 and 8, and a free one of 0 that
        ' should not be listed.
        Order(1, "DELIVERY", amount:=100, delivered:=Dt(Day), recNo:=7, name:="T95 ASHA")
        Order(2, "DELIVERY", amount:=50, delivered:=Dt(Day), recNo:=8, name:="T95 RAVI")
        Order(3, "DELIVERY", amount:=0, delivered:=Dt(Day), name:="T95 FREE")
        Dim F As PrintingSlip = Open("TSMPrintSlip")
        F.RdbDate.Checked = True
        F.DTP1.Value = Day : F.DTP2.Value = Day
        F.BtnExecute.PerformClick()
        ' Label7 holds the count of paid deliveries and Label8 their sum, 100 + 50 = 150.
        Assert.Equal("2|150", F.Label7.Text & "|" & F.Label8.Text)
        Answering(DialogResult.Yes, Sub() F.BtnPrint.PerformClick())
        ' The printed slip is read back from slip.txt in the current directory.
        Dim Slip As String = IO.File.ReadAllText("slip.txt")
        ' Receipt 7 follows the receipt prefix and the control character 14.
        Assert.Contains("Receipt No. CHT/ " & Chr(14) & "7", Slip)
        Assert.Contains("T95 RAVI", Slip)
        F.Close()
    End Sub

    <Fact>
    Public Sub GlassPrescriptionSavesTheCorrectedRefraction()
        ' Adds the patient, a counselling unit, a counselor numbered by Num, an active technician,
        ' an advice row, and prescription 1 with distance sphere +1.00 right and +1.25 left, not
        ' yet printed.
        Exec(ConSNC, "INSERT INTO PATIENT_REGISTRATION_MASTER(MR_NO,PATIENT_NAME,NEXT_OF_KIN,DATE_OF_BIRTH,SEX,DOOR,STREET_LOCALITY) VALUES('" & Tag & "','T95 MEENA','T95 KIN','1970-01-01','F','T95 VILLAGE','T95 STREET') " &
             "INSERT INTO LOCATION_MASTER(LOCATION_CODE,LOCATION_NAME) VALUES('" & Tag & "','T95 UNIT') INSERT INTO OPERATOR_MASTER(OPERATOR_CODE,OPERATOR_NAME,ACTIVE) VALUES('" & Num & "','T95 COUNSELOR','Y') " &
             "INSERT INTO OPTHALMIC_TECHNICIAN_MASTER(OPTHALMIC_TECHNICIAN_CODE,OPTHALMIC_TECHNICIAN_NAME,ACTIVE) VALUES('" & Tag & "','" & Tag & " TECH','Y') " &
             "INSERT INTO PATIENT_ADVICE_DETAIL(MR_NO,SL_NO,ADVICE_DATE,ADVICE_TYPE,COUNSELING_UNIT_CODE,COUNSELOR_CODE) VALUES('" & Tag & "',1,'" & Dt(Day) & "','95.31','" & Tag & "','" & Num & "') " &
             "INSERT INTO GLASS_PRESCRIPTION_NO(MR_NO,SL_NO,DRE_SPH,DLE_SPH,DRE_V,DLE_V,OPTH_TECH_CODE,PRINT_STATUS) VALUES('" & Tag & "',1,'+1.00','+1.25','6/9','6/9','" & Tag & "','N')")
        Dim F As GlassPrescription = Open("TSMGlassPrescription")
        F.TxtMRNo.Text = Tag
        ' Showing the detail loads prescription 1 of the patient, with the technician by name.
        F.BtnShowDetail.PerformClick()
        Assert.Equal("+1.00|+1.25|" & Tag & " TECH", F.CmbDRESph.Text & "|" & F.CmbDLESph.Text & "|" & F.CmbTechnician.Text)
        F.BtnEdit.PerformClick()
        F.CmbDRESph.Text = "+2.00" : F.TxtInstruction.Text = "T95 BIFOCAL"
        Answering(DialogResult.OK, Sub() F.BtnSave.PerformClick())
        ' Only the right sphere changed; the left keeps +1.25.
        Assert.Equal("+2.00|+1.25|T95 BIFOCAL", Scalar(ConSNC, "SELECT DRE_SPH+'|'+DLE_SPH+'|'+INSTRUCTION FROM GLASS_PRESCRIPTION_NO WHERE MR_NO='" & Tag & "' AND SL_NO=1"))
        ' The edit is logged in ENTRY_DETAIL_MASTER under module OMS and user 1.
        Assert.Equal("OMS|1|EDIT PRESCRIPTION", Scalar(ConSNC, "SELECT MODULE_CODE+'|'+USER_CODE+'|'+REMARK FROM ENTRY_DETAIL_MASTER WHERE MR_NO='" & Tag & "'"))
        F.Close()
        ' The technician leaves, so the list of active ones no longer holds them: Save keeps their code.
        Exec(ConSNC, "UPDATE OPTHALMIC_TECHNICIAN_MASTER SET ACTIVE='N' WHERE OPTHALMIC_TECHNICIAN_CODE='" & Tag & "'")
        ' After Close the default instance is gone, so Open shows a new form that reads the
        ' technician list again.
        F = Open("TSMGlassPrescription")
        F.TxtMRNo.Text = Tag
        F.BtnShowDetail.PerformClick()
        F.BtnEdit.PerformClick()
        F.TxtInstruction.Text = "T95 READING"
        Answering(DialogResult.OK, Sub() F.BtnSave.PerformClick())
        ' The instruction is saved, and OPTH_TECH_CODE still holds Tag though the technician is
        ' inactive.
        Assert.Equal("T95 READING|" & Tag, Scalar(ConSNC, "SELECT INSTRUCTION+'|'+OPTH_TECH_CODE FROM GLASS_PRESCRIPTION_NO WHERE MR_NO='" & Tag & "' AND SL_NO=1"))
        F.Close()
    End Sub

    <Fact>
    Public Sub UpdateOrderWritesTheEditedFieldsOfTheFoundOrder()
        ' The order carries REG_NO Tag, which the search below uses.
        Order(1, "ORDER")
        Dim F As UpdateOrder = Open("UpdateOpticalRecordToolStripMenuItem")
        F.Txt_RegNo.Text = Tag
        ' Button2 looks the order up by the typed registration number.
        F.Button2.PerformClick()
        ' A blank amount or order number, or a fractional percentage, shows a message and leaves the connection closed.
        For Each Spoil As Action In {Sub() F.Txt_NA.Text = "", Sub() F.Txt_OrderNo.Text = "", Sub() F.Txt_DP.Text = "12.5"}
            ' Each spoiling step starts from a freshly clicked row, so only one field is wrong at
            ' a time.
            ClickRow(F.DGV, "REG_NO", Tag)
            Spoil()
            Answering(DialogResult.Yes, Sub() F.Button3.PerformClick())
            Assert.Equal(ConnectionState.Closed, ConOptical.State)
        Next
        ClickRow(F.DGV, "REG_NO", Tag)
        ' Name and prepaid amount are changed; the status must stay ORDER.
        F.Txt_PName.Text = "T95 CORRECTED" : F.Txt_PA.Text = "60"
        Answering(DialogResult.Yes, Sub() F.Button3.PerformClick())
        ' The prepaid 60 is stored as 60.00.
        Assert.Equal("T95 CORRECTED|60.00|ORDER", Scalar(ConOptical, "SELECT PATIENT_NAME+'|'+CAST(PREPAID_AMOUNT AS VARCHAR)+'|'+OD FROM OPTICAL_SHOP WHERE REG_NO='" & Tag & "'"))
        F.Close()
    End Sub
End Class
