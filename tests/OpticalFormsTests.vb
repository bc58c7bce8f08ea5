' The forms of the optical shop module, each opened from OpticalMDI's menu, on rows each
' test inserts under shop and article names of its own (the database is reset per run, not per test).
Public Class OpticalFormsTests
    ''' <summary>
    ''' My.Forms hands out one default instance per form class, so every test here drives the same
    ''' OpticalMDI window and the children its menu opens inside it.
    ''' </summary>
    Private ReadOnly Forms As Global.ITDepartment.My.MyProject.MyForms = Global.ITDepartment.My.MyProject.Forms

    ''' <summary>Clicks the menu item of OpticalMDI (enabled, as a login with the right leaves it) and returns the child it opened.</summary>
    Private Function Open(ByVal item As String) As Form
        ' The MDI window is shown first so the menu handlers have a live parent to open their
        ' child forms in; Show on a window that is already visible leaves it as it is.
        Forms.OpticalMDI.Show()
        ' Designer-made WithEvents menu items are non-public instance properties of the form, so
        ' the item is fetched by its property name; a name that does not exist makes GetProperty
        ' return Nothing and the GetValue call then throws.
        Dim M As ToolStripMenuItem = GetType(OpticalMDI).GetProperty(item, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Forms.OpticalMDI)
        ' Both the item and the menu above it are switched on, since a disabled item ignores
        ' PerformClick; OwnerItem is taken to exist, so item must name an entry inside a
        ' drop-down.
        M.OwnerItem.Enabled = True : M.Enabled = True
        M.PerformClick()
        ' The opened form is found as the window's active MDI child, so this works for menu
        ' entries whose handler shows their form inside OpticalMDI.
        Return Forms.OpticalMDI.ActiveMdiChild
    End Function

    ''' <summary>The form's control of that name (Friend members are not reached by late binding).</summary>
    Private Function Ctl(ByVal F As Form, ByVal name As String) As Object
        ' Find with True searches nested containers too, so controls inside panels or group boxes
        ' are found. Indexing the first match throws when no control has the name, and the Object
        ' result lets callers set Value or call PerformClick by late binding.
        Return F.Controls.Find(name, True)(0)
    End Function

    ''' <summary>An active shop, and an operator allowed every shop as the logged-in user.</summary>
    Private Sub Shop(ByVal name As String)
        ' Deleting the shop first lets the same name be inserted again without a duplicate; both
        ' statements go in one batch, and the new shop belongs to owner T5 and is active.
        Exec(ConOptical, "DELETE FROM SHOP_MASTER WHERE SHOP_NAME='" & name & "' INSERT INTO SHOP_MASTER(SHOP_NAME,SHOP_OWNER,ACTIVE) VALUES('" & name & "','T5','Y')")
        ' The operator's earlier shop rows are removed, so T5 is left with the single ALL entry.
        Exec(ConOptical, "DELETE FROM OPERATOR_SHOP_SETTING WHERE OPERATOR_CODE='T5' INSERT INTO OPERATOR_SHOP_SETTING(OPERATOR_CODE,SHOP_NAME) VALUES('T5','ALL')")
        USERCODE = "T5"
    End Sub

    ''' <summary>
    ''' Inserts one order row with derived amounts: discount 0, actual amount equal to amount, 20
    ''' prepaid and the rest as balance, plus fixed glass 40, frame 60 and fitted 0. With amount 100
    ''' the row holds actual 100, prepaid 20 and balance 80. SER_NO_OP repeats the order number as
    ''' text.
    ''' </summary>
    Private Sub Order(ByVal shop As String, ByVal day As String, ByVal no As Integer, ByVal od As String, Optional ByVal type As String = "OPD", Optional ByVal remark As String = "PAID",
                      Optional ByVal amount As Integer = 100, Optional ByVal glass As String = "NULL", Optional ByVal frame As String = "NULL", Optional ByVal fitted As String = "NULL",
                      Optional ByVal regNo As String = "MR", Optional ByVal name As String = "T5 PATIENT")
        ' glass, frame and fitted are written inside quotes, so their default is the four-letter
        ' text NULL, not a database null; every argument is pasted into the SQL text, so values
        ' must not contain a quote.
        Exec(ConOptical, "INSERT INTO OPTICAL_SHOP(OPTICALSHOP,ORDER_DATE,ORDER_NO,OD,PATIENT_TYPE,REMARK,TOTAL_AMOUNT,DISCOUNT,ACTUAL_AMOUNT,PREPAID_AMOUNT,BALANCE_AMOUNT,GLASS_TYPE,GLASS_AMOUNT,FRAME_TYPE,FRAME_AMOUNT,FITTED_TYPE,FITTED_AMOUNT,REG_NO,SER_NO_OP,PATIENT_NAME) VALUES('" &
             shop & "','" & day & "'," & no & ",'" & od & "','" & type & "','" & remark & "'," & amount & ",0," & amount & ",20," & amount - 20 & ",'" & glass & "',40,'" & frame & "',60,'" & fitted & "',0,'" & regNo & "','" & no & "','" & name & "')")
    End Sub

    ''' <summary>Shows the report for March 2020 and one shop, and returns its rows as text, the total row last.</summary>
    Private Function Report(ByVal F As Form, ByVal shop As String, ParamArray cols() As String) As String()
        ' The range is fixed to the whole of March 2020, which is why the tests date rows in April
        ' or May when they want them left out.
        Ctl(F, "DTP1").Value = #3/1/2020# : Ctl(F, "DTP2").Value = #3/31/2020#
        Pick(Ctl(F, "CmbShop"), shop)
        ' The grid is filled by the form's own Show button once range and shop are set.
        Ctl(F, "BtnShow").PerformClick()
        Dim Grid As DataGridView = Ctl(F, "DataGridView1")
        ' Each grid row becomes its chosen cells joined by a bar, in the order the columns were
        ' named. An empty cell gives nothing between the bars, as in |150.00 for a total row, and
        ' a cell whose Value is Nothing would throw here.
        Return Grid.Rows.Cast(Of DataGridViewRow).Select(Function(R) String.Join("|", cols.Select(Function(C) R.Cells(C).Value.ToString))).ToArray
    End Function

    <Fact>
    Public Sub StockEntryMakesTheFirstBalanceThenAddsToIt()
        Shop("T5 STOCK")
        ' The article is added to the frame master before the form opens, so it can be picked
        ' under FRAME.
        Exec(ConOptical, "INSERT INTO FRAME_MASTER(FRAME_CODE,FRAME_NAME,FRAME_AMOUNT,ACTIVE) VALUES('951','T5 FRAME',100,'Y')")
        Dim F As StockEntry = Open("StockRecieveToolStripMenuItem")
        Pick(F.CmbShop, "T5 STOCK") : Pick(F.CmbItem, "FRAME") : Pick(F.CmbArticle, "T5 FRAME")
        F.DTP1.Value = #3/2/2020#
        F.NudQuantity.Value = 6
        ' The first receipt of 6 starts the shop's balance for this article; the second, of 4,
        ' must add to it rather than start another row.
        Answering(DialogResult.OK, Sub() F.BtnSave.PerformClick())
        F.NudQuantity.Value = 4
        Answering(DialogResult.OK, Sub() F.BtnSave.PerformClick())
        ' One STOCK_STATUS row carries the running total: 6 + 4 = 10.
        Assert.Equal(10, CInt(Scalar(ConOptical, "SELECT BALANCE FROM STOCK_STATUS WHERE SHOP_NAME='T5 STOCK' AND ITEM_NAME='FRAME' AND ARTICLE_NAME='T5 FRAME'")))
        ' Each receipt leaves a ledger row with the balance before it, the balance after it and
        ' the quantity stored: 0 to 6 storing 6, then 6 to 10 storing 4. Both are dated 2 March,
        ' with no issue date and operator T5.
        Assert.Equal(2, CInt(Scalar(ConOptical, "SELECT COUNT(*) FROM STOCK_LEDGER WHERE SHOP_NAME='T5 STOCK' AND STORE_DATE='2020-03-02' AND ISSUE_DATE IS NULL AND USERCODE='T5' AND " &
                                           "((BALANCE=0 AND TOTAL_BALANCE=6 AND STORE=6) OR (BALANCE=6 AND TOTAL_BALANCE=10 AND STORE=4))")))
        ' The form's grid shows the updated balance in its first row after the second save.
        Assert.Equal(10, CInt(F.DataGridView1.Rows(0).Cells("BALANCE").Value))
        F.Close()
    End Sub

    <Fact>
    Public Sub DamageEntryTakesOnlyWhatTheShopHolds()
        Shop("T5 DAMAGE")
        ' The shop starts holding 5 standard fittings, with no stock entry made through a form.
        Exec(ConOptical, "INSERT INTO STOCK_STATUS(SHOP_NAME,ITEM_NAME,ARTICLE_NAME,BALANCE) VALUES('T5 DAMAGE','FITTED','STANDARD',5)")
        Dim F As DamageEntry = Open("DamageItemEntryToolStripMenuItem")
        Pick(F.CmbShop, "T5 DAMAGE") : Pick(F.CmbItem, "FITTED") : Pick(F.CmbArticle, "STANDARD")
        F.NudQuantity.Value = 2
        ' Damaging 2 of the 5 is accepted and leaves 3.
        Answering(DialogResult.OK, Sub() F.BtnSave.PerformClick())
        F.NudQuantity.Value = 4
        ' 4 is more than the 3 left, so this save is turned down and writes nothing.
        Answering(DialogResult.OK, Sub() F.BtnSave.PerformClick())
        ' Only the first entry counts: balance 5 - 2 = 3 and a damage total of 2.
        Assert.Equal(3, CInt(Scalar(ConOptical, "SELECT BALANCE FROM STOCK_STATUS WHERE SHOP_NAME='T5 DAMAGE'")))
        Assert.Equal(2, CInt(Scalar(ConOptical, "SELECT SUM(QUANTITY) FROM DAMAGE_ITEM_DB WHERE SHOP_NAME='T5 DAMAGE' AND ITEM='FITTED' AND ARTICLE_NAME='STANDARD'")))
        ' The grid lists only the one accepted damage row.
        Assert.Equal(1, F.DataGridView1.Rows.Count)
        F.Close()
    End Sub

    <Fact>
    Public Sub FeedbackEntryTakesThePatientFromTheHospitalAndSavesTheReasons()
        Shop("T5 FEEDBACK")
        ' The salesman lives in the optical database, while the district and the registered
        ' patient sit in the hospital database behind ConSNC; the patient's DISTRICT holds the
        ' code T51, not the name.
        Exec(ConOptical, "INSERT INTO SALESMAN_MASTER(CODE,SALESMAN_NAME,ACTIVE) VALUES('51','T5 SALESMAN','Y')")
        Exec(ConSNC, "INSERT INTO DISTRICT_MASTER(DISTRICT_CODE,DISTRICT_NAME) VALUES('T51','T5 DISTRICT')")
        Exec(ConSNC, "INSERT INTO PATIENT_REGISTRATION_MASTER(MR_NO,PATIENT_NAME,DATE_OF_BIRTH,SEX,DOOR,DISTRICT) VALUES('T5-1','T5 ASHA','1980-06-01','F','T5 VILLAGE','T51')")
        Dim F As FeedbackEntry = Open("FeedbaToolStripMenuItem")
        Pick(F.CmbShop, "T5 FEEDBACK") : Pick(F.CmbPatientType, "OPD") : Pick(F.CmbSalesMan, "T5 SALESMAN")
        F.TxtRegNo.Text = "T5-1"
        ' OnKeyPress is protected, so it is called by reflection with character 13, the Enter key,
        ' to make the registration box react as if the number had been typed.
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.TxtRegNo, {New KeyPressEventArgs(ChrW(13))})
        ' The expected age is the current year minus 1980, and the district comes back as its
        ' name, not the code T51.
        Assert.Equal({"T5 ASHA", CStr(Date.Today.Year - 1980), "T5 DISTRICT"}, {F.TxtName.Text, F.TxtAge.Text, F.TxtDistrict.Text})
        F.ChkMoney.Checked = True : F.ChkOther.Checked = True : F.TxtReason.Text = "Will come later"
        Answering(DialogResult.OK, Sub() F.BtnSave.PerformClick())
        ' The feedback row stores the salesman by code 51 and each tick box as the text True or
        ' False: money and other ticked, time not.
        Assert.Equal("T5 ASHA|51|True|False|True|Will come later", Scalar(ConOptical, "SELECT PATIENT_NAME+'|'+SALESMAN_CODE+'|'+MONEY+'|'+TIME+'|'+OTHER+'|'+REASON FROM FEEDBACK WHERE REG_NO='T5-1'"))
        F.Close()
    End Sub

    <Theory>
    <InlineData("ShopMasterToolStripMenuItem", "SHOP_MASTER", "SHOP_NAME")>
    <InlineData("PatientTypeMasterToolStripMenuItem", "PTS_MASTER", "PTS_TYPE")>
    <InlineData("TSMISalesManMaster", "SALESMAN_MASTER", "SALESMAN_NAME")>
    <InlineData("RemarkMasterToolStripMenuItem", "REMARK_MASTER", "REMARK_TYPE")>
    <InlineData("GlassMasterToolStripMenuItem1", "GRADE_MASTER", "GRADE_TYPE")>
    <InlineData("AuthorityMasterToolStripMenuItem", "AUTHORITY_MASTER", "AUTHOR_NAME")>
    <InlineData("AxisMasterToolStripMenuItem", "AXIS_MASTER", "AXIS")>
    <InlineData("VisionMasterToolStripMenuItem", "VISION_MASTER", "VISION")>
    <InlineData("OrderCancelReasonMasterToolStripMenuItem", "CANCEL_REASON_MASTER", "REASON")>
    <InlineData("CompanyTitleMasterToolStripMenuItem", "COMPANY_MASTER", "COMPANY_NAME")>
    <InlineData("ItemTypeMasterToolStripMenuItem", "ITEM_MASTER", "ITEM_NAME")>
    Public Sub MasterAddsTheTypedRowAndListsIt(ByVal item As String, ByVal table As String, ByVal key As String)
        ' Each case opens a different master form; all share the control names TxtName, BtnAdd and
        ' DataGridView1.
        Dim F As Form = Open(item)
        ' The typed name is T5 plus the table's first three letters, e.g. SHOP_MASTER gives T5 SHO
        ' and AXIS_MASTER gives T5 AXI.
        Ctl(F, "TxtName").Text = "T5 " & table.Substring(0, 3)
        Ctl(F, "BtnAdd").PerformClick()
        ' Exactly one row must hold the name in the table's key column, so one click adds one row.
        Assert.Equal(1, CInt(Scalar(ConOptical, "SELECT COUNT(*) FROM " & table & " WHERE " & key & "='T5 " & table.Substring(0, 3) & "'")))
        Dim Grid As DataGridView = Ctl(F, "DataGridView1")
        ' The grid is read by the same column name as the table's key, so the list must show that
        ' column under that name.
        Assert.Contains(Grid.Rows.Cast(Of DataGridViewRow), Function(R) R.Cells(key).Value.ToString = "T5 " & table.Substring(0, 3))
        F.Close()
    End Sub

    <Fact>
    Public Sub ShopNameMasterRenamesTheClickedShopAndRefusesATakenName()
        ' Two shops of owner T5: one to rename and one whose name is already in use.
        Shop("T5 OLD") : Shop("T5 TAKEN")
        Dim F As ShopNameMaster = Open("ShopMasterToolStripMenuItem")
        ' Clicking the row loads the old shop into the edit boxes for the update.
        ClickRow(F.DataGridView1, "SHOP_NAME", "T5 OLD")
        F.TxtName.Text = "T5 TAKEN"
        ' Renaming to the taken name is refused, and the message that says so is answered OK.
        Answering(DialogResult.OK, Sub() F.BtnUpdate.PerformClick())
        F.TxtName.Text = "T5 NEW" : F.TxtExtra.Text = "NEW OWNER"
        ' The second update goes to a free name and also changes the owner.
        F.BtnUpdate.PerformClick()
        ' Expected: the new name holds the new owner, the taken shop still has owner T5, and the
        ' old name is gone, which COALESCE turns into an empty last part.
        Assert.Equal("NEW OWNER|T5|", Scalar(ConOptical, "SELECT (SELECT SHOP_OWNER FROM SHOP_MASTER WHERE SHOP_NAME='T5 NEW')+'|'+(SELECT SHOP_OWNER FROM SHOP_MASTER WHERE SHOP_NAME='T5 TAKEN')+'|'+COALESCE((SELECT SHOP_OWNER FROM SHOP_MASTER WHERE SHOP_NAME='T5 OLD'),'')"))
        F.Close()
    End Sub

    <Fact>
    Public Sub SalesManMasterGivesTheNextCodeAndUpdatesByCode()
        ' A salesman with code 540 and the same name exists before the form opens, so the added
        ' one must get a higher code.
        Exec(ConOptical, "INSERT INTO SALESMAN_MASTER(CODE,SALESMAN_NAME,ACTIVE) VALUES('540','T5 RAM','Y')")
        Dim F As SalesManMaster = Open("TSMISalesManMaster")
        F.TxtName.Text = "T5 RAM"
        F.BtnAdd.PerformClick()
        ' The largest code with that name is the one just added, since it must be above 540.
        Dim Code As String = Scalar(ConOptical, "SELECT MAX(CODE) FROM SALESMAN_MASTER WHERE SALESMAN_NAME='T5 RAM'")
        Assert.True(CInt(Code) > 540)
        ClickRow(F.DataGridView1, "CODE", Code)
        F.TxtName.Text = "T5 SHYAM" : Pick(F.CmbActive, "N")
        ' The update is keyed by the code of the clicked row, so the other salesman of the same
        ' name keeps his name and status.
        F.BtnUpdate.PerformClick()
        Assert.Equal("T5 RAM|Y", Scalar(ConOptical, "SELECT SALESMAN_NAME+'|'+ACTIVE FROM SALESMAN_MASTER WHERE CODE='540'"))
        Assert.Equal("T5 SHYAM|N", Scalar(ConOptical, "SELECT SALESMAN_NAME+'|'+ACTIVE FROM SALESMAN_MASTER WHERE CODE='" & Code & "'"))
        F.Close()
    End Sub

    <Fact>
    Public Sub DispenseReportListsTheBookedOrdersOfTheShopWithTotals()
        Shop("T5 DISPENSE")
        ' Four orders: one booked and one delivered in March, one cancelled in March, and one
        ' booked in April, outside the report's range.
        Order("T5 DISPENSE", "2020-03-05", 1, "ORDER", amount:=100)
        Order("T5 DISPENSE", "2020-03-06", 2, "DELIVERY", "FOLLOW_UP", amount:=50)
        Order("T5 DISPENSE", "2020-03-07", 3, "CANCEL", amount:=70)
        Order("T5 DISPENSE", "2020-04-01", 4, "ORDER", amount:=80)
        Dim F As DispenseReport = Open("ToolStripMenuItem1")
        Pick(F.CmbPatientType, "--- ALL ---")
        ' Only orders 1 and 2 show; the total row adds their actual amounts, 100 + 50 = 150.
        Assert.Equal({"1|100.00", "2|50.00", "|150.00"}, Report(F, "T5 DISPENSE", "ORDER_NO", "ACTUAL_AMOUNT"))
        ' The total row's patient-name cell carries the count of listed orders.
        Assert.Equal("TOTAL : 2", F.DataGridView1.Rows(2).Cells("PATIENT_NAME").Value)
        ' Filtering by patient type leaves order 2, the only FOLLOW_UP order.
        Pick(F.CmbPatientType, "FOLLOW_UP")
        Assert.Equal({"2|50.00", "|50.00"}, Report(F, "T5 DISPENSE", "ORDER_NO", "ACTUAL_AMOUNT"))
        F.Close()
    End Sub

    <Fact>
    Public Sub ItemwiseDispenseReportCountsEachArticle()
        Shop("T5 ITEMWISE")
        ' Each order uses glass, priced 40 by the helper, and order 2 also a frame at 60; the
        ' refunded order 3 should not count.
        Order("T5 ITEMWISE", "2020-03-05", 1, "ORDER", glass:="T5 GLASS")
        Order("T5 ITEMWISE", "2020-03-05", 2, "DELIVERY", glass:="T5 GLASS", frame:="T5 FRAME")
        Order("T5 ITEMWISE", "2020-03-05", 3, "REFUND", glass:="T5 GLASS")
        Dim F As ItemwiseDispenseReport = Open("TSMItemwiseDispenseReport")
        ' Glass counts orders 1 and 2, 2 x 40 = 80; the frame counts once at 60; the total row
        ' adds 3 articles and 140. The fitted type left as the text NULL does not appear as an
        ' article.
        Assert.Equal({"FRAME|T5 FRAME|1|60.00", "GLASS|T5 GLASS|2|80.00", "|TOTAL|3|140.00"}, Report(F, "T5 ITEMWISE", "ITEM", "ARTICLE", "QUANTITY", "AMOUNT"))
        ' Choosing FRAME drops the glass line, and the totals follow.
        Pick(F.CmbItem, "FRAME")
        Assert.Equal({"FRAME|T5 FRAME|1|60.00", "|TOTAL|1|60.00"}, Report(F, "T5 ITEMWISE", "ITEM", "ARTICLE", "QUANTITY", "AMOUNT"))
        F.Close()
    End Sub

    <Fact>
    Public Sub DispenseAnalysisSplitsEachPatientTypeByRemark()
        Shop("T5 ANALYSIS")
        ' OPD gets two paid orders of 100 and one free order of 0; FOLLOW_UP gets one subsidy
        ' order of 50.
        Order("T5 ANALYSIS", "2020-03-05", 1, "ORDER", "OPD", "PAID", 100)
        Order("T5 ANALYSIS", "2020-03-05", 2, "ORDER", "OPD", "PAID", 100)
        Order("T5 ANALYSIS", "2020-03-05", 3, "DELIVERY", "OPD", "FREE", 0)
        Order("T5 ANALYSIS", "2020-03-05", 4, "DELIVERY", "FOLLOW_UP", "SUBSIDY", 50)
        Dim F As DispenseAnalysis = Open("TSMDispenseAnalysisReport")
        ' Each type's row counts its orders and splits them by remark. The percentage is the share
        ' of all 4 orders, 1/4 = 25 % and 3/4 = 75 %, not of the 250 in amount, and the total row
        ' leaves it blank.
        Assert.Equal({"FOLLOW_UP|1|0|0|1|50.00|25 %", "OPD|3|2|1|0|200.00|75 %", "TOTAL|4|2|1|1|250.00|"},
                     Report(F, "T5 ANALYSIS", "PATIENT_TYPE", "TOTAL", "PAID", "FREE", "SUBSIDY", "AMOUNT", "%"))
        F.Close()
    End Sub

    <Fact>
    Public Sub RefundReportListsTheRefundsOfTheRange()
        Shop("T5 REFUND")
        ' Two refunds in March and one in April; each refunded 90 of a total of 100 after a
        ' discount of 10, entered by operator code 1.
        For Each R In {"1,'2020-03-10'", "2,'2020-03-11'", "3,'2020-04-01'"}
            Exec(ConOptical, "INSERT INTO REFUND_DB(SHOP_NAME,PATIENT_NAME,TOTAL_AMOUNT,DISCOUNT,PREPAID_AMOUNT,ACTUAL_AMOUNT,ORDER_NO,REFUND_DATE,REASON,OPERATOR_CODE) VALUES('T5 REFUND','T5 PATIENT',100,10,40,90," & R & ",'LATE','1')")
        Next
        Dim F As RefundReport = Open("TSMRefundReport")
        ' The April refund is out of range, so the total is 90 + 90 = 180, and operator code 1 is
        ' shown by its name.
        Assert.Equal({"1|90.00|OMSADMIN", "2|90.00|OMSADMIN", "|180.00|"}, Report(F, "T5 REFUND", "ORDER_NO", "ACTUAL_AMOUNT", "OPERATOR_NAME"))
        F.Close()
    End Sub

    <Fact>
    Public Sub FeedbackReportCountsEachReason()
        Shop("T5 FBREPORT")
        ' Two feedbacks in March and one in May with every box True; the May row falls outside the
        ' range.
        Exec(ConOptical, "INSERT INTO FEEDBACK(OPTICAL_SHOP,PATIENT_NAME,DATE,MONEY,TIME,QUALITY,COSTLY,OTHER) VALUES('T5 FBREPORT','T5 A','2020-03-03','True','False','False','True','False')," &
             "('T5 FBREPORT','T5 B','2020-03-04','True','True','False','False','False'),('T5 FBREPORT','T5 C','2020-05-04','True','True','True','True','True')")
        Dim F As FEEDBACK_REPORT = Open("FeedbackReportToolStripMenuItem")
        ' The total row counts True answers per column: money for both patients, time only for B.
        Assert.Equal({"T5 A|True|False", "T5 B|True|True", "TOTAL : 2|2|1"}, Report(F, "T5 FBREPORT", "PATIENT_NAME", "MONEY", "TIME"))
        F.Close()
    End Sub

    <Fact>
    Public Sub UndeliveredAmountReportListsOpenOrdersWithTheirBalance()
        Shop("T5 UNDELIVERED")
        ' Order 2 is delivered and must not show; orders 1 and 3 remain open.
        Order("T5 UNDELIVERED", "2020-03-05", 1, "ORDER", amount:=100)
        Order("T5 UNDELIVERED", "2020-03-05", 2, "DELIVERY", amount:=100)
        Order("T5 UNDELIVERED", "2020-03-06", 3, "ORDER", amount:=50)
        Dim F As UndeliveredAmountReport = Open("TSMUndeliveredSpectacleDetail")
        ' Prepaid is 20 on each order, and the balance is amount minus 20, so 80 and 30, totalling
        ' 40 prepaid and 110 due.
        Assert.Equal({"1|20.00|80.00", "3|20.00|30.00", "|40.00|110.00"}, Report(F, "T5 UNDELIVERED", "ORDER_NO", "PREPAID_AMOUNT", "BALANCE_AMOUNT"))
        F.Close()
    End Sub

    <Fact>
    Public Sub ReturnStockReportListsRefundsAndCancelsThatGaveStockBack()
        Shop("T5 RETURN")
        ' Refund A gave a frame back; refund B has neither a frame nor a fitting, only the text
        ' NULL, and is expected to stay off the list.
        Exec(ConOptical, "INSERT INTO REFUND_DB(SHOP_NAME,PATIENT_NAME,FRAME_TYPE,FITTED_TYPE,ORDER_NO,REFUND_DATE) VALUES('T5 RETURN','T5 A','T5 FRAME','NULL',1,'2020-03-10'),('T5 RETURN','T5 B','NULL','NULL',2,'2020-03-10')")
        ' Order 3 is a cancelled order with a standard fitting, and CANCEL_MASTER dates its
        ' cancellation inside March.
        Order("T5 RETURN", "2020-03-01", 3, "CANCEL", fitted:="STANDARD", name:="T5 C")
        Exec(ConOptical, "INSERT INTO CANCEL_MASTER(CANCEL_DATE,ORDER_DATE,ORDER_NO) VALUES('2020-03-12','2020-03-01',3)")
        Dim F As ReturnStockReport = Open("ReturnStockReportMenuItem")
        ' Refunds are listed before cancels, and the total row counts the two listed rows.
        Assert.Equal({"REFUND|T5 A|T5 FRAME", "CANCEL|T5 C|NULL", "|TOTAL : 2|"}, Report(F, "T5 RETURN", "STATUS", "PATIENT_NAME", "FRAME_TYPE"))
        F.Close()
    End Sub

    <Fact>
    Public Sub StockReportListsReceiptsIssuesAndDamage()
        Shop("T5 STOCKREPORT")
        ' The ledger has a receipt of 5 and a later issue row whose STORE is 0 and whose balance
        ' falls from 5 to 4.
        Exec(ConOptical, "INSERT INTO STOCK_LEDGER(SHOP_NAME,ITEM_NAME,ARTICLE_NAME,STORE_DATE,ISSUE_DATE,BALANCE,TOTAL_BALANCE,STORE,ORDER_NO) VALUES" &
             "('T5 STOCKREPORT','FRAME','T5 FRAME','2020-03-02',NULL,0,5,5,NULL),('T5 STOCKREPORT','FRAME','T5 FRAME',NULL,'2020-03-03',5,4,0,7)")
        Exec(ConOptical, "INSERT INTO DAMAGE_ITEM_DB(SHOP_NAME,ITEM,ARTICLE_NAME,QUANTITY,DATE) VALUES('T5 STOCKREPORT','FRAME','T5 FRAME',1,'2020-03-04')")
        Dim F As StockReport = Open("DetailedStockReportToolStripMenuItem")
        Pick(F.CmbItem, "FRAME")
        ' Receipt, issue and damage each give a row of their own, with 1 shown as the issue
        ' quantity, and the total row sums each column.
        Assert.Equal({"T5 FRAME|5|0|0", "T5 FRAME|0|1|0", "T5 FRAME|0|0|1", "TOTAL|5|1|1"}, Report(F, "T5 STOCKREPORT", "ARTICLE_NAME", "RECEIVE", "ISSUE", "DAMAGE"))
        F.Close()
    End Sub

    <Fact>
    Public Sub SearchNotEntryFindsOnlyOrdersWithoutRegistration()
        Shop("T5 SEARCH")
        ' Orders 1 and 3 have an empty registration number; order 2 is registered.
        Order("T5 SEARCH", "2020-03-05", 1, "ORDER", regNo:="", name:="T5 RAVI")
        Order("T5 SEARCH", "2020-03-05", 2, "ORDER", regNo:="T5-9", name:="T5 RAVINDRA")
        Order("T5 SEARCH", "2020-03-05", 3, "ORDER", regNo:="", name:="T5 ASHA")
        Dim F As SearchNotEntry = Open("SearchNotRegisteredToolStripMenuItem")
        F.TxtName.Text = "T5 RA"
        ' T5 RA matches RAVI and RAVINDRA, but RAVINDRA is registered and ASHA does not match, so
        ' only order 1 is left, shown by its SER_NO_OP.
        Assert.Equal({"1|T5 RAVI"}, Report(F, "T5 SEARCH", "SER_NO_OP", "PATIENT_NAME"))
        F.Close()
    End Sub

    <Fact>
    Public Sub ClosingStockBackUpKeepsTheBalanceAtTheStartOfTheDay()
        ' The shop has no SHOP_MASTER row here; it exists only in the stock tables, with a current
        ' balance of 10.
        Exec(ConOptical, "INSERT INTO STOCK_STATUS(SHOP_NAME,ITEM_NAME,ARTICLE_NAME,BALANCE) VALUES('T5 BACKUP','FRAME','T5 FRAME',10)")
        ' Ledger rows fall on, after and before the backup day: a receipt of 6 on 2 March, an
        ' issue on 3 March and a receipt of 9 in February.
        Exec(ConOptical, "INSERT INTO STOCK_LEDGER(SHOP_NAME,ITEM_NAME,ARTICLE_NAME,STORE_DATE,ISSUE_DATE,STORE) VALUES('T5 BACKUP','FRAME','T5 FRAME','2020-03-02',NULL,6),('T5 BACKUP','FRAME','T5 FRAME',NULL,'2020-03-03',0),('T5 BACKUP','FRAME','T5 FRAME','2020-02-20',NULL,9)")
        Exec(ConOptical, "INSERT INTO DAMAGE_ITEM_DB(SHOP_NAME,ITEM,ARTICLE_NAME,QUANTITY,DATE) VALUES('T5 BACKUP','FRAME','T5 FRAME',2,'2020-03-02')")
        Dim F As ClosingStockBackUp = Open("OpeningStockBalanceBackupToolStripMenuItem")
        F.DTP1.Value = #3/2/2020#
        Answering(DialogResult.OK, Sub() F.BtnBackup.PerformClick())
        ' Backing up the same day twice must not double the stored figure: duplicated rows would
        ' sum to 14, not 7.
        Answering(DialogResult.OK, Sub() F.BtnBackup.PerformClick())
        Assert.Equal(7, CInt(Scalar(ConOptical, "SELECT SUM(BALANCE) FROM OPENING_STOCK_BALANCE_BACKUP WHERE SHOP_NAME='T5 BACKUP' AND BACKUP_DATE='2020-03-02'")))
        ' The grid also lists the shop only once.
        Assert.Equal(1, F.DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(R) R.Cells("SHOP_NAME").Value = "T5 BACKUP"))
        F.Close()
    End Sub

    <Fact>
    Public Sub AboutOpensInsideTheOpticalWindow()
        ' The About box is expected to open as a child of the optical window, like the other
        ' forms.
        Dim F As AboutOMS = Open("TSMAbout")
        Assert.Same(Forms.OpticalMDI, F.MdiParent)
        F.Close()
    End Sub
End Class
