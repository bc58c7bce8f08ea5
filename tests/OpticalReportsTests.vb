' The report forms of the optical shop module, each opened from OpticalMDI's Report menu, on rows each
' test puts under shop, article and operator names of its own (tag O3), dated in 2047, far from the other tests' dates.
Public Class OpticalReportsTests
    ''' <summary>
    ''' Default form instances from My.Forms, shared by every Open in this class.
    ''' </summary>
    Private ReadOnly Forms As Global.ITDepartment.My.MyProject.MyForms = Global.ITDepartment.My.MyProject.Forms

    ''' <summary>Clicks the menu item of OpticalMDI (enabled, as a login with the right leaves it) and returns the child it opened.</summary>
    Private Function Open(ByVal item As String) As Form
        ' Shown on every Open, because this class has no constructor that signs in and shows the
        ' MDI.
        Forms.OpticalMDI.Show()
        Dim M As ToolStripMenuItem = GetType(OpticalMDI).GetProperty(item, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Forms.OpticalMDI)
        ' Both menu levels are forced enabled, so the reports open without a login; Shop sets
        ' USERCODE instead.
        M.OwnerItem.Enabled = True : M.Enabled = True
        M.PerformClick()
        Return Forms.OpticalMDI.ActiveMdiChild
    End Function


    ''' <summary>An active shop of that name whose orders of earlier runs are gone, with the operator OMSADMIN signed in.</summary>
    Private Sub Shop(ByVal name As String)
        ' One batch deletes and re-inserts the shop, so reruns leave a single row. Quotes are
        ' doubled so that a name such as O3 RAM'S SPECT stays one SQL string.
        Exec(ConOptical, "DELETE FROM SHOP_MASTER WHERE SHOP_NAME='" & name.Replace("'", "''") & "' INSERT INTO SHOP_MASTER(SHOP_NAME,SHOP_OWNER,ACTIVE) VALUES('" & name.Replace("'", "''") & "','O3','Y')")
        ' Orders an earlier run left under this name are removed, so each report counts only the
        ' rows this test adds.
        Exec(ConOptical, "DELETE FROM OPTICAL_SHOP WHERE OPTICALSHOP='" & name.Replace("'", "''") & "'")
        ' USERCODE takes the value the OMSADMIN sign-in leaves in the masters tests.
        USERCODE = "1"
    End Sub

    ''' <summary>Orders of the shop: each row gives the listed columns after OPTICALSHOP.</summary>
    Private Sub Orders(ByVal shop As String, ByVal cols As String, ParamArray rows() As String)
        ' Builds one multi-row INSERT in which only the shop name is escaped; each row string must
        ' already be SQL for the columns in cols. For shop O3 X, the row "'ORDER','94701'" gives
        ' ('O3 X','ORDER','94701'). A quoted 'NULL' goes in as text, not as NULL.
        Exec(ConOptical, "INSERT INTO OPTICAL_SHOP(OPTICALSHOP," & cols & ") VALUES" & String.Join(",", rows.Select(Function(R) "('" & shop.Replace("'", "''") & "'," & R & ")")))
    End Sub

    ''' <summary>The grid's rows as text, cells joined by |, leaving out the new-row line.</summary>
    Private Function Lines(ByVal grid As DataGridView, ParamArray cols() As Integer) As String()
        ' Keeps only the given column indexes, in that order. Convert.ToString gives an empty
        ' string for Nothing and for DBNull, so blank cells leave nothing between bars, as in
        ' ||TOTAL=|3.
        Return grid.Rows.Cast(Of DataGridViewRow).Where(Function(R) Not R.IsNewRow).Select(Function(R) String.Join("|", cols.Select(Function(C) Convert.ToString(R.Cells(C).Value)))).ToArray
    End Function

    <Fact>
    Public Sub DamageReportSumsEachArticleAndListsEachEntry()
        Shop("O3 DAMAGE")
        ' Four damage entries: three inside the range picked below, and a quantity of 9 after it
        ' that must not reach any total.
        Exec(ConOptical, "DELETE FROM DAMAGE_ITEM_DB WHERE SHOP_NAME='O3 DAMAGE' INSERT INTO DAMAGE_ITEM_DB(SHOP_NAME,ITEM,ARTICLE_NAME,QUANTITY,DATE) VALUES" &
             "('O3 DAMAGE','FRAME','O3 FRAME',2,'2047-01-05'),('O3 DAMAGE','FRAME','O3 FRAME',1,'2047-01-06'),('O3 DAMAGE','FITTED','O3 FIT',3,'2047-01-07'),('O3 DAMAGE','FRAME','O3 FRAME',9,'2047-02-01')")
        Dim F As DamageReport = Open("TSMDamageReport")
        Pick(F.CmbOpticalShop, "O3 DAMAGE")
        F.DTP1.Value = #1/1/2047# : F.DTP2.Value = #1/31/2047#
        F.BtnOk.PerformClick()
        ' Report output is read from the first DataGridView and the first Label inside the control
        ' named CrystalReportViewer1.
        Dim Grid As DataGridView = F.Controls.Find("CrystalReportViewer1", True)(0).Controls.OfType(Of DataGridView).First
        Dim Info As Label = F.Controls.Find("CrystalReportViewer1", True)(0).Controls.OfType(Of Label).First
        ' The summary gives one row per article: the frame's 2 and 1 add to 3, and the 9 outside
        ' the range is left out.
        Assert.Equal({"O3 FIT|FITTED|3", "O3 FRAME|FRAME|3"}, Lines(Grid, 0, 1, 2))
        ' ParTotal 6 is the 3 fitted plus the 3 frames.
        Assert.Contains("ShopName: O3 DAMAGE    ParTotal: 6", Info.Text)
        F.RdbDetailedReport.Checked = True
        F.BtnOk.PerformClick()
        ' The grid is looked up again after the second run instead of reusing the earlier
        ' reference.
        Grid = F.Controls.Find("CrystalReportViewer1", True)(0).Controls.OfType(Of DataGridView).First
        ' Detailed mode lists each entry with its date as day-month-year and adds a TOTAL= row
        ' after each article's entries.
        Assert.Equal({"O3 FIT|FITTED|07-01-2047|3", "||TOTAL=|3", "O3 FRAME|FRAME|05-01-2047|2", "O3 FRAME|FRAME|06-01-2047|1", "||TOTAL=|3"}, Lines(Grid, 0, 1, 2, 3))
        Assert.Contains("ParTotal: 6", Info.Text)
        F.Close()
    End Sub

    <Fact>
    Public Sub FitterReportCountsEachFittersOrdersWithTheirShare()
        Shop("O3 FITTER")
        ' The fitter codes are fixed, so they are deleted before the insert to let the test run
        ' again.
        Exec(ConOptical, "DELETE FROM FITTER_MASTER WHERE FITTER_CODE IN ('94701','94702') INSERT INTO FITTER_MASTER(FITTER_CODE,FITTER_NAME,ACTIVE) VALUES('94701','O3 FITTER A','Y'),('94702','O3 FITTER B','Y')")
        ' Inside the range, fitter A has an order, a delivery and a cancel, and fitter B one
        ' delivery; B's order lies after the range.
        Orders("O3 FITTER", "ORDER_DATE,OD,FITTER_CODE,REG_NO,PATIENT_NAME", "'2047-02-03','ORDER','94701','O3-1','O3 A'", "'2047-02-04','DELIVERY','94701','O3-2','O3 B'",
               "'2047-02-04','CANCEL','94701','O3-3','O3 C'", "'2047-02-05','DELIVERY','94702','O3-4','O3 D'", "'2047-03-05','ORDER','94702','O3-5','O3 E'")
        Dim F As FitterReport = Open("TSMIFitterReport")
        Pick(F.CmbOpticalShop, "O3 FITTER") : Pick(F.CmbFitter, "--- ALL ---")
        F.DTP1.Value = #2/1/2047# : F.DTP2.Value = #2/28/2047#
        F.BtnSubmit.PerformClick()
        ' Cancels are not counted. A has 2 and B 1 of the 3, so the shares are 2/3 = 66.67 % and
        ' 1/3 = 33.33 %, and B comes first with serial 1.
        Assert.Equal({"1|O3 FITTER B|1|33.33 %", "2|O3 FITTER A|2|66.67 %", "|TOTAL:|3|"}, Lines(F.DataGridView1, 0, 1, 2, 3))
        ' BtnBack is clicked before the mode and fitter change for the second run.
        F.BtnBack.PerformClick()
        F.RdbDetailReport.Checked = True : Pick(F.CmbFitter, "O3 FITTER A")
        F.BtnSubmit.PerformClick()
        ' The detail for A lists only the order and the delivery, O3-1 and O3-2; column index 13
        ' holds the fitter name.
        Assert.Equal({"O3-1|O3 FITTER A", "O3-2|O3 FITTER A"}, Lines(F.DataGridView1, 0, 13))
        Assert.Equal("Total Records: 2", F.LblTotalRecord.Text)
        F.Close()
    End Sub

    <Fact>
    Public Sub StockReportGivesOpeningMovementsAndBalanceOfEachArticle()
        Shop("O3 STOCK")
        Exec(ConOptical, "DELETE FROM FRAME_MASTER WHERE FRAME_CODE='94701' INSERT INTO FRAME_MASTER(FRAME_CODE,FRAME_NAME,ACTIVE) VALUES('94701','O3 FRAME','Y')")
        ' Ledger rows: 10 stored before the range, 5 stored in it, and two issues in it with order
        ' numbers 1 and 2.
        Exec(ConOptical, "DELETE FROM STOCK_LEDGER WHERE SHOP_NAME='O3 STOCK' INSERT INTO STOCK_LEDGER(SHOP_NAME,ITEM_NAME,ARTICLE_NAME,STORE_DATE,ISSUE_DATE,STORE,ORDER_NO) VALUES" &
             "('O3 STOCK','FRAME','O3 FRAME','2047-02-20',NULL,10,NULL),('O3 STOCK','FRAME','O3 FRAME','2047-03-02',NULL,5,NULL),('O3 STOCK','FRAME','O3 FRAME',NULL,'2047-03-03',0,1),('O3 STOCK','FRAME','O3 FRAME',NULL,'2047-03-04',0,2)")
        Exec(ConOptical, "DELETE FROM DAMAGE_ITEM_DB WHERE SHOP_NAME='O3 STOCK' INSERT INTO DAMAGE_ITEM_DB(SHOP_NAME,ITEM,ARTICLE_NAME,QUANTITY,DATE) VALUES('O3 STOCK','FRAME','O3 FRAME',1,'2047-03-05')")
        ' Inside the range, one PAID, one FREE under OPD, one FREE under FOLLOW_UP and one SUBSIDY
        ' order carry the frame. A cancel and a frameless order must be left out.
        Orders("O3 STOCK", "ORDER_DATE,OD,REMARK,PATIENT_TYPE,FRAME_TYPE,FITTED_TYPE,ACTUAL_AMOUNT", "'2047-03-03','ORDER','PAID','OPD','O3 FRAME','NULL',300", "'2047-03-04','DELIVERY','FREE','OPD','O3 FRAME','NULL',0",
               "'2047-03-04','DELIVERY','FREE','FOLLOW_UP','O3 FRAME','NULL',0", "'2047-03-06','ORDER','SUBSIDY','OPD','O3 FRAME','NULL',120", "'2047-03-06','CANCEL','PAID','OPD','O3 FRAME','NULL',500",
               "'2047-03-07','ORDER','PAID','OPD','NULL','NULL',80")
        Dim F As Monthaly_Stock_Report = Open("StockReportToolStripMenuItem")
        Pick(F.Cmb_ShopName, "O3 STOCK") : Pick(F.Cmb_Item, "FRAME")
        F.DTP1.Value = #3/1/2047# : F.DTP2.Value = #3/31/2047#
        Answering(DialogResult.OK, Sub() F.Btn_ShowReport.PerformClick())
        ' O3 FRAME|10|5|2|1|12 reads as opening 10, received 5, issued 2, damaged 1 and balance
        ' 10+5-2-1 = 12; the second row totals the issues.
        Assert.Equal({"O3 FRAME|10|5|2|1|12", "||Total Issue=|2||"}, Lines(F.DataGridView1, 0, 1, 2, 3, 4, 5))
        ' Four orders are counted, one in each label. The amount 420 is 300+0+0+120, leaving out
        ' the cancel of 500 and the frameless 80; CDec then ToString("0") drops any decimals in
        ' the label.
        Assert.Equal({"1", "1", "1", "1", "4", "420"}, {F.Lbl_paid.Text, F.Lbl_Free.Text, F.Lbl_PF.Text, F.Lbl_Sub.Text, F.Lbl_Total.Text, CDec(F.Lbl_Amount.Text).ToString("0")})
        F.Close()
    End Sub

    <Fact>
    Public Sub OpticalSellReportCountsEachArticleByRemark()
        Shop("O3 SELL")
        ' The glass type is on all five rows, the frame type on four and the fitted type on one;
        ' the text 'NULL' fills the others.
        Orders("O3 SELL", "ORDER_DATE,OD,REMARK,FRAME_TYPE,FITTED_TYPE,GLASS_TYPE", "'2047-04-10','ORDER','PAID','O3 FR','NULL','O3 GL'", "'2047-04-11','DELIVERY','PAID','O3 FR','NULL','O3 GL'",
               "'2047-04-12','ORDER','FREE','O3 FR','NULL','O3 GL'", "'2047-04-12','ORDER','SUBSIDY','NULL','O3 FIT','O3 GL'", "'2047-04-12','CANCEL','PAID','O3 FR','NULL','O3 GL'")
        Dim F As Monthly_Optical_PatientDetail = Open("OpticalSellReportToolStripMenuItem")
        Pick(F.Cmb_ShopName, "O3 SELL") : Pick(F.Cmb_Item, "--- ALL ---")
        F.DTP1.Value = #4/1/2047# : F.DTP2.Value = #4/30/2047#
        F.BtnExecute.PerformClick()
        ' After the name the columns read FREE, SUBSIDY, PAID and total. The frame has one FREE
        ' and two PAID rows, total 3, with the cancelled PAID row not counted; Grand Total 2|2|4|8
        ' adds the three sections.
        Assert.Equal({"Fitted Report :||||", "O3 FIT|0|1|0|1", "Total:|0|1|0|1", "||||", "Frame Report :||||", "O3 FR|1|0|2|3", "Total:|1|0|2|3", "||||",
                      "Glass Report :||||", "O3 GL|1|1|2|4", "Total:|1|1|2|4", "Grand Total:|2|2|4|8"}, Lines(F.DGVReport, 0, 1, 2, 3, 4))
        Pick(F.Cmb_Item, "FRAME")
        F.BtnExecute.PerformClick()
        ' With FRAME picked only the frame section is built, and its grand total equals the
        ' section's.
        Assert.Equal({"Frame Report :||||", "O3 FR|1|0|2|3", "Total:|1|0|2|3", "Grand Total:|1|0|2|3"}, Lines(F.DGVReport, 0, 1, 2, 3, 4))
        F.Close()
    End Sub

    <Fact>
    Public Sub CashReportSplitsTheShopsTakingsAndEachOperatorsCollection()
        Shop("O3 CASH")
        Exec(ConOptical, "DELETE FROM OPERATOR_MASTER WHERE OPERATOR_CODE IN ('94711','94712') INSERT INTO OPERATOR_MASTER(OPERATOR_CODE,OPERATOR_NAME,PASSWORD,ACTIVE,GROUP_CODE) VALUES('94711','O3 ANU','pw','Y','O'),('94712','O3 BALA','pw','Y','O')")
        Exec(ConOptical, "DELETE FROM REFUND_DB WHERE SHOP_NAME='O3 CASH' INSERT INTO REFUND_DB(SHOP_NAME,ACTUAL_AMOUNT,ORDER_DATE,ORDER_NO,REFUND_DATE) VALUES('O3 CASH',500,'2047-05-02',94702,'2047-05-04')")
        ' The first order was delivered with 300 prepaid and 880 paid at delivery, 180 of its 1180
        ' being tax. The second was refunded after 500 prepaid, and the third is still open with
        ' 200 prepaid.
        Orders("O3 CASH", "ORDER_DATE,ORDER_NO,DELIVERY_DATE,OD,ACTUAL_AMOUNT,TAX_AMOUNT,PREPAID_AMOUNT,D_BALANCE,O_USERCODE,D_USERCODE",
               "'2047-05-01',94701,'2047-05-03','DELIVERY',1180,180,300,880,'94711','94712'", "'2047-05-02',94702,'2047-05-03','REFUND',500,0,500,0,'94711',NULL",
               "'2047-05-05',94703,NULL,'ORDER',700,0,200,0,'94711',NULL")
        Dim F As OpticalCashReport = Open("TSMCashReport")
        Pick(F.CmbOpticalShopName, "O3 CASH")
        F.DTP1.Value = #5/1/2047# : F.DTP2.Value = #5/31/2047#
        F.BtnExecute.PerformClick()
        ' The 1680 collected is 300+500 prepaid plus 880 at delivery; it is 1500 without the 180
        ' tax and 1180 after the 500 refund. The open order's 200 is kept apart. Per operator, the
        ' booking one has 800 with the refund set against it, and the delivering one has 880.
        Assert.Equal({"O3 CASH|1500|180|1680|500|1180|200", "Total Amount:|1500|180|1680|500|1180|200", "||||||", "Operator Name|||Total|Refund|Net Amount|",
                      "O3 ANU|||800|500|300|", "O3 BALA|||880|0|880|", "Total Amount:|||1680|500|1180|"}, Lines(F.DataGridView1, 0, 1, 2, 3, 4, 5, 6))
        F.Close()
    End Sub

    <Fact>
    Public Sub DonationReportListsTheDeliveriesWithAnAmount()
        Shop("O3 DONATION")
        Orders("O3 DONATION", "DELIVERY_DATE,OD,REC_NO,PATIENT_NAME,VILLEGE_POST,TALUK,DISTRICT,STATE,ACTUAL_AMOUNT", "'2047-06-02','DELIVERY',7,'O3 B','V2','T2','D2','S2',50",
               "'2047-06-01','DELIVERY',6,'O3 A','V1','T1','D1','S1',120", "'2047-06-03','DELIVERY',8,'O3 C','V3','T3','D3','S3',0", "'2047-06-03','ORDER',9,'O3 D','V4','T4','D4','S4',90",
               "'2047-07-01','DELIVERY',10,'O3 E','V5','T5','D5','S5',40")
        Dim F As OpticalDonationReport = Open("TSMDetailedDonationReport")
        Pick(F.CmbShopName, "O3 DONATION")
        F.DTP1.Value = #6/1/2047# : F.DTP2.Value = #6/30/2047#
        F.BtnExecute.PerformClick()
        ' Only deliveries in the range with an amount above zero are listed, by REC_NO 6 then 7,
        ' although 7 was inserted first. The address parts are joined with commas.
        Assert.Equal({"6|O3 A|V1,T1,D1,S1", "7|O3 B|V2,T2,D2,S2"}, Lines(F.DataGridView1, 1, 2, 3))
        ' 170 is 120+50 over the 2 listed deliveries.
        Assert.Equal({"170", "2"}, {F.Label8.Text, F.Label7.Text})
        F.Close()
    End Sub

    <Fact>
    Public Sub RefractionVsBookedGivesEachTechniciansShareAndBookings()
        ' Technician and advice rows go to ConSNC, while shops and orders stay on ConOptical.
        Exec(ConSNC, "DELETE FROM OPTHALMIC_TECHNICIAN_MASTER WHERE OPTHALMIC_TECHNICIAN_CODE IN ('O3T1','O3T2') INSERT INTO OPTHALMIC_TECHNICIAN_MASTER(OPTHALMIC_TECHNICIAN_CODE,OPTHALMIC_TECHNICIAN_NAME) VALUES('O3T1','O3 TECH A'),('O3T2','O3 TECH B')")
        Exec(ConSNC, "DELETE FROM PATIENT_ADVICE_DETAIL WHERE MR_NO LIKE 'O3-R%' INSERT INTO PATIENT_ADVICE_DETAIL(MR_NO,SL_NO,ADVICE_DATE) VALUES" &
             "('O3-R1',947031,'2047-07-02'),('O3-R2',947032,'2047-07-03'),('O3-R3',947033,'2047-07-04'),('O3-R4',947034,'2047-07-05'),('O3-R4',947035,'2047-08-05'),('O3-R5',947036,'2047-08-05')")
        ' Inside the range, technician A advised R1, R2 and R3 and B advised R4; the later R4
        ' advice by A and R5 by B fall after it.
        Exec(ConSNC, "DELETE FROM GLASS_PRESCRIPTION_NO WHERE MR_NO LIKE 'O3-R%' INSERT INTO GLASS_PRESCRIPTION_NO(MR_NO,SL_NO,OPTH_TECH_CODE) VALUES" &
             "('O3-R1',947031,'O3T1'),('O3-R2',947032,'O3T1'),('O3-R3',947033,'O3T1'),('O3-R4',947034,'O3T2'),('O3-R4',947035,'O3T1'),('O3-R5',947036,'O3T2')")
        Shop("O3 REFRACTION")
        Orders("O3 REFRACTION", "REG_NO,ORDER_DATE,OD", "'O3-R1','2047-07-02','ORDER'", "'O3-R4','2047-07-09','DELIVERY'", "'O3-R5','2047-08-05','ORDER'")
        Dim F As RefractionVsBooked = Open("RefractionVsBookedToolStripMenuItem")
        F.DTP1.Value = #7/1/2047# : F.DTP2.Value = #7/31/2047#
        F.BtnExecute.PerformClick()
        ' Four were advised: A 3 = 75 %, B 1 = 25 %. Two of the 4 were booked, 50 %: A 1 of 3 =
        ' 33.33 through R1, and B 1 of 1 = 100 through R4, booked a week after its advice. R5's
        ' booking lies after the range.
        Assert.Equal({"---Grand Total|4|100|2|50", "O3 TECH A|3|75|1|33.33", "O3 TECH B|1|25|1|100"}, Lines(F.DataGridView1, 0, 1, 2, 3, 4))
        F.Close()
    End Sub

    <Fact>
    Public Sub SalesManwiseReportGivesEachSalesmansDispensesAndRefusals()
        Shop("O3 SALES")
        Exec(ConOptical, "DELETE FROM SALESMAN_MASTER WHERE CODE IN ('94701','94702','94703') INSERT INTO SALESMAN_MASTER(CODE,SALESMAN_NAME,ACTIVE) VALUES('94701','O3 SALES A','Y'),('94702','O3 SALES B','Y'),('94703','O3 SALES C','Y')")
        ' Salesman A has an order of 100 and a delivery of 50, B a delivery of 150 and a cancel of
        ' 70, and C no orders.
        Orders("O3 SALES", "ORDER_DATE,OD,SALESMAN_CODE,ACTUAL_AMOUNT", "'2047-08-02','ORDER','94701',100", "'2047-08-03','DELIVERY','94701',50", "'2047-08-03','DELIVERY','94702',150", "'2047-08-04','CANCEL','94702',70")
        ' The feedback gives B one refusal with MONEY true, and C one with MONEY and TIME true.
        Exec(ConOptical, "DELETE FROM FEEDBACK WHERE OPTICAL_SHOP='O3 SALES' INSERT INTO FEEDBACK(OPTICAL_SHOP,PATIENT_NAME,DATE,SALESMAN_CODE,MONEY,TIME,QUALITY,COSTLY,OTHER) VALUES" &
             "('O3 SALES','O3 X','2047-08-05','94702','True','False','False','False','False'),('O3 SALES','O3 Y','2047-08-06','94703','True','True','False','False','False')")
        Dim F As SalesManwiseReport = Open("TSMISalesManwiseReport")
        Pick(F.CmbOpticalShop, "O3 SALES") : Pick(F.CmbPatientType, "--ALL--") : Pick(F.CmbSalesMan, "--ALL--")
        F.DTP1.Value = #8/1/2047# : F.DTP2.Value = #8/31/2047#
        F.BtnSubmit.PerformClick()
        ' A has 2 of the 3 counted orders = 66.67 % for 150, B has 1 for 150 with the cancel left
        ' out, and C has none; each refusal is 1 of 2 = 50 %. Column index 4 is skipped, and .00
        ' before a bar is dropped so that amounts compare as whole numbers.
        Assert.Equal({"O3 SALES A|2|66.67 %|150|0|0 %", "O3 SALES B|1|33.33 %|150|1|50 %", "O3 SALES C|0|0 %|0|1|50 %", "TOTAL:|3||300|2|"},
                     Lines(F.DataGridView1, 0, 1, 2, 3, 5, 6).Select(Function(L) L.Replace(".00|", "|")).ToArray)
        F.BtnBack.PerformClick()
        F.RdbNotWilling.Checked = True
        F.BtnSubmit.PerformClick()
        ' In the refusals view the columns read as count of true reasons, then MONEY, then TIME: B
        ' 1, 1, 0 and C 2, 1, 1.
        Assert.Equal({"O3 SALES B|1|1|0", "O3 SALES C|2|1|1", "TOTAL:|3|2|1"}, Lines(F.DataGridView1, 0, 1, 3, 5))
        F.Close()
    End Sub

    <Fact>
    Public Sub SpectacleDeliveryAnalysisSplitsTheBookingsByDaysToDelivery()
        Shop("O3 SPECT")
        Orders("O3 SPECT", "ORDER_DATE,DELIVERY_DATE,OD,FITTED", "'2047-09-01',NULL,'ORDER','No'", "'2047-09-02','2047-09-02','DELIVERY','No'", "'2047-09-03','2047-09-05','DELIVERY','Yes'",
               "'2047-09-04','2047-09-06','DELIVERY','No'", "'2047-09-04',NULL,'CANCEL','No'")
        Dim F As SpectacleDeliveryAnalysis = Open("TSMSpectacleDeliveryAnalysis")
        Pick(F.CmbShopName, "O3 SPECT") : Pick(F.CmbArticleType, "--- ALL ---")
        F.DTP1.Value = #9/1/2047# : F.DTP2.Value = #9/30/2047#
        F.BtnExecute.PerformClick()
        ' The cancel is not counted. Of 4 bookings, 3 were delivered, 75 %: one is still on order,
        ' one was delivered the day it was booked, and two were delivered two days later, giving
        ' 25, 25 and 50 %.
        Assert.Equal({"O3 SPECT|Total order Booking: 4|3|75 %", "|Order in Booking|1|25 %", "|Delivery at booking days|1|25 %", "|Delivery After 2 days|2|50 %", "|Grand total booking: 4|3|75"},
                     Lines(F.DataGridView1, 0, 1, 2, 3))
        Pick(F.CmbArticleType, "Fitted")
        F.BtnExecute.PerformClick()
        ' Fitted keeps only the one row with FITTED Yes, delivered two days after booking.
        Assert.Equal({"O3 SPECT|Total order Booking: 1|1|100 %", "|Delivery After 2 days|1|100 %", "|Grand total booking: 1|1|100"}, Lines(F.DataGridView1, 0, 1, 2, 3))
        F.Close()
    End Sub

    <Fact>
    Public Sub TimewiseReportCountsBookingsAndDeliveriesByTheHour()
        Shop("O3 TIME")
        Orders("O3 TIME", "ORDER_DATE,ORDER_TIME,DELIVERY_DATE,DELIVERY_TIME,OD", "'2047-10-05','2047-10-05 09:15',NULL,NULL,'ORDER'",
               "'2047-10-05','2047-10-05 09:40','2047-10-06','2047-10-06 14:10','DELIVERY'", "'2047-10-06','2047-10-06 10:05','2047-10-07','2047-10-07 14:30','DELIVERY'",
               "'2047-10-06','2047-10-06 10:20','2047-11-20','2047-11-20 16:00','DELIVERY'", "'2047-11-06','2047-11-06 11:20',NULL,NULL,'ORDER'")
        Dim F As TimewiseOpticalBookingDeliveryReport = Open("TSMTimewiseOpticalBookingDeliveryReport")
        Pick(F.CmbShopName, "O3 TIME")
        F.DTP1.Value = #10/1/2047# : F.DTP2.Value = #10/31/2047#
        F.DTPDeliveryFrom.Value = #10/1/2047# : F.DTPDeliveryTo.Value = #10/31/2047#
        F.BtnExecute.PerformClick()
        ' Bookings are counted by ORDER_TIME hour and deliveries by DELIVERY_TIME hour, each
        ' within its own range. That gives two bookings each in the 9 and 10 AM bands and two
        ' deliveries in the 2 PM band, with the later delivery and booking left out; the one order
        ' of the range still open is waiting.
        Assert.Equal({"O3 TIME|9 AM  >= To < 10 AM |2|0", "|10 AM  >= To < 11 AM |2|0", "|2 PM  >= To < 3 PM |0|2", "|Sub Total :|4|2", "|waiting for Delivery: 1||"},
                     Lines(F.DataGridView1, 0, 1, 2, 3))
        F.Close()
    End Sub

    <Fact>
    Public Sub OpticalSellReportTakesATypeWithAnApostropheInEachSection()
        Shop("O3 SELL2")
        ' The last fitted type and the first frame type have the same name.
        Orders("O3 SELL2", "ORDER_DATE,OD,REMARK,FRAME_TYPE,FITTED_TYPE,GLASS_TYPE", "'2047-04-10','ORDER','PAID','NULL','O3 RAM''S','NULL'", "'2047-04-11','ORDER','FREE','O3 RAM''S','NULL','NULL'")
        Dim F As Monthly_Optical_PatientDetail = Open("OpticalSellReportToolStripMenuItem")
        Pick(F.Cmb_ShopName, "O3 SELL2") : Pick(F.Cmb_Item, "--- ALL ---")
        F.DTP1.Value = #4/1/2047# : F.DTP2.Value = #4/30/2047#
        F.BtnExecute.PerformClick()
        ' The shared name appears in both sections, each counting only its own row: fitted the
        ' PAID one and frame the FREE one. The glass section lists no types, only a zero total.
        Assert.Equal({"Fitted Report :||||", "O3 RAM'S|0|0|1|1", "Total:|0|0|1|1", "||||", "Frame Report :||||", "O3 RAM'S|1|0|0|1", "Total:|1|0|0|1", "||||",
                      "Glass Report :||||", "Total:|0|0|0|0", "Grand Total:|1|0|1|2"}, Lines(F.DGVReport, 0, 1, 2, 3, 4))
        F.Close()
    End Sub

    <Fact>
    Public Sub StockReportShowsNoCountsForATypedUnknownItem()
        Shop("O3 STOCK2")
        Orders("O3 STOCK2", "ORDER_DATE,OD,REMARK,PATIENT_TYPE,FRAME_TYPE,FITTED_TYPE,ACTUAL_AMOUNT", "'2047-03-03','ORDER','PAID','OPD','NULL','NULL',80")
        Dim F As Monthaly_Stock_Report = Open("StockReportToolStripMenuItem")
        ' Typed rather than picked, so the item matches no article, and the PAID order must not be
        ' counted.
        Pick(F.Cmb_ShopName, "O3 STOCK2") : F.Cmb_Item.Text = "FRAMES"
        F.DTP1.Value = #3/1/2047# : F.DTP2.Value = #3/31/2047#
        Answering(DialogResult.OK, Sub() F.Btn_ShowReport.PerformClick())
        Assert.Equal({"0", "0", "0"}, {F.Lbl_paid.Text, F.Lbl_Total.Text, F.Lbl_Amount.Text})
        Assert.Empty(Lines(F.DataGridView1, 0))
        F.Close()
    End Sub

    <Fact>
    Public Sub SpectacleDeliveryAnalysisTakesAShopWithAnApostrophe()
        Shop("O3 RAM'S SPECT")
        Orders("O3 RAM'S SPECT", "ORDER_DATE,DELIVERY_DATE,OD,FITTED", "'2047-09-02','2047-09-02','DELIVERY','No'")
        Dim F As SpectacleDeliveryAnalysis = Open("TSMSpectacleDeliveryAnalysis")
        Pick(F.CmbShopName, "O3 RAM'S SPECT") : Pick(F.CmbArticleType, "--- ALL ---")
        F.DTP1.Value = #9/1/2047# : F.DTP2.Value = #9/30/2047#
        F.BtnExecute.PerformClick()
        ' Only the first line is checked, showing that the quoted shop name reached the filter and
        ' the count.
        Assert.Equal("O3 RAM'S SPECT|Total order Booking: 1|1|100 %", Lines(F.DataGridView1, 0, 1, 2, 3)(0))
        F.Close()
    End Sub

    <Fact>
    Public Sub TimewiseReportLabelsTheMidnightAndNoonHours()
        Shop("O3 NOON")
        Orders("O3 NOON", "ORDER_DATE,ORDER_TIME,DELIVERY_DATE,DELIVERY_TIME,OD", "'2047-10-05','2047-10-05 00:30',NULL,NULL,'ORDER'", "'2047-10-05','2047-10-05 12:10',NULL,NULL,'ORDER'")
        Dim F As TimewiseOpticalBookingDeliveryReport = Open("TSMTimewiseOpticalBookingDeliveryReport")
        Pick(F.CmbShopName, "O3 NOON")
        F.DTP1.Value = #10/1/2047# : F.DTP2.Value = #10/31/2047#
        F.DTPDeliveryFrom.Value = #10/1/2047# : F.DTPDeliveryTo.Value = #10/31/2047#
        F.BtnExecute.PerformClick()
        ' Hour 0 is labelled 12 AM and hour 12 is labelled 12 PM; neither booking has a delivery,
        ' so both are waiting.
        Assert.Equal({"O3 NOON|12 AM  >= To < 1 AM |1|0", "|12 PM  >= To < 1 PM |1|0", "|Sub Total :|2|0", "|waiting for Delivery: 2||"}, Lines(F.DataGridView1, 0, 1, 2, 3))
        F.Close()
    End Sub
End Class
