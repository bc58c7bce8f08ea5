' The donation entry, its reports and masters (AddressBookMDI's menus) and the member forms of the
' e-mail and SMS module (MDIEmailSmsSystem's menus), each opened from its main window, on rows under
' a company, centre, district and group of each test's own (the database is reset per run, not per test).
Public Class DonationJobsTests
    Implements IDisposable
    ''' <summary>
    ''' Forms holds My.Forms, so AddressBookMDI, Sydara and MDIEmailSmsSystem here are the same
    ''' default instances that menu clicks open.
    ''' </summary>
    Private ReadOnly Forms As Global.ITDepartment.My.MyProject.MyForms = Global.ITDepartment.My.MyProject.Forms
    ''' <summary>
    ''' Tag is six uppercase hex characters from a fresh GUID. xUnit makes a new instance for each
    ''' test, so each test names its rows with its own tag, as in DONOR plus the tag, in a database
    ''' that is reset only per run.
    ''' </summary>
    Private ReadOnly Tag As String = Guid.NewGuid.ToString("N").Substring(0, 6).ToUpper
    ' Company codes are numbers to the forms (Sydara compares the code with 2).
    Private ReadOnly Num As String = New Random().Next(100000000, 999999999).ToString

    ''' <summary>Puts back the SMS service setting (on by default) that the donation tests turn off.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit disposes the instance after each test, so the next test again starts with the
        ' service on.
        ITDepartment.My.MySettings.Default.SMSService = True
    End Sub

    ''' <summary>A company and centre of this test chosen as CompanyTitle would, under the seed's prefix 10.</summary>
    Private Sub UseCodes()
        ' Company and centre both take Num as their code. The prefix row "10" is not inserted
        ' here: receipts of these tests are stored with 10 in front, so 501 becomes 10501.
        Exec(ConSydaraBen, "INSERT INTO COMPANY_NAME_MASTER(COMPANY_CODE,COMPANY_NAME,COMPANY_SHORTCUT,MESSAGE_TITLE,ACTIVE) VALUES('" & Num & "','TRUST " & Tag & "','T','T','Y')")
        Exec(ConSydaraBen, "INSERT INTO DONATION_CENTRE_MASTER(CENTRE_CODE,CENTRE,ACTIVE) VALUES('" & Num & "','CENTRE " & Tag & "','Y')")
        company_code = Num : DonationCentreCode = Num : ReceiptNoPrefixCode = "10"
    End Sub

    ''' <summary>A new active district; returns its code.</summary>
    Private Function District(ByVal name As String, ByVal state As String) As Integer
        ' The new code is MAX+1 of the whole table, computed within the insert. It is read back by
        ' name and state, taking MAX, so twins with one name but different states each get their
        ' own code.
        Exec(ConSydaraBen, "INSERT INTO DISTRICT_MASTER(DISTRICT_CODE,DISTRICT,STATE,COUNTRY,COUNTRY_CODE,ACTIVE) SELECT MAX(DISTRICT_CODE)+1,'" & name & "','" & state & "','INDIA','91','Y' FROM DISTRICT_MASTER")
        Return CInt(Scalar(ConSydaraBen, "SELECT MAX(DISTRICT_CODE) FROM DISTRICT_MASTER WHERE DISTRICT='" & name & "' AND STATE='" & state & "'"))
    End Function

    ''' <summary>A new active group (membership category) named G and the tag; returns its code.</summary>
    Private Function Group() As Integer
        ' The code is read back by GROUP_TYPE "G" and the tag. GROUP_VALUE is set to the tag
        ' itself, which donor IDs start with. Each test calls Group at most once, so that type has
        ' one row.
        Exec(ConSydaraBen, "INSERT INTO GROUP_MASTER(GROUP_CODE,GROUP_TYPE,GROUP_VALUE,ACTIVE) SELECT MAX(GROUP_CODE)+1,'G" & Tag & "','" & Tag & "','Y' FROM GROUP_MASTER")
        Return CInt(Scalar(ConSydaraBen, "SELECT GROUP_CODE FROM GROUP_MASTER WHERE GROUP_TYPE='G" & Tag & "'"))
    End Function

    Private Sub Donor(ByVal idNo As String, ByVal name As String, ByVal districtCode As Integer)
        ' Every donor is registered on 2033-01-01 in group GENERAL with the same mobile number.
        ' Only ID, name and district vary.
        Exec(ConSydaraBen, "INSERT INTO SYDARA_DB(ID_NO,REG_DATE,NAME,DISTRICT,GROUP_TYPE,MOB_NO1) VALUES('" & idNo & "','2033-01-01','" & name & "'," & districtCode & ",'GENERAL','9000000001')")
    End Sub

    Private Sub Donation(ByVal idNo As String, ByVal receipt As Integer, ByVal day As String, ByVal amount As Integer, Optional ByVal head As String = "GENERAL", Optional ByVal status As String = "NULL")
        ' DONATOR_NAME is "N" and the ID. As in the other file, status is raw SQL: NULL by
        ' default, or a quoted value such as "'CANCEL'".
        Exec(ConSydaraBen, "INSERT INTO DONATION_DB(ID_NO,DONATION_DATE,RECIEPT_NO,DONATOR_NAME,DONATE_TO,DONATION_HEAD,AMOUNT,DONATION_VIA,DONATION_CENTRE,COMPANY_CODE,STATUS) VALUES('" &
             idNo & "','" & day & "'," & receipt & ",'N" & idNo & "','GENERAL','" & head & "'," & amount & ",'Cash','" & DonationCentreCode & "','" & company_code & "'," & status & ")")
    End Sub

    ''' <summary>Clicks the item of AddressBookMDI (enabled, as a login leaves it) and returns the child it opened.</summary>
    Private Function OpenDonation(ByVal item As ToolStripItem) As Form
        ' The item and its parent menu are enabled first, because ToolStripItem.PerformClick does
        ' nothing on a disabled item. The active child is returned uncast, so a caller that
        ' declares the wrong form type fails on the implicit cast.
        Forms.AddressBookMDI.Show()
        If item.OwnerItem IsNot Nothing Then item.OwnerItem.Enabled = True
        item.Enabled = True
        item.PerformClick()
        Return Forms.AddressBookMDI.ActiveMdiChild
    End Function

    ''' <summary>
    ''' This is the same steps as OpenDonation, on the e-mail and SMS main window.
    ''' </summary>
    Private Function OpenEmailSms(ByVal item As ToolStripItem) As Form
        Forms.MDIEmailSmsSystem.Show()
        If item.OwnerItem IsNot Nothing Then item.OwnerItem.Enabled = True
        item.Enabled = True
        item.PerformClick()
        Return Forms.MDIEmailSmsSystem.ActiveMdiChild
    End Function


    ''' <summary>Sydara as the MDI's New Donation opens it, with a donor of this test filled in.</summary>
    Private Function NewDonation(ByVal name As String, ByVal districtCode As Integer, ByVal receipt As String, ByVal day As Date) As Sydara
        ' The service is off before Sydara opens, so a save logs its message as not sent (NMO)
        ' instead of trying to send. The menu click runs under Answering with OK, for any message
        ' shown while it opens.
        ITDepartment.My.MySettings.Default.SMSService = False
        Answering(DialogResult.OK, Sub() OpenDonation(Forms.AddressBookMDI.TSNewDonation))
        ' Sydara is the default instance, the one the menu click just opened.
        Dim F As Sydara = Forms.Sydara
        Fill(F, name, districtCode, receipt, day)
        Return F
    End Function

    ''' <summary>The donor and donation typed in, as again after a save clears the form.</summary>
    Private Sub Fill(ByVal F As Sydara, ByVal name As String, ByVal districtCode As Integer, ByVal receipt As String, ByVal day As Date)
        Pick(F.Cmb_Title, "Mr.")
        Pick(F.Cmb_Sex, "M")
        Pick(F.Cmb_Group, "G" & Tag)
        F.Txt_FName.Text = name
        F.TxtRequiredReceiptName.Text = name
        ' This is the position of the row with the district's code among the combo's DataRowView
        ' items. It is -1 if the code is not listed.
        Dim I = F.Cmb_District.Items.Cast(Of DataRowView).ToList.FindIndex(Function(R) CInt(R("DISTRICT_CODE")) = districtCode)
        ' Picked afresh (a save leaves the last pick selected under a blanked text).
        F.Cmb_District.SelectedIndex = If(I = 0, 1, 0)
        F.Cmb_District.SelectedIndex = I
        ' Only the digits after the prefix are typed. The save puts 10 in front, so "501" is
        ' stored as 10501.
        F.TxtRecieptNo.Text = receipt
        F.DTP1.Value = day
        Pick(F.CmbDonationHead, "GENERAL")
        Pick(F.CmbDonateFor, "GENERAL")
        F.TxtAmount.Text = "1500"
        F.Txt_MobNo1.Text = "9876543210"
    End Sub

    <Fact>
    Public Sub SydaraRegistersTheDonorAndItsDonationUnderThePrefixedReceipt()
        UseCodes()
        Group()
        Dim Code = District("DIST " & Tag, "STATE " & Tag)
        Dim F = NewDonation("DONOR " & Tag, Code, "501", #3/5/2033#)
        ' State and country come from the district picked, through the labels filled by the change
        ' event that Fill forced.
        Assert.Equal({"STATE " & Tag, "INDIA"}, {F.Lbl_State.Text, F.Lbl_Country.Text})
        Answering(DialogResult.Yes, Sub() F.BtnRegister_Donation.PerformClick())
        Dim IdNo As String = Scalar(ConSydaraBen, "SELECT ID_NO FROM SYDARA_DB WHERE NAME='DONOR " & Tag & "'")
        ' The donor ID is expected to begin with the picked group's GROUP_VALUE, which Group set
        ' to the tag.
        Assert.StartsWith(Tag, IdNo)
        Assert.Equal(Code, CInt(Scalar(ConSydaraBen, "SELECT DISTRICT FROM SYDARA_DB WHERE ID_NO='" & IdNo & "'")))
        ' Amount, full receipt 10501, centre Num and the ISO date all have to match the one
        ' donation row.
        Assert.Equal(1500D, CDec(Scalar(ConSydaraBen, "SELECT AMOUNT FROM DONATION_DB WHERE RECIEPT_NO=10501 AND ID_NO='" & IdNo & "' AND DONATION_CENTRE='" & Num & "' AND DONATION_DATE='2033-03-05'")))
        ' The SMS service is off: the receipt's message is logged as not sent (NMO) rather than sent.
        Assert.Equal("NMO", Scalar(ConSydaraBen, "SELECT REASON_CODE FROM MESSAGE_SEND WHERE RECEIPT_NO=10501 AND ID_NO='" & IdNo & "' AND STATUS='FAILED'"))
        F.Close()
    End Sub

    <Fact>
    Public Sub SydaraStoresTheDistrictOfTheStatePicked()
        UseCodes()
        Group()
        District("TWIN " & Tag, "EAST " & Tag)
        ' Two districts share the name TWIN and differ only in state. The WEST one has the higher
        ' code, and the state label and stored code show that the code picked decides, not the
        ' name.
        Dim West = District("TWIN " & Tag, "WEST " & Tag)
        Dim F = NewDonation("TWIN DONOR " & Tag, West, "502", #3/6/2033#)
        Assert.Equal("WEST " & Tag, F.Lbl_State.Text)
        Answering(DialogResult.Yes, Sub() F.BtnRegister_Donation.PerformClick())
        Assert.Equal(West, CInt(Scalar(ConSydaraBen, "SELECT DISTRICT FROM SYDARA_DB WHERE NAME='TWIN DONOR " & Tag & "'")))
        F.Close()
    End Sub

    <Fact>
    Public Sub SydaraRefusesAReceiptNoAlreadyUsedThatYearOnly()
        UseCodes()
        Group()
        Dim Code = District("DIST " & Tag, "STATE " & Tag)
        Dim F = NewDonation("FIRST " & Tag, Code, "503", #3/7/2033#)
        ' The first 503 is saved on 2033-03-07.
        Answering(DialogResult.Yes, Sub() F.BtnRegister_Donation.PerformClick())
        ' The form was cleared by the save, so it is filled again. The same receipt 503 falls
        ' later in the same year, 2033.
        Fill(F, "SECOND " & Tag, Code, "503", #12/7/2033#)
        Answering(DialogResult.Yes, Sub() F.BtnRegister_Donation.PerformClick())
        ' The receipt-details box is shown, and no donor named SECOND is stored, so the repeat is
        ' refused.
        Assert.True(F.GpbReceiptNoDetails.Visible)
        Assert.Null(Scalar(ConSydaraBen, "SELECT ID_NO FROM SYDARA_DB WHERE NAME='SECOND " & Tag & "'"))
        ' The same 503 in January 2034 is a new year and is accepted, giving two rows of 10503 for
        ' this centre.
        Fill(F, "THIRD " & Tag, Code, "503", #1/7/2034#)
        Answering(DialogResult.Yes, Sub() F.BtnRegister_Donation.PerformClick())
        Assert.Equal(2, CInt(Scalar(ConSydaraBen, "SELECT COUNT(*) FROM DONATION_DB WHERE RECIEPT_NO=10503 AND DONATION_CENTRE='" & Num & "'")))
        F.Close()
    End Sub

    ''' <summary>
    ''' Enter in the donor's name opens DonarDetail, which fills the donor picked and disposes
    ''' itself; the program's Idle handler (added at its start) enables Sydara again.
    ''' </summary>
    <Fact>
    Public Sub DonarDetailFillsTheDonorPickedAndSydaraTakesInputAgain()
        UseCodes()
        Group()
        Dim F = NewDonation("KNOWN " & Tag, District("DIST " & Tag, "STATE " & Tag), "504", #3/8/2033#)
        ' The donor is saved first so that DonarDetail has a known donor to offer.
        Answering(DialogResult.Yes, Sub() F.BtnRegister_Donation.PerformClick())
        F.Txt_FName.Text = "KNOWN " & Tag
        WithIdle(Sub()
                     Using Answer(Of DonarDetail)(Sub(D) D.BtnOk.PerformClick())
                         ' Enter (character 13) is delivered through the protected OnKeyPress, by
                         ' reflection, as if typed in the name box. DonarDetail's OK is pressed
                         ' when that form appears.
                         GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.Txt_FName, {New KeyPressEventArgs(ChrW(13))})
                     End Using
                 End Sub)
        ' LBL_ID must show the ID stored for the donor picked.
        Assert.Equal(Scalar(ConSydaraBen, "SELECT ID_NO FROM SYDARA_DB WHERE NAME='KNOWN " & Tag & "'"), F.LBL_ID.Text)
        Assert.True(F.Enabled)
        ' Focus returns True only when the control can take focus, so this also shows the form
        ' accepts input again.
        Assert.True(F.DTP_DonDate.Focus())
        F.Close()
    End Sub

    <Fact>
    Public Sub SydaraStoresThePhotoChosenByteForByte()
        UseCodes()
        Group()
        Dim Photo = IO.Path.GetTempFileName()
        ' A temporary file holds five known bytes.
        IO.File.WriteAllBytes(Photo, {1, 2, 3, 4, 5})
        Dim F = NewDonation("PHOTO " & Tag, District("DIST " & Tag, "STATE " & Tag), "505", #3/9/2033#)
        ' As the photo dialog leaves it once the file is chosen.
        GetType(Sydara).GetField("PHOTO_PATH", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(F, Photo)
        Answering(DialogResult.Yes, Sub() F.BtnRegister_Donation.PerformClick())
        ' The PHOTO column must hold exactly the file's five bytes.
        Assert.Equal(New Byte() {1, 2, 3, 4, 5}, CType(Scalar(ConSydaraBen, "SELECT PHOTO FROM SYDARA_DB WHERE NAME='PHOTO " & Tag & "'"), Byte()))
        F.Close()
        ' The temporary file is removed after the form is closed.
        IO.File.Delete(Photo)
    End Sub

    <Fact>
    Public Sub SydaraLogsTheMessageUnderTheReceiptNoOfTheDonation()
        UseCodes()
        Group()
        ' The receipt is typed with a leading zero, "0506". Both the donation and its message log
        ' must then carry 10506.
        Dim F = NewDonation("ZERO " & Tag, District("DIST " & Tag, "STATE " & Tag), "0506", #3/10/2033#)
        Answering(DialogResult.Yes, Sub() F.BtnRegister_Donation.PerformClick())
        Dim IdNo As String = Scalar(ConSydaraBen, "SELECT ID_NO FROM DONATION_DB WHERE RECIEPT_NO=10506 AND DONATION_CENTRE='" & Num & "'")
        ' The donor is found through the donation, so the message's ID and receipt must both match
        ' that donation.
        Assert.Equal("NMO", Scalar(ConSydaraBen, "SELECT REASON_CODE FROM MESSAGE_SEND WHERE RECEIPT_NO=10506 AND ID_NO='" & IdNo & "'"))
        F.Close()
    End Sub

    <Fact>
    Public Sub SydaraRefusesAReceiptNoPastAnInteger()
        UseCodes()
        Group()
        ' The box takes up to 15 digits.
        Dim F = NewDonation("LONG " & Tag, District("DIST " & Tag, "STATE " & Tag), "99999999999", #3/11/2033#)
        Answering(DialogResult.Yes, Sub() F.BtnRegister_Donation.PerformClick())
        ' 99999999999 is more than Integer.MaxValue (2147483647). The save is refused and no donor
        ' is stored.
        Assert.Null(Scalar(ConSydaraBen, "SELECT ID_NO FROM SYDARA_DB WHERE NAME='LONG " & Tag & "'"))
        F.Close()
    End Sub

    ''' <summary>Neither a new donor's donation nor a known donor's (picked in DonarDetail) takes a negative amount.</summary>
    <Fact>
    Public Sub SydaraRefusesANegativeAmount()
        UseCodes()
        Group()
        Dim F = NewDonation("MINUS " & Tag, District("DIST " & Tag, "STATE " & Tag), "508", #3/12/2033#)
        ' The first pass uses a negative amount on a new donor: no donor row may appear.
        F.TxtAmount.Text = "-100"
        Answering(DialogResult.Yes, Sub() F.BtnRegister_Donation.PerformClick())
        Assert.Null(Scalar(ConSydaraBen, "SELECT ID_NO FROM SYDARA_DB WHERE NAME='MINUS " & Tag & "'"))
        F.TxtAmount.Text = "1500"
        ' With 1500 the registration goes through, so the donor exists for the DonarDetail path
        ' below.
        Answering(DialogResult.Yes, Sub() F.BtnRegister_Donation.PerformClick())
        F.Txt_FName.Text = "MINUS " & Tag
        WithIdle(Sub()
                     Using Answer(Of DonarDetail)(Sub(D) D.BtnOk.PerformClick())
                         Raise(F.Txt_FName, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                     End Using
                 End Sub)
        ' After the donor is picked, receipt 509, head, purpose and receipt name are set again for
        ' a second donation through Btn_Donation.
        F.TxtRecieptNo.Text = "509"
        Pick(F.CmbDonationHead, "GENERAL")
        Pick(F.CmbDonateFor, "GENERAL")
        F.TxtRequiredReceiptName.Text = "MINUS " & Tag
        F.TxtAmount.Text = "-100"
        Answering(DialogResult.Yes, Sub() F.Btn_Donation.PerformClick())
        ' -100 on a known donor's donation adds no row of 10509.
        Assert.Equal(0, CInt(Scalar(ConSydaraBen, "SELECT COUNT(*) FROM DONATION_DB WHERE RECIEPT_NO=10509 AND DONATION_CENTRE='" & Num & "'")))
        F.TxtAmount.Text = "100"
        Answering(DialogResult.Yes, Sub() F.Btn_Donation.PerformClick())
        ' With 100 the same receipt saves exactly one row.
        Assert.Equal(1, CInt(Scalar(ConSydaraBen, "SELECT COUNT(*) FROM DONATION_DB WHERE RECIEPT_NO=10509 AND DONATION_CENTRE='" & Num & "'")))
        F.Close()
    End Sub

    ''' <summary>
    ''' A cheque no. that the box takes (30 characters) but the donation row can't (20) fails the
    ''' donation after the donor's insert: neither stays, and the shorter no. then saves one donor.
    ''' </summary>
    <Fact>
    Public Sub SydaraKeepsNoDonorWhoseDonationFailed()
        UseCodes()
        Group()
        Dim F = NewDonation("CHEQUE " & Tag, District("DIST " & Tag, "STATE " & Tag), "510", #3/13/2033#)
        Pick(F.CmbVia, "Cheque")
        Pick(F.CmbBankName, "OTHER BANK")
        ' "123456 SBI CITY BRANCH" has 22 characters. The box takes it, but it is more than the 20
        ' the donation row holds.
        F.TxtDraftCheckNo.Text = "123456 SBI CITY BRANCH"
        Answering(DialogResult.Yes, Sub() F.BtnRegister_Donation.PerformClick())
        ' The donor insert came first but is not kept, because its donation failed.
        Assert.Null(Scalar(ConSydaraBen, "SELECT ID_NO FROM SYDARA_DB WHERE NAME='CHEQUE " & Tag & "'"))
        F.TxtDraftCheckNo.Text = "123456"
        Answering(DialogResult.Yes, Sub() F.BtnRegister_Donation.PerformClick())
        ' A count of exactly 1 shows that the failed attempt left no donor row behind.
        Assert.Equal(1, CInt(Scalar(ConSydaraBen, "SELECT COUNT(*) FROM SYDARA_DB WHERE NAME='CHEQUE " & Tag & "'")))
        F.Close()
    End Sub

    <Fact>
    Public Sub DonationRefusesToCancelANonNumericReceiptNo()
        UseCodes()
        Dim F As Donation = OpenDonation(Forms.AddressBookMDI.DonationToolStripMenuItem)
        ' Button3 is clicked by raising its protected OnClick.
        Raise(F.Button3, "OnClick", EventArgs.Empty)
        F.TxtCancelRecieptNo.Text = "12A"
        Answering(DialogResult.Yes, Sub() F.BtnCencelDonation.PerformClick())
        ' GroupBox5 stays visible after "12A", which this test takes as the refusal of a
        ' non-numeric receipt.
        Assert.True(F.GroupBox5.Visible)
        F.Close()
    End Sub

    <Fact>
    Public Sub DistrictWiseReportTotalsTheDistrictsDonationsInTheRangeOnEveryExecute()
        UseCodes()
        Dim Code = District("DIST " & Tag, "STATE " & Tag)
        Dim Other = District("OTHER " & Tag, "STATE " & Tag)
        ' Donor A is in district Code and donor B in Other, both in the same state.
        Donor(Tag & "A", "A", Code) : Donor(Tag & "B", "B", Other)
        Donation(Tag & "A", 10701, "2033-04-01", 100)
        Donation(Tag & "A", 10702, "2033-04-02", 250)
        ' In April, A has 100, 250 and a cancelled 900, with 50 in May. B has 400 in April.
        Donation(Tag & "A", 10703, "2033-04-02", 900, status:="'CANCEL'")
        Donation(Tag & "B", 10704, "2033-04-02", 400)
        Donation(Tag & "A", 10705, "2033-05-01", 50)
        Dim F As DistrictWiseReport = OpenDonation(Forms.AddressBookMDI.DistrictWiseReportToolStripMenuItem)
        ' The company and centre combos open on the names of the codes UseCodes set.
        Assert.Equal({"CENTRE " & Tag, "TRUST " & Tag}, {F.CmbCentre.Text, F.CmbCompanyName.Text})
        F.Cmb_District.SelectedValue = Code
        Assert.Equal("STATE " & Tag & ",INDIA", F.LblStateCountry.Text)
        F.DTP1.Value = #4/1/2033# : F.DTP2.Value = #4/30/2033#
        ' The three runs are Code, then Other, then Code again. The third must repeat the first,
        ' so each Execute rebuilds the grid instead of adding to it.
        For Each Run In {Code, Other, Code}
            F.Cmb_District.SelectedValue = Run
            F.Btn_Donate.PerformClick()
            ' The grid's empty new row is left out. Each remaining row becomes "receipt=amount",
            ' and the total row shows "    Total  -" in the receipt column.
            Dim Rows = F.DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(R) Not R.IsNewRow).Select(Function(R) R.Cells("RECIEPT_NO").Value & "=" & R.Cells("AMOUNT").Value).ToArray
            ' Code gives 100 + 250 = 350. The cancelled 900 and May's 50 drop out. Other gives
            ' 400.
            Assert.Equal(If(Run = Code, {"10701=100", "10702=250", "    Total  -=350"}, {"10704=400", "    Total  -=400"}), Rows)
            Assert.Equal(If(Run = Code, 350D, 400D), CDec(F.Lbl_TA.Text))
        Next
        F.Close()
    End Sub

    <Fact>
    Public Sub StateWiseReportListsTheStatesDonationsWithTheirTotal()
        UseCodes()
        Dim Code = District("DIST " & Tag, "STATE " & Tag)
        ' The Other district is in a different state, so B's 400 is not in this report.
        Dim Other = District("OTHER " & Tag, "ELSE " & Tag)
        Donor(Tag & "A", "A", Code) : Donor(Tag & "B", "B", Other)
        Donation(Tag & "A", 10801, "2033-06-01", 100)
        Donation(Tag & "A", 10802, "2033-06-03", 300)
        Donation(Tag & "B", 10803, "2033-06-02", 400)
        Dim F As StateWiseReport = OpenDonation(Forms.AddressBookMDI.TSMStateWiseReport)
        F.CmbState.SelectedItem = "STATE " & Tag
        Assert.Equal("INDIA", F.LblCountry.Text)
        F.DTP1.Value = #6/1/2033# : F.DTP2.Value = #6/30/2033#
        F.BtnExecute.PerformClick()
        Dim Rows = F.DataGridView1.Rows.Cast(Of DataGridViewRow).ToList
        ' Dates are shown as dd-MM-yyyy, newest first. The total row has an empty date.
        Assert.Equal({"03-06-2033", "01-06-2033", ""}, Rows.Select(Function(R) R.Cells("DONATION_DATE").Value.ToString).ToArray)
        ' Receipts are shown as 802 and 801, without the stored leading 10. The total row carries
        ' "Total Amount=" in this column.
        Assert.Equal({"802", "801", "Total Amount="}, Rows.Select(Function(R) R.Cells("RECEIPT_NO").Value.ToString).ToArray)
        ' The total row's amount is 100 + 300 = 400.
        Assert.Equal(400D, CDec(Rows.Last.Cells("AMOUNT").Value))
        F.Close()
    End Sub

    <Fact>
    Public Sub HeadWiseReportTotalsTheHeadsDonations()
        UseCodes()
        Dim Code = District("DIST " & Tag, "STATE " & Tag)
        Donor(Tag & "A", "A", Code)
        Donation(Tag & "A", 10901, "2033-07-01", 100)
        Donation(Tag & "A", 10902, "2033-07-02", 200)
        ' Under head OTHER, the 700 is outside GENERAL and must not count.
        Donation(Tag & "A", 10903, "2033-07-02", 700, head:="OTHER")
        Dim F As HeadWiseReport = OpenDonation(Forms.AddressBookMDI.TSMHWR)
        Assert.Equal("TRUST " & Tag & ",CENTRE " & Tag, F.LblTitle.Text)
        F.CmbDonationHead.SelectedItem = "GENERAL"
        F.DTP1.Value = #7/1/2033# : F.DTP2.Value = #7/31/2033#
        F.TSMExecute.PerformClick()
        ' GENERAL totals 100 + 200 = 300.
        Assert.Equal(300D, CDec(F.TSLTotalAmount.Text))
        ' The head column is left out of the grid, because one head is picked for the whole
        ' report.
        Assert.False(F.DataGridView1.Columns.Contains("DONATION_HEAD"))
        F.Close()
    End Sub

    <Fact>
    Public Sub ReportHeadWiseCountsAndTotalsTheDonations()
        UseCodes()
        Dim Code = District("DIST " & Tag, "STATE " & Tag)
        Donor(Tag & "A", "A", Code)
        Donation(Tag & "A", 11001, "2033-08-01", 100)
        Donation(Tag & "A", 11002, "2033-08-02", 250)
        ' The cancelled 900 is left out, which gives 2 donors and 100 + 250 = 350.
        Donation(Tag & "A", 11003, "2033-08-02", 900, status:="'CANCEL'")
        Dim F As ReportHeadWise = OpenDonation(Forms.AddressBookMDI.HeadWiseReportToolStripMenuItem)
        F.DTP1.Value = #8/1/2033# : F.DTP2.Value = #8/31/2033#
        F.Btn_Report.PerformClick()
        Assert.Equal({"2", "350"}, {F.lblTotalDonator.Text, F.LblTotalAmount.Text})
        ' The STATE column comes from the donor's district.
        Assert.Equal("STATE " & Tag, F.DataGridView1.Rows(0).Cells("STATE").Value)
        F.Close()
    End Sub

    <Fact>
    Public Sub MoreMasterAddsTheDistrictUnderTheNextCode()
        UseCodes()
        ' The highest district code before the add. The new district must get a higher one.
        Dim Before = CInt(Scalar(ConSydaraBen, "SELECT MAX(DISTRICT_CODE) FROM DISTRICT_MASTER"))
        Dim F As MoreMaster = OpenDonation(Forms.AddressBookMDI.OtherMasterToolStripMenuItem)
        F.Txt_District.Text = "NEW " & Tag
        F.Txt_State.Text = "STATE " & Tag
        F.Txt_Country.Text = "INDIA"
        F.TxtCountryCode.Text = "91"
        Pick(F.Cmb_DistrictActive, "Y")
        ' Button6 saves the district under Answering with Yes. The grid must then list it.
        Answering(DialogResult.Yes, Sub() F.Button6.PerformClick())
        Assert.True(CInt(Scalar(ConSydaraBen, "SELECT DISTRICT_CODE FROM DISTRICT_MASTER WHERE DISTRICT='NEW " & Tag & "'")) > Before)
        Assert.Contains("NEW " & Tag, F.DGV_DISTRICT.Rows.Cast(Of DataGridViewRow).Select(Function(R) Convert.ToString(R.Cells("DISTRICT").Value)))
        F.Close()
    End Sub

    <Fact>
    Public Sub ReceiptNoPrefixMasterModifiesThePrefixPicked()
        UseCodes()
        ' Its Add numbers codes MAX+1 in numeric(2,0), which the shared database may have outgrown: the row is of this test.
        Dim Code = New Random().Next(1000, 1000000000)
        ' The row is bound to centre "1". The modify below moves it to centre Num.
        Exec(ConSydaraBen, "INSERT INTO RECEIPT_NO_PREFIX_MASTER(RECEIPT_NO_PREFIX_CODE,RECEIPT_NO_PREFIX_TITLE,DONATION_CENTRE_CODE,ACTIVE) VALUES(" & Code & ",'OLD" & Tag & "','1','Y')")
        Dim F As ReceiptNoPrefixMaster = OpenDonation(Forms.AddressBookMDI.TSMReceiptNoPrefix)
        ' Modify mode is entered before a row is picked.
        F.BtnModify.PerformClick()
        Dim Row = F.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(R) Convert.ToString(R.Cells("RECEIPT_NO_PREFIX_TITLE").Value) = "OLD" & Tag)
        F.DataGridView1.CurrentCell = Row.Cells(0)
        ' Setting CurrentCell does not raise CellClick, so the private handler is invoked with the
        ' row's index to load it for editing.
        GetType(ReceiptNoPrefixMaster).GetMethod("DataGridView1_CellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F, {F.DataGridView1, New DataGridViewCellEventArgs(0, Row.Index)})
        F.TxtReceiptNoPrefixTitle.Text = "P" & Tag
        F.CmbDonationCentre.SelectedValue = Num
        Answering(DialogResult.Yes, Sub() F.BtnModifySave.PerformClick())
        ' The code stays the same, while the title and centre change, so the row is found by code
        ' and new centre together.
        Assert.Equal("P" & Tag, Scalar(ConSydaraBen, "SELECT RECEIPT_NO_PREFIX_TITLE FROM RECEIPT_NO_PREFIX_MASTER WHERE RECEIPT_NO_PREFIX_CODE=" & Code & " AND DONATION_CENTRE_CODE='" & Num & "'"))
        F.Close()
    End Sub

    ''' <summary>AddNewPerson as the e-mail and SMS window opens it, a member of this test's group filled in.</summary>
    Private Function Enrol(ByVal name As String, ByVal cell As String) As AddNewPerson
        Dim F As AddNewPerson = OpenEmailSms(Forms.MDIEmailSmsSystem.TSMAddNewPerson)
        Pick(F.CmbMemberTitle, "Mr.")
        Pick(F.CmbMembershipCategory, "G" & Tag)
        F.TxtMemberName.Text = name
        ' Surname and membership number take the tag, so the enrolled row can be found by them.
        F.TxtMemberSurname.Text = "S" & Tag
        F.TxtMembershipNo.Text = "M" & Tag
        F.MTxtCellNo.Text = cell
        ' The e-mail is the name in lower case, then the tag, at example.org, as in ravi plus the
        ' tag.
        F.TxtEmailID.Text = name.ToLower & Tag & "@example.org"
        Return F
    End Function

    Private Function Cell() As String
        ' This is "9" and nine digits from the tag's hash, zero-padded, ten digits in all. The
        ' hash stays the same within one run, so each call in a test gives the same number.
        Return "9" & (Math.Abs(Tag.GetHashCode) Mod 1000000000).ToString("000000000")
    End Function

    <Fact>
    Public Sub AddNewPersonEnrolsTheMemberInTheCategory()
        Dim Code = Group()
        Dim F = Enrol("RAVI", Cell())
        Answering(DialogResult.Yes, Sub() F.BtnEnroll.PerformClick())
        ' The stored category code must be the code of the group picked by name.
        Assert.Equal(Code, CInt(Scalar(ConSydaraBen, "SELECT MEMBERSHIP_CATEGORY_CODE FROM MEMBER_DETAIL WHERE MEMBERSHIP_NO='M" & Tag & "' AND MEMBER_NAME='RAVI' AND CELL_NO='" & Cell() & "'")))
        F.Close()
    End Sub

    <Fact>
    Public Sub AddNewPersonRefusesACellNoAlreadyEnrolled()
        Group()
        Dim F = Enrol("RAVI", Cell())
        Answering(DialogResult.Yes, Sub() F.BtnEnroll.PerformClick())
        ' The second member differs in name and e-mail but reuses the same cell number.
        F.TxtMemberName.Text = "OTHER"
        F.MTxtCellNo.Text = Cell()
        F.TxtEmailID.Text = "other" & Tag & "@example.org"
        Answering(DialogResult.Yes, Sub() F.BtnEnroll.PerformClick())
        ' The duplicates grid is shown, and the cell number still has one row.
        Assert.True(F.DGVDuplicateEntry.Visible)
        Assert.Equal(1, CInt(Scalar(ConSydaraBen, "SELECT COUNT(*) FROM MEMBER_DETAIL WHERE CELL_NO='" & Cell() & "'")))
        F.Close()
    End Sub

    ''' <summary>A member of this test's group, enrolled as AddNewPerson stores one.</summary>
    Private Sub Member(ByVal code As Integer, ByVal name As String, ByVal cell As String)
        ' Membership number is the name and the tag, as "OLD" and the tag, with the surname "S"
        ' and the tag. USER_CODE is left empty.
        Exec(ConSydaraBen, "INSERT INTO MEMBER_DETAIL(MEMBER_NAME_TITLE,MEMBER_NAME,MEMBER_SURNAME,MEMBERSHIP_NO,MEMBERSHIP_CATEGORY_CODE,CELL_NO,EMAIL_ID,USER_CODE) VALUES('Mr.','" &
             name & "','S" & Tag & "','" & name & Tag & "'," & code & ",'" & cell & "','" & name & Tag & "@example.org','')")
    End Sub

    <Fact>
    Public Sub UpdateMemberDetailSavesTheEditOfTheMemberFound()
        Dim Code = Group()
        Member(Code, "OLD", "9000000001")
        Dim F As UpdateMemberDetail = OpenEmailSms(Forms.MDIEmailSmsSystem.TSMUpdateRecord)
        Pick(F.CmbMembership, "G" & Tag)
        ' A search at SearchBy index 1 for "OLD" and the tag, the membership number Member gave,
        ' must find exactly one row.
        F.CmbSearchBy.SelectedIndex = 1
        F.RDBSearchOn.Checked = True
        F.TxtSearchValue.Text = "OLD" & Tag
        F.BtnSearch.PerformClick()
        Assert.Equal(1, F.DataGridView1.Rows.Count)
        ' SelectRows(0) loads the found row into the edit fields, with the category shown by its
        ' name.
        F.SelectRows(0)
        Assert.Equal("G" & Tag, F.CmbMembershipCategory.Text)
        F.TxtMemberName.Text = "NEW"
        Answering(DialogResult.Yes, Sub() F.BtnEnroll.PerformClick())
        Assert.Equal("NEW", Scalar(ConSydaraBen, "SELECT MEMBER_NAME FROM MEMBER_DETAIL WHERE MEMBERSHIP_NO='OLD" & Tag & "'"))
        ' Only the name changed. The category code stays the group's.
        Assert.Equal(Code, CInt(Scalar(ConSydaraBen, "SELECT MEMBERSHIP_CATEGORY_CODE FROM MEMBER_DETAIL WHERE MEMBERSHIP_NO='OLD" & Tag & "'")))
        F.Close()
    End Sub

    <Fact>
    Public Sub SearchRecordFindsTheMembersByPartOfTheCellNo()
        Dim Code = Group()
        Member(Code, "A", "9111100001")
        Member(Code, "B", "9222200002")
        Member(Code, "C", "9111100003")
        Dim F As SearchRecord = OpenEmailSms(Forms.MDIEmailSmsSystem.TSMSearchRecord)
        ' WaitFor holds until the category combo has items, so it is filled before a category is
        ' picked.
        Assert.True(WaitFor(Function() F.CmbMembershipCategory.Items.Count > 0))
        Pick(F.CmbMembershipCategory, "G" & Tag)
        F.BtnSearchDisplay.PerformClick()
        F.CmbSearchBy.SelectedIndex = 2
        ' "91111" is part of A's and C's numbers but not B's. They are sorted before the compare,
        ' because the grid order is not part of the rule.
        F.TxtSearchValue.Text = "91111"
        F.BtnSearch.PerformClick()
        Assert.Equal({"9111100001", "9111100003"}, F.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(R) R.Cells("CELL_NO").Value.ToString).OrderBy(Function(S) S).ToArray)
        ' The label text is matched word for word, including "founded".
        Assert.Equal("Total no. of records founded: 2", F.LblMessage.Text)
        F.Close()
    End Sub

    <Fact>
    Public Sub MembershipwiseReportListsTheCategorysMembers()
        Dim Code = Group()
        Member(Code, "A", "9111100001")
        Member(Code, "B", "9222200002")
        Dim F As MembershipwiseReport = OpenEmailSms(Forms.MDIEmailSmsSystem.TSMemberWiseReport)
        ' As in the search test, WaitFor holds until the categories are listed before one is
        ' picked.
        Assert.True(WaitFor(Function() F.CmbMembershipCategory.Items.Count > 0))
        Pick(F.CmbMembershipCategory, "G" & Tag)
        F.BtnProcess.PerformClick()
        ' Each name is shown as title, name and surname joined by spaces, in the order of
        ' insertion.
        Assert.Equal({"Mr. A S" & Tag, "Mr. B S" & Tag}, F.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(R) R.Cells("MEMBER_NAME").Value.ToString).ToArray)
        Assert.Equal("Total no. of Members is : 2", F.LblMessage.Text)
        F.Close()
    End Sub

    <Fact>
    Public Sub EmailSenderMasterAddsTheSenderOnceOnly()
        Dim F As EmailSenderMaster = OpenEmailSms(Forms.MDIEmailSmsSystem.TSMIEmailSenderMaster)
        ' The same sender is added twice, each time under Answering with OK. The count below shows
        ' the second add stores nothing.
        For Each Try_ In {1, 2}
            F.TxtSenderName.Text = "Sender " & Tag
            F.TxtEmailID.Text = "s" & Tag & "@example.org"
            F.TxtPassword.Text = "pw" : F.TxtConfirmPassword.Text = "pw"
            F.TxtPort.Text = "2525" : F.TxtHostName.Text = "127.0.0.1"
            Answering(DialogResult.OK, Sub() F.BtnAddSender.PerformClick())
        Next
        Assert.Equal(1, CInt(Scalar(ConSydaraBen, "SELECT COUNT(*) FROM EMAIL_ID_MASTER WHERE EMAIL_FROM='s" & Tag & "@example.org' AND HOST='127.0.0.1' AND PORT='2525' AND ACTIVE='Y'")))
        ' View Detail lists the sender by name in DGVSenderDetail.
        F.BtnViewDetail.PerformClick()
        Assert.Contains("Sender " & Tag, F.DGVSenderDetail.Rows.Cast(Of DataGridViewRow).Select(Function(R) Convert.ToString(R.Cells("SENDER_NAME").Value)))
        F.Close()
    End Sub
End Class
