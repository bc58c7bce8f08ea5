' The forms of the donation module, each opened as AddressBookMDI or Developer opens it,
' on rows each test inserts under codes of its own (the database is reset per run, not per test).
Public Class DonationFormsTests

    ''' <summary>A company, a centre and its receipt prefix, chosen as CompanyTitle would.</summary>
    Private Sub UseCodes(ByVal company As String, ByVal centre As String, ByVal prefix As String)
        ' UseCodes inserts a company, a centre and a receipt prefix tied to that centre, then
        ' points the shared company_code, DonationCentreCode and ReceiptNoPrefixCode at them. The
        ' prefix is spliced in unquoted, so it must be numeric text, and its title is "P" and the
        ' prefix: "71" gives P71.
        Exec(ConSydaraBen, "INSERT INTO COMPANY_NAME_MASTER(COMPANY_CODE,COMPANY_NAME,ACTIVE) VALUES('" & company & "','TRUST " & company & "','Y')")
        Exec(ConSydaraBen, "INSERT INTO DONATION_CENTRE_MASTER(CENTRE_CODE,CENTRE,ACTIVE) VALUES('" & centre & "','CENTRE " & centre & "','Y')")
        Exec(ConSydaraBen, "INSERT INTO RECEIPT_NO_PREFIX_MASTER(RECEIPT_NO_PREFIX_CODE,RECEIPT_NO_PREFIX_TITLE,DONATION_CENTRE_CODE,ACTIVE) VALUES(" & prefix & ",'P" & prefix & "','" & centre & "','Y')")
        ' The shared codes are set only after the three inserts. Donation reads DonationCentreCode
        ' and company_code, so each test calls UseCodes before inserting any donation.
        company_code = company : DonationCentreCode = centre : ReceiptNoPrefixCode = prefix
    End Sub

    ''' <summary>
    ''' The receipt is the full stored number, prefix digits first, as 72001 under prefix 72. The
    ''' status is spliced in raw: the default "NULL" stores SQL NULL, and any other value must carry
    ''' its own quotes, as "'CANCEL'". Head, target and mode are fixed at GENERAL, TEMPLE and Cash.
    ''' </summary>
    Private Sub Donation(ByVal idNo As String, ByVal receipt As Integer, ByVal day As String, ByVal name As String, ByVal amount As Integer, Optional ByVal status As String = "NULL")
        Exec(ConSydaraBen, "INSERT INTO DONATION_DB(ID_NO,DONATION_DATE,RECIEPT_NO,DONATOR_NAME,DONATE_TO,DONATION_HEAD,AMOUNT,DONATION_VIA,DONATION_CENTRE,COMPANY_CODE,STATUS) VALUES('" &
             idNo & "','" & day & "'," & receipt & ",'" & name & "','TEMPLE','GENERAL'," & amount & ",'Cash','" & DonationCentreCode & "','" & company_code & "'," & status & ")")
    End Sub

    ''' <summary>
    ''' The donor row always stores the district given. Only a non-zero district also gets a
    ''' DISTRICT_MASTER row with that code, so district 0 leaves the donor with no matching master
    ''' row.
    ''' </summary>
    Private Sub Donor(ByVal idNo As String, ByVal name As String, ByVal group As String, Optional ByVal district As Integer = 0)
        Exec(ConSydaraBen, "INSERT INTO SYDARA_DB(ID_NO,REG_DATE,NAME,DISTRICT,GROUP_TYPE,MOB_NO1) VALUES('" & idNo & "','2020-01-01','" & name & "'," & district & ",'" & group & "','9000000001')")
        If district <> 0 Then Exec(ConSydaraBen, "INSERT INTO DISTRICT_MASTER(DISTRICT_CODE,DISTRICT,STATE,COUNTRY,ACTIVE) VALUES(" & district & ",'T7 DISTRICT " & district & "','T7 STATE','INDIA','Y')")
    End Sub

    <Fact>
    Public Sub CompanyTitleSetsTheCodesAndOpensTheDonationModule()
        UseCodes("T7CT", "T7CT", "71")
        ' The codes are blanked, so the values checked after OK can only have been set by
        ' CompanyTitle from the two combos. They cannot be left over from UseCodes.
        company_code = "" : DonationCentreCode = "" : ReceiptNoPrefixCode = ""
        Dim Title As New CompanyTitle
        Title.Show()
        Title.CmbCompany.SelectedValue = "T7CT"
        Title.CmbCentre.SelectedValue = "T7CT"
        Title.BtnOK.PerformClick()
        ' ReceiptNoPrefixTitle is never set by UseCodes. Its value P71 shows the form looked up
        ' the prefix row bound to centre T7CT.
        Assert.Equal({"T7CT", "T7CT", "71", "P71"}, {company_code, DonationCentreCode, ReceiptNoPrefixCode, ReceiptNoPrefixTitle})
        ' This is the default instance from My.Forms, the one OK showed. It is disposed at the
        ' end, so a later access builds a fresh one.
        Dim MDI As AddressBookMDI = ITDepartment.My.MyProject.Forms.AddressBookMDI
        Assert.True(MDI.Visible)
        ' Its caption takes the names at the next tick of its scrolling timer.
        Assert.True(WaitFor(Function() MDI.Text.Contains("TRUST T7CT,CENTRE T7CT,P71")))
        ' Opened again from the MDI's Connection menu, it shows the current choice.
        Dim Again As New CompanyTitle
        ' MdiParent is set before Show, so the form opens as a child of the MDI, as its menu opens
        ' it.
        Again.MdiParent = MDI
        Again.Show()
        ' The new instance reads the current ReceiptNoPrefixCode (71) and shows its title. It does
        ' not start blank.
        Assert.Equal("P71", Again.CmbPrefix.Text)
        MDI.Dispose()
    End Sub

    <Fact>
    Public Sub OptionFormFindsAReceiptAndSavesTheDonorsEdit()
        UseCodes("T7OF", "T7OF", "72")
        Donor("T7-OF1", "RAM", "", 701)
        Donation("T7-OF1", 72001, "2020-02-01", "RAM", 500)
        Dim F As New OptionForm
        F.Show()
        ' As AddressBookMDI's Utility > Modify leaves it.
        F.Btn_Cancel.Enabled = False : F.Btn_Save.Enabled = True : F.BtnEnable.Enabled = True
        ' The donation was stored as 72001. Typing only the digits 001 under the current prefix 72
        ' is expected to find it.
        F.TxtRecieptNo1.Text = "001"
        F.Button13.PerformClick()
        Assert.Equal("RAM", F.TxtName.Text)
        ' One donation matches, so the donor count label reads 1.
        Assert.Equal("1", F.LblTotalDonator.Text)
        ' The found donor's fields come back locked. BtnEnable unlocks them for editing.
        Assert.False(F.TxtName.Enabled)
        F.BtnEnable.PerformClick()
        F.TxtName.Text = "RAM KUMAR"
        ' Save runs under Answering with Yes, which meets its confirmation. The new name is then
        ' checked in SYDARA_DB.
        Answering(DialogResult.Yes, Sub() F.Btn_Save.PerformClick())
        Assert.Equal("RAM KUMAR", Scalar(ConSydaraBen, "SELECT NAME FROM SYDARA_DB WHERE ID_NO='T7-OF1'"))
        ' After a save, the name box is locked again.
        Assert.False(F.TxtName.Enabled)
        F.Close()
    End Sub

    <Fact>
    Public Sub OptionFormCancelsTheDonationFound()
        UseCodes("T7OC", "T7OC", "73")
        Donor("T7-OC1", "SITA", "", 702)
        Donation("T7-OC1", 73001, "2020-02-01", "SITA", 700)
        Dim F As New OptionForm
        F.Show()
        ' The button states are the reverse of the modify test: only Cancel is enabled, as the
        ' cancel path leaves them.
        F.Btn_Cancel.Enabled = True : F.Btn_Save.Enabled = False : F.BtnEnable.Enabled = False
        F.TxtRecieptNo1.Text = "001"
        F.Button13.PerformClick()
        Answering(DialogResult.Yes, Sub() F.Btn_Cancel.PerformClick())
        ' The donation row is kept and its STATUS changes from NULL to CANCEL.
        Assert.Equal("CANCEL", Scalar(ConSydaraBen, "SELECT STATUS FROM DONATION_DB WHERE RECIEPT_NO=73001"))
        F.Close()
    End Sub

    <Theory>
    <InlineData("DonationHead", "DONATION_HEAD_MASTER", "DONATION_HEAD")>
    <InlineData("DonateTo", "DONATE_TO_MASTER", "DONATE_TO")>
    <InlineData("DonationKindMaster", "DONATION_KIND_MASTER", "DONATION_KIND")>
    <InlineData("NameTitleMaster", "NAME_PREFIX_MASTER", "PREFIX")>
    <InlineData("NOK_Master", "NEXT_OF_KIN_MASTER", "NOK")>
    <InlineData("ProfessionMaster", "PROFESSION_MASTER", "PROFESSION")>
    <InlineData("QualificationMaster", "QUALIFICATION_MASTER", "QUALIFICATION")>
    <InlineData("SydaraRemarkMaster", "IMPORTANT_DONATION_DATE_REMARK", "DATE_REMARK")>
    Public Sub MasterAddsItsRowAndListsIt(ByVal formName As String, ByVal table As String, ByVal column As String)
        ' Each form type is found by name in the assembly that holds DonationHead, under
        ' ITDepartment, so each data row gives only the class name. An unknown name makes GetType
        ' return Nothing, and CreateInstance then throws.
        Dim F As Form = Activator.CreateInstance(GetType(DonationHead).Assembly.GetType("ITDepartment." & formName))
        F.Show()
        ' F.Controls(key) searches only direct children. Each master form therefore needs TxtName,
        ' BtnAdd and DataGridView1 on the form itself, or this line fails on Nothing.
        F.Controls("TxtName").Text = "T7 NEW"
        CType(F.Controls("BtnAdd"), Button).PerformClick()
        ' The added row is stored active (Y) in the table and column named by the data row.
        Assert.Equal("Y", Scalar(ConSydaraBen, "SELECT ACTIVE FROM " & table & " WHERE " & column & "='T7 NEW'"))
        Dim Grid As DataGridView = F.Controls("DataGridView1")
        ' The grid must show the name in its first column.
        Assert.Contains("T7 NEW", Grid.Rows.Cast(Of DataGridViewRow).Select(Function(R) R.Cells(0).Value.ToString))
        F.Close()
    End Sub

    <Fact>
    Public Sub MasterUpdateRenamesThePickedRow()
        ' The row is inserted straight into the table, so the grid lists it when the form loads.
        Exec(ConSydaraBen, "INSERT INTO DONATE_TO_MASTER(DONATE_TO,ACTIVE) VALUES('T7 OLD','Y')")
        Dim F As New DonateTo
        F.Show()
        Dim Row As DataGridViewRow = F.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells(0).Value.ToString = "T7 OLD")
        F.DataGridView1.CurrentCell = Row.Cells(0)
        ' Setting CurrentCell does not raise CellClick. The private handler is therefore invoked
        ' by reflection with that row's index, which loads the row into TxtName and CmbActive.
        GetType(DonateTo).GetMethod("DataGridView1_CellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F, {F.DataGridView1, New DataGridViewCellEventArgs(0, Row.Index)})
        F.TxtName.Text = "T7 RENAMED"
        F.CmbActive.Text = "N"
        F.BtnUpdate.PerformClick()
        Assert.Equal("N", Scalar(ConSydaraBen, "SELECT ACTIVE FROM DONATE_TO_MASTER WHERE DONATE_TO='T7 RENAMED'"))
        ' No row keeps the old name, so Update renames the picked row instead of adding a new one.
        Assert.Equal(0, CInt(Scalar(ConSydaraBen, "SELECT COUNT(*) FROM DONATE_TO_MASTER WHERE DONATE_TO='T7 OLD'")))
        F.Close()
    End Sub

    <Fact>
    Public Sub CompanyMasterSavesTheCompany()
        Dim F As New Company_Name_Master
        F.Show()
        F.TxtCode.Text = "T7CM"
        F.TxtName.Text = "T7 TRUST"
        F.TxtShortcut.Text = "T7T"
        F.TxtMessageTitle.Text = "T7 TRUST THANKS"
        F.BtnAdd.PerformClick()
        ' Shortcut and message title are separate columns of the company row, each saved from its
        ' own box.
        Assert.Equal("T7T", Scalar(ConSydaraBen, "SELECT COMPANY_SHORTCUT FROM COMPANY_NAME_MASTER WHERE COMPANY_CODE='T7CM'"))
        Assert.Equal("T7 TRUST THANKS", Scalar(ConSydaraBen, "SELECT MESSAGE_TITLE FROM COMPANY_NAME_MASTER WHERE COMPANY_CODE='T7CM'"))
        F.Close()
    End Sub

    <Fact>
    Public Sub DonationReportTotalsTheCentresDonationsInTheRange()
        UseCodes("T7DR", "T7DR", "74")
        ' March has 100 and 250, a 900 that is cancelled, and a 50 in April. Only the first two
        ' count: 2 rows and 100 + 250 = 350.
        Donation("T7-DR1", 74001, "2020-03-01", "A", 100)
        Donation("T7-DR2", 74002, "2020-03-02", "B", 250)
        Donation("T7-DR3", 74003, "2020-03-02", "C", 900, "'CANCEL'")
        Donation("T7-DR4", 74004, "2020-04-01", "D", 50)
        Dim F As New FrmDonationReport
        F.Show()
        F.DTP1.Value = #3/1/2020# : F.DTP2.Value = #3/31/2020#
        F.BtnExecute.PerformClick()
        Assert.Equal(2, F.DataGridView1.Rows.Count)
        ' The total is the text after the last colon of LblTotal, parsed as a decimal.
        Assert.Equal(350D, CDec(F.LblTotal.Text.Split(":"c).Last))
        F.Close()
    End Sub

    <Fact>
    Public Sub AmountReportKeepsTheAmountsInTheRange()
        UseCodes("T7AR", "T7AR", "75")
        ' All three are on one day. The range 500 to 1000 keeps B (500) and C (1000), so both ends
        ' are inclusive, and 100 drops out.
        Donation("T7-AR1", 75001, "2020-03-01", "A", 100)
        Donation("T7-AR2", 75002, "2020-03-01", "B", 500)
        Donation("T7-AR3", 75003, "2020-03-01", "C", 1000)
        Dim F As New AmountByReport
        F.Show()
        F.DTP1.Value = #3/1/2020# : F.DTP2.Value = #3/1/2020#
        F.TxtAmountFrom.Text = "500" : F.TxtAmountTo.Text = "1000"
        F.BtnExecute.PerformClick()
        ' The expected order is C then B, so the report lists the larger amount first.
        Assert.Equal({"C", "B"}, F.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(R) R.Cells("DONATOR_NAME").Value.ToString).ToArray)
        F.Close()
    End Sub

    <Fact>
    Public Sub GroupReportSumsEachDonatorOfTheGroup()
        UseCodes("T7GR", "T7GR", "76")
        ' The group is inserted directly. CmbGroup lists it by its GROUP_TYPE, T7 GROUP.
        Exec(ConSydaraBen, "INSERT INTO GROUP_MASTER(GROUP_CODE,GROUP_TYPE,GROUP_VALUE,ACTIVE) VALUES(7601,'T7 GROUP','T7','Y')")
        Donor("T7-GR1", "MEMBER", "T7 GROUP")
        Donor("T7-GR2", "OUTSIDER", "")
        Donation("T7-GR1", 76001, "2020-03-01", "MEMBER", 100)
        Donation("T7-GR1", 76002, "2020-03-05", "MEMBER", 200)
        ' MEMBER's 100 + 200 = 300 falls in one row. OUTSIDER's 400 is left out because that
        ' donor's group is blank.
        Donation("T7-GR2", 76003, "2020-03-05", "OUTSIDER", 400)
        Dim F As New GroupWiseDonator_Report
        F.Show()
        F.CmbGroup.SelectedItem = "T7 GROUP"
        F.DTP1.Value = #3/1/2020# : F.DTP2.Value = #3/31/2020#
        F.BtnExecute.PerformClick()
        Assert.Equal(1, F.DataGridView1.Rows.Count)
        Assert.Equal(300D, CDec(F.DataGridView1.Rows(0).Cells("AMOUNT").Value))
        F.Close()
    End Sub

    <Fact>
    Public Sub NamewiseReportListsTheNamesMatchedUnderTheModulesCodes()
        UseCodes("T7NR", "T7NR", "77")
        Donation("T7-NR1", 77001, "2020-03-01", "GOPAL DAS", 100)
        Donation("T7-NR2", 77002, "2020-03-01", "HARI", 200)
        ' As Developer and AddressBookMDI hand them to the EVTELIO report.
        EVTELIO.ModuleClass.SYDARA_CON = ConSydaraBen
        EVTELIO.ModuleClass.DonationCentreCode = DonationCentreCode
        EVTELIO.ModuleClass.company_code = company_code
        Dim NDR As New EVTELIO.NamewiseDonationReport
        NDR.Show()
        NDR.DTP1.Value = #3/1/2020# : NDR.DTP2.Value = #3/1/2020#
        ' GOPAL matches GOPAL DAS by part of the name and does not match HARI, so one row.
        NDR.TxtName.Text = "GOPAL"
        NDR.BtnExecute.PerformClick()
        Assert.Equal(1, NDR.DataGridView1.Rows.Count)
        Assert.Equal("GOPAL DAS", NDR.DataGridView1.Rows(0).Cells("DONATOR_NAME").Value)
        NDR.Close()
    End Sub

    <Fact>
    Public Sub SMSServiceSettingTurnsTheServiceOff()
        ' The setting starts on, so a change to off can only come from the form's Save.
        ITDepartment.My.MySettings.Default.SMSService = True
        Dim F As New SMSServiceSetting
        F.Show()
        F.RdbOff.Checked = True
        F.BtnSave.PerformClick()
        Assert.False(ITDepartment.My.MySettings.Default.SMSService)
        ' The setting is shared by the whole run, so it is put back on for the tests that follow.
        ITDepartment.My.MySettings.Default.SMSService = True
        ' Mono's Save writes every user setting to the test run's user.config, the connection
        ' strings blank, which later runs would read over App.config: the file goes.
        Dim Root As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        ' Each folder under local application data is searched for ITDepartment.Tests* folders,
        ' and each one found is deleted with everything in it.
        For Each Company As String In IO.Directory.GetDirectories(Root)
            For Each Dir As String In IO.Directory.GetDirectories(Company, "ITDepartment.Tests*")
                IO.Directory.Delete(Dir, True)
            Next
        Next
    End Sub
End Class
