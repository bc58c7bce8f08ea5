' Handles a donor lookup and donation entry screen. A selected donor ID loads the record into
' DataGridView1, and UNDO copies that grid row into the edit fields after first saving the fields
' into module-level variables. REDU puts the saved values back, so the Button9 path (COMBOSETTING,
' UNDO, NAMESETTING) and the Button11 path (RECOMBOSETTING, REDU, NAME_RESETTING) undo each other.
' The message region builds an SMS sent by HTTP GET, logs send outcomes in MESSAGE_SEND, finds the
' dialling prefix with CountryCode, and inserts the donation inside the caller's transaction.
' Every query reuses the shared SQL string and the ConSydaraBen connection.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Net
Imports ITDepartment.Module1
Partial Public Class Sydara
    Inherits System.Windows.Forms.Form

    ' GOTO WINDOW COMMAND BUTTON
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' Opens the shared OptionForm inside AddressBookMDI with Save and Enable on and Cancel
        ' off. Button6 and Button5 open the same form and differ only in which of these three
        ' buttons are left enabled.
        OptionForm.MdiParent = AddressBookMDI
        OptionForm.Show()
        OptionForm.Btn_Cancel.Enabled = False
        OptionForm.Btn_Save.Enabled = True
        OptionForm.BtnEnable.Enabled = True

    End Sub

    ''' <summary>
    ''' Cancel is the only one of the three buttons left enabled here.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        OptionForm.MdiParent = AddressBookMDI
        OptionForm.Show()
        OptionForm.Btn_Cancel.Enabled = True
        OptionForm.Btn_Save.Enabled = False
        OptionForm.BtnEnable.Enabled = False

    End Sub

    ' GIFT ENTRY FORM CLOSE COMMAND BUTTON
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

        Close()

    End Sub


    ''' <summary>
    ''' Opens OptionForm with Cancel, Save and Enable all disabled.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        OptionForm.MdiParent = AddressBookMDI
        OptionForm.Show()
        OptionForm.Btn_Cancel.Enabled = False
        OptionForm.Btn_Save.Enabled = False
        OptionForm.BtnEnable.Enabled = False

    End Sub

    ''' <summary>
    ''' Runs only when the name combo holds a non-blank selected value, which is used as the ID_NO
    ''' key. The INNER JOIN on the district code returns no row for a donor whose district has no
    ''' DISTRICT_MASTER entry. The aliases DONAR_NAME, ADDRESS1 to ADDRESS3, OFFICIAL_PHONE_NO and
    ''' so on are the exact column names UNDO reads from the grid, so renaming one here breaks UNDO.
    ''' </summary>
    Private Sub Txt_FName_KeyUp()

        If Txt_FName.SelectedValue Is Nothing OrElse Txt_FName.SelectedValue.ToString.Trim = "" Then Exit Sub
        SQL = "SELECT G.NAME AS DONAR_NAME,G.NEXT_OF_KIN,G.DOB,G.VILLEGE_POST AS ADDRESS1,G.TALUK AS ADDRESS2,G.ADDRESS2 AS ADDRESS3,G.SEX,G.PHOTO,G.AGE,G.ID_NO,G.REG_DATE,D.DISTRICT,D.STATE,D.COUNTRY,G.OFFICIAL_ADDRESS,G.PINCODE,G.MOB_NO1,G.MOB_NO2,G.PHONE_NO1 AS OFFICIAL_PHONE_NO,G.PHONE_NO2 AS RESIDENCE_PHONE_NO,G.E_MAIL1 AS E_MAIL_ID,G.E_MAIL2 AS OFFICIAL_E_MAIL_ID,G.FAX_NO1 AS FAX_NO,G.FAX_NO2 AS OFFICIAL_FAX_NO,G.QUALIFICATION,G.PROFESSION,G.GROUP_TYPE,G.PAN_NO,G.FAMILY,CP_NAME,CP_CELL_NO,CP_OFFICE_NO,CP_EMAIL_ID FROM SYDARA_DB G INNER JOIN DISTRICT_MASTER D ON G.DISTRICT=D.DISTRICT_CODE WHERE G.ID_NO=@ID_NO"
        Dim MyCommand As New SqlClient.SqlDataAdapter(SQL, ConSydaraBen)
        MyCommand.SelectCommand.Parameters.AddWithValue("@ID_NO", Txt_FName.SelectedValue.ToString)
        Dim MyDataSet As New DataSet
        MyCommand.Fill(MyDataSet, "SYDARA_DB")
        ' Binding rebuilds the grid columns from the freshly filled table. Tables(0) is the only
        ' table in the new DataSet.
        DataGridView1.DataSource = MyDataSet.Tables(0)
        MyCommand = Nothing
        MyDataSet = Nothing
        ' The grid stays visible only when the lookup matched at least one row.
        If DataGridView1.Rows.Count = 0 Then
            DataGridView1.Visible = False
        Else
            DataGridView1.Visible = True
        End If

    End Sub

    Private Sub Button8_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.LostFocus

        ' Tabbing or clicking away from the close button sends focus back to the title combo.
        Cmb_Title.Focus()

    End Sub

    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ' Opens MoreMaster as a child of the same MDI parent.
        MoreMaster.MdiParent = AddressBookMDI
        MoreMaster.Show()

    End Sub

    ''' <summary>
    ''' Loads only districts with ACTIVE='Y', sorted by name. The combo shows the name and returns
    ''' DISTRICT_CODE as its value. STATE and COUNTRY also travel in the bound rows.
    ''' </summary>
    Private Sub DISTRICT()

        Dim ADP_DISTRICT As New SqlClient.SqlDataAdapter
        Dim DST_DISTRICT As New DataSet
        SQL = "SELECT DISTRICT_CODE,DISTRICT,STATE,COUNTRY FROM DISTRICT_MASTER WHERE ACTIVE='Y' ORDER BY DISTRICT"
        ADP_DISTRICT = New SqlClient.SqlDataAdapter(SQL, ConSydaraBen)
        ADP_DISTRICT.Fill(DST_DISTRICT, "DISTRICT_MASTER")
        Cmb_District.DisplayMember = "DISTRICT"
        Cmb_District.ValueMember = "DISTRICT_CODE"
        ' DataSource is assigned last so that the display and value members are already in place
        ' when binding happens.
        Cmb_District.DataSource = DST_DISTRICT.Tables("DISTRICT_MASTER")

    End Sub

    ''' <summary>
    ''' Switches to donation mode for the donor in the grid. COMBOSETTING must run before UNDO
    ''' because only DropDown-style combos accept Text values that are not among their items. UNDO
    ''' then saves the typed entries and loads the grid row. The register buttons are disabled, the
    ''' name boxes widen, and the donation date appears.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        COMBOSETTING()
        UNDO()
        BtnRegister_Donation.Enabled = False
        Btn_Register.Enabled = False
        Btn_Donation.Enabled = True
        NAMESETTING()
        Txt_FName.Enabled = False
        Label48.Visible = True
        DTP_DonDate.Visible = True

    End Sub

    ''' <summary>
    ''' Hides both title combos and stretches the two name boxes over their space. Moving x from 151
    ''' to 93 and widening from 286 to 344 keeps the right edge at 437 (151+286 = 93+344).
    ''' NAME_RESETTING restores the exact original geometry.
    ''' </summary>
    Public Sub NAMESETTING()
        Cmb_Title.Visible = False
        Cmb_NOK.Visible = False
        Txt_FName.Size = New Size(344, 22)
        Txt_NOK.Size = New Size(344, 22)
        Txt_FName.Location = New Point(93, 27)
        Txt_NOK.Location = New Point(93, 50)

    End Sub

    Private Sub NAME_RESETTING()
        Cmb_Title.Visible = True
        Cmb_NOK.Visible = True
        Txt_FName.Size = New Size(286, 23)
        Txt_NOK.Size = New Size(286, 23)
        Txt_FName.Location = New Point(151, 27)
        Txt_NOK.Location = New Point(151, 50)


    End Sub


    ''' <summary>
    ''' Works in two halves. First every edit field is saved into module-level variables, then each
    ''' field is overwritten from DataGridView1.CurrentRow. The saving must come first or the typed
    ''' values are lost. REDU reads the same variables back, so a field added to one method needs
    ''' the matching line in the other.
    ''' </summary>
    Private Sub UNDO()

        ID_NO = LBL_ID.Text
        ADDRESS1 = Txt_VP.Text
        ADDRESS2 = Txt_Taluk.Text
        ADDRESS3 = Txt_Address2.Text
        AGE = Txt_Age.Text
        DOB = MS_DOB.Text
        DST = Cmb_District.Text
        STATE = Lbl_State.Text
        COUNTRY = Lbl_Country.Text

        PINCODE = Txt_PinCode.Text
        PANNO = TxtPanCardNo.Text
        PN1 = Txt_PhoneNo1.Text
        PN2 = Txt_PhoneNo2.Text
        MN1 = Txt_MobNo1.Text
        MN2 = Txt_MobNo2.Text
        EM1 = Txt_Email1.Text
        EM2 = Txt_Email2.Text
        FN1 = Txt_FaxNo1.Text
        FN2 = Txt_FaxNo2.Text
        QUALIFICATION = Cmb_Qualification.Text
        PROFESSION = Cmb_Profession.Text
        GROUP = Cmb_Group.Text
        S = Cmb_Sex.Text
        REG_DATE = DTP1.Value.Date
        FAMILY_GROUP = CmbFamilyGroup.Text

        DONATOR_NAME = Txt_FName.Text
        NEXT_OF_KIN = Txt_NOK.Text

        OfficialAddress = TxtOfficialAddress.Text
        CPName = TxtContactPersonName.Text
        CPCellNo = TxtContactPersonCellNo.Text
        CPOfficeNo = TxtContactPersonOfficeNo.Text
        CPEmailID = TxtContactPersonEmailID.Text

        ' A NULL in these text columns becomes empty text, as the contact-person columns
        ' below do through ToString.
        Txt_VP.Text = CellText(DataGridView1.CurrentRow.Cells("ADDRESS1").Value)
        Txt_Taluk.Text = CellText(DataGridView1.CurrentRow.Cells("ADDRESS2").Value)
        Txt_Address2.Text = CellText(DataGridView1.CurrentRow.Cells("ADDRESS3").Value)
        Txt_Age.Text = CellText(DataGridView1.CurrentRow.Cells("AGE").Value)
        MS_DOB.Text = CellText(DataGridView1.CurrentRow.Cells("DOB").Value)
        Cmb_District.Text = CellText(DataGridView1.CurrentRow.Cells("DISTRICT").Value)

        Txt_PinCode.Text = CellText(DataGridView1.CurrentRow.Cells("PINCODE").Value)
        TxtPanCardNo.Text = CellText(DataGridView1.CurrentRow.Cells("PAN_NO").Value)
        Txt_PhoneNo1.Text = CellText(DataGridView1.CurrentRow.Cells("OFFICIAL_PHONE_NO").Value)
        Txt_PhoneNo2.Text = CellText(DataGridView1.CurrentRow.Cells("RESIDENCE_PHONE_NO").Value)
        Txt_MobNo1.Text = CellText(DataGridView1.CurrentRow.Cells("MOB_NO1").Value)
        Txt_MobNo2.Text = CellText(DataGridView1.CurrentRow.Cells("MOB_NO2").Value)
        Txt_Email1.Text = CellText(DataGridView1.CurrentRow.Cells("E_MAIL_ID").Value)
        Txt_Email2.Text = CellText(DataGridView1.CurrentRow.Cells("OFFICIAL_E_MAIL_ID").Value)
        Txt_FaxNo1.Text = CellText(DataGridView1.CurrentRow.Cells("FAX_NO").Value)
        Txt_FaxNo2.Text = CellText(DataGridView1.CurrentRow.Cells("OFFICIAL_FAX_NO").Value)
        Cmb_Qualification.Text = CellText(DataGridView1.CurrentRow.Cells("QUALIFICATION").Value)
        Cmb_Profession.Text = CellText(DataGridView1.CurrentRow.Cells("PROFESSION").Value)
        Cmb_Group.Text = CellText(DataGridView1.CurrentRow.Cells("GROUP_TYPE").Value)
        Cmb_Sex.Text = CellText(DataGridView1.CurrentRow.Cells("SEX").Value)
        ' REG_DATE is assigned as the raw cell value because the picker takes a Date, not text.
        DTP1.Value = DataGridView1.CurrentRow.Cells("REG_DATE").Value
        CmbFamilyGroup.Text = CellText(DataGridView1.CurrentRow.Cells("FAMILY").Value)

        ' The ID label now names the donor in the grid row, which MessageSendEntry and
        ' savedonation later read.
        LBL_ID.Text = CellText(DataGridView1.CurrentRow.Cells("ID_NO").Value)
        Txt_FName.Text = CellText(DataGridView1.CurrentRow.Cells("DONAR_NAME").Value)
        Txt_NOK.Text = CellText(DataGridView1.CurrentRow.Cells("NEXT_OF_KIN").Value)
        Lbl_Country.Text = CellText(DataGridView1.CurrentRow.Cells("COUNTRY").Value)
        Lbl_State.Text = CellText(DataGridView1.CurrentRow.Cells("STATE").Value)

        TxtOfficialAddress.Text = DataGridView1.CurrentRow.Cells("OFFICIAL_ADDRESS").Value.ToString
        TxtContactPersonName.Text = DataGridView1.CurrentRow.Cells("CP_NAME").Value.ToString
        TxtContactPersonCellNo.Text = DataGridView1.CurrentRow.Cells("CP_CELL_NO").Value.ToString
        TxtContactPersonOfficeNo.Text = DataGridView1.CurrentRow.Cells("CP_OFFICE_NO").Value.ToString
        TxtContactPersonEmailID.Text = DataGridView1.CurrentRow.Cells("CP_EMAIL_ID").Value.ToString

    End Sub

    ''' <summary>
    ''' Turns Nothing or DBNull into an empty string and anything else into CStr, so an AGE cell of
    ''' 42 becomes "42".
    ''' </summary>
    Private Function CellText(ByVal Value As Object) As String
        If Value Is Nothing OrElse IsDBNull(Value) Then Return ""
        Return CStr(Value)
    End Function

    ''' <summary>
    ''' Inverse of UNDO: each field gets back the value saved before the grid row was loaded. Any
    ''' exception is swallowed, so fields after a failing assignment keep their current values.
    ''' </summary>
    Private Sub REDU()

        Try
            Txt_VP.Text = ADDRESS1
            Txt_Taluk.Text = ADDRESS2
            Txt_Address2.Text = ADDRESS3
            Txt_Age.Text = AGE
            MS_DOB.Text = DOB
            Cmb_District.Text = DST
            Lbl_State.Text = STATE
            Lbl_Country.Text = COUNTRY

            Txt_PinCode.Text = PINCODE
            TxtPanCardNo.Text = PANNO
            Txt_PhoneNo1.Text = PN1
            Txt_PhoneNo2.Text = PN2
            Txt_MobNo1.Text = MN1
            Txt_MobNo2.Text = MN2
            Txt_Email1.Text = EM1
            Txt_Email2.Text = EM2
            Txt_FaxNo1.Text = FN1
            Txt_FaxNo2.Text = FN2
            Cmb_Qualification.Text = QUALIFICATION
            Cmb_Profession.Text = PROFESSION
            Cmb_Group.Text = GROUP
            Cmb_Sex.Text = S
            ' REG_DATE was saved as DTP1.Value.Date, so the restored picker value carries no time
            ' part.
            DTP1.Value = REG_DATE
            CmbFamilyGroup.Text = FAMILY_GROUP
            LBL_ID.Text = ID_NO
            Txt_FName.Text = DONATOR_NAME
            Txt_NOK.Text = NEXT_OF_KIN


            TxtOfficialAddress.Text = OfficialAddress
            TxtContactPersonName.Text = CPName
            TxtContactPersonCellNo.Text = CPCellNo
            TxtContactPersonOfficeNo.Text = CPOfficeNo
            TxtContactPersonEmailID.Text = CPEmailID

        Catch EX As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Leaves donation mode in the reverse order of Button9. RECOMBOSETTING re-enables only the
    ''' four group boxes, so the nine controls that COMBOSETTING disabled one by one are re-enabled
    ''' explicitly below.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click

        RECOMBOSETTING()
        REDU()
        BtnRegister_Donation.Enabled = True
        Btn_Register.Enabled = True
        Btn_Donation.Enabled = False
        NAME_RESETTING()
        Txt_FName.Enabled = True
        Label48.Visible = False
        DTP_DonDate.Visible = False
        DTP1.Enabled = True
        Txt_NOK.Enabled = True
        MS_DOB.Enabled = True
        Cmb_Sex.Enabled = True
        Txt_Age.Enabled = True
        Txt_MobNo2.Enabled = True
        Txt_Email1.Enabled = True
        TxtPanCardNo.Enabled = True
        Txt_FaxNo1.Enabled = True
        ' Calls the title combo's change handler directly with a plain Object and empty EventArgs
        ' so its logic runs again for the restored title.
        Cmb_Title_SelectedIndexChanged(New Object, New EventArgs)
        Cmb_Title.Focus()

    End Sub

    ''' <summary>
    ''' DropDown style lets the combos display texts loaded by UNDO even when those texts are not
    ''' list items. Four group boxes and nine single controls are locked. RECOMBOSETTING undoes the
    ''' styles and group boxes, and Button11 undoes the single controls.
    ''' </summary>
    Public Sub COMBOSETTING()
        Cmb_Sex.DropDownStyle = ComboBoxStyle.DropDown
        Cmb_Qualification.DropDownStyle = ComboBoxStyle.DropDown
        Cmb_Profession.DropDownStyle = ComboBoxStyle.DropDown
        Cmb_Group.DropDownStyle = ComboBoxStyle.DropDown
        CmbFamilyGroup.DropDownStyle = ComboBoxStyle.DropDown

        GroupBox2.Enabled = False
        GroupBox3.Enabled = False
        GroupBox4.Enabled = False
        GroupBox7.Enabled = False


        DTP1.Enabled = False
        Txt_NOK.Enabled = False
        MS_DOB.Enabled = False
        Cmb_Sex.Enabled = False
        Txt_Age.Enabled = False
        Txt_MobNo2.Enabled = False
        Txt_Email1.Enabled = False
        TxtPanCardNo.Enabled = False
        Txt_FaxNo1.Enabled = False

    End Sub

    ''' <summary>
    ''' Restores list-only combos and re-enables the group boxes, but not the single controls
    ''' COMBOSETTING disabled.
    ''' </summary>
    Private Sub RECOMBOSETTING()
        Cmb_Sex.DropDownStyle = ComboBoxStyle.DropDownList
        Cmb_Qualification.DropDownStyle = ComboBoxStyle.DropDownList
        Cmb_Profession.DropDownStyle = ComboBoxStyle.DropDownList
        Cmb_Group.DropDownStyle = ComboBoxStyle.DropDownList
        CmbFamilyGroup.DropDownStyle = ComboBoxStyle.DropDownList

        GroupBox2.Enabled = True
        GroupBox3.Enabled = True
        GroupBox4.Enabled = True
        GroupBox7.Enabled = True

    End Sub
    Private Sub TxtPanCardNo_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPanCardNo.LostFocus

    End Sub

#Region "Message Code"
    ''' <summary>
    ''' Returns "OK" when the gateway's first reply line carries a transaction ID and "Error" when
    ''' it does not. It returns "ErrorTry" for any exception, including a missing company row or a
    ''' network failure. Every outcome shows GrbMobileMessage. CountryCodeVar must already be set by
    ''' CountryCode, because it is prefixed to MobNo.
    ''' </summary>
    Public Function SendingSMS(ByVal MobNo As String) As String
        Try
            Dim WbReq As WebRequest
            Dim WbRes As WebResponse
            ' The proxy and its credentials are always built, but they are attached only when
            ' VarProxySetting is "On".
            Dim Proxy As New WebProxy(ProxyIP, ProxyPort)
            Dim MyCommand As SqlDataAdapter
            Dim MyDataSet As DataSet
            Dim SMSAddress As String
            Dim SMSTranID As String
            Dim SendMsg As String
            Dim ShortCompany As String
            Dim MessageTitle As String
            Proxy.Credentials = New NetworkCredential(NetUserName, NetPassword)

            SQL = "SELECT COMPANY_SHORTCUT,MESSAGE_TITLE FROM COMPANY_NAME_MASTER WHERE COMPANY_CODE=@COMPANY_CODE"
            MyCommand = New SqlClient.SqlDataAdapter(SQL, ConSydaraBen)
            MyCommand.SelectCommand.Parameters.AddWithValue("@COMPANY_CODE", If(company_code, ""))
            MyDataSet = New DataSet
            MyCommand.Fill(MyDataSet, "COMPANY_NAME_MASTER")
            ' Rows(0) throws when no row matches company_code, and the outer Catch turns that into
            ' "ErrorTry".
            ShortCompany = Trim(MyDataSet.Tables("COMPANY_NAME_MASTER").Rows(0)("COMPANY_SHORTCUT").ToString)
            MessageTitle = Trim(MyDataSet.Tables("COMPANY_NAME_MASTER").Rows(0)("MESSAGE_TITLE").ToString)
            MyCommand = Nothing
            MyDataSet = Nothing

            ' For company code 2 with RdbYes checked, the text carries the date from
            ' DtpBhojanDate. Every other case sends the thank-you text with the trimmed amount and
            ' the company short name.
            If company_code = 2 And RdbYes.Checked = True Then
                ' VB turns a midnight Date into a string holding only the date, formatted by the
                ' current culture.
                SendMsg = "Sadhu Bhojan will be arrange on your behalf on " & DtpBhojanDate.Value.Date & " . You are cordially invited. Gurudev bless you. Thanks"

            Else
                SendMsg = "Thank you very much for your kind donation of Rs. " & Trim(TxtAmount.Text) & " in our " & ShortCompany & ". Gurudev bless you. Thanks"

            End If
            ' The recipient is CountryCodeVar followed by MobNo, so "1" and "5550100" are sent as
            ' "15550100". MessageTitle goes in as the sender ID.
            SMSAddress = "http://sms.mobile-media.in/api/sendsms.php?usr=" & SMSLoginID & "&pass=" & SMSLoginPass & "&mt=0&fl=0&msisdn=" & CountryCodeVar & MobNo & "&gw=" & GateWay & "&sid=" & MessageTitle & "&msg=" & SendMsg
            WbReq = WebRequest.Create(SMSAddress)
            If VarProxySetting = "On" Then WbReq.Proxy = Proxy
            WbRes = WbReq.GetResponse
            ' The response is closed even when reading the stream fails.
            Try
                Using SIRead As New IO.StreamReader(WbRes.GetResponseStream)
                    SMSTranID = SIRead.ReadLine
                End Using
            Finally
                WbRes.Close()
            End Try
            ' Success is recognised only by an exact, case-sensitive "Transaction ID: " prefix on
            ' the first line. An empty reply makes ReadLine return Nothing, StartsWith then
            ' throws, and the call ends as "ErrorTry".
            If Not SMSTranID.StartsWith("Transaction ID: ", StringComparison.Ordinal) Then
                LblMobileMessage.Text = SMSTranID
                LblMobileMessage.ForeColor = Color.Red
                TxtTransactionID.Clear()
                GrbMobileMessage.Visible = True
                Return "Error"
            End If

            ' 16 is the length of "Transaction ID: ", so "Transaction ID: 12345" leaves "12345".
            TxtTransactionID.Text = SMSTranID.Substring(16)
            TxtStatus.Clear()
            GrbMobileMessage.Visible = True
            Return "OK"

        Catch ex As Exception
            LblMobileMessage.Text = ex.Message
            LblMobileMessage.ForeColor = Color.Red
            TxtTransactionID.Clear()
            GrbMobileMessage.Visible = True
            Return "ErrorTry"
        End Try
    End Function

    ''' <summary>
    ''' Writes one MESSAGE_SEND row for a send attempt. It runs outside any transaction on the
    ''' shared connection, and a database error propagates to the caller. MN1 and MN2 here are the
    ''' parameters, which shadow the variables UNDO and REDU use.
    ''' </summary>
    Private Sub MessageSendEntry(ByVal MN1 As String, ByVal MN2 As String, ByVal FailedCode As String, ByVal STATUS As String, ByVal TRANSACTIONID As String)
        Dim MyCommand As New SqlClient.SqlCommand

        SQL = "INSERT INTO MESSAGE_SEND(ID_NO,RECEIPT_NO,DONATION_DATE,DONATION_CENTRE,COMPANY_CODE,MOB_NO1,MOB_NO2,REASON_CODE,STATUS,TRANSACTION_ID) VALUES(@ID_NO,@RECEIPT_NO,@DONATION_DATE,@DONATION_CENTRE,@COMPANY_CODE,@MOB_NO1,@MOB_NO2,@REASON_CODE,@STATUS,@TRANSACTION_ID)"
        ' DTP_DonDate is visible only in donation mode, and there it supplies the date. Otherwise
        ' DTP1 does.
        If DTP_DonDate.Visible Then
            MyCommand.Parameters.AddWithValue("@DONATION_DATE", DTP_DonDate.Value.Date).DbType = DbType.Date
        Else
            MyCommand.Parameters.AddWithValue("@DONATION_DATE", DTP1.Value.Date).DbType = DbType.Date
        End If
        MyCommand.Parameters.AddWithValue("@ID_NO", Trim(LBL_ID.Text))
        ' The log keeps the receipt as the donation rows do, leading zeros dropped: prefix "12" and
        ' "045" give "1245".
        MyCommand.Parameters.AddWithValue("@RECEIPT_NO", ReceiptNoPrefixCode & CInt(Trim(TxtRecieptNo.Text)))
        ' If(x, "") sends an empty string in place of Nothing.
        MyCommand.Parameters.AddWithValue("@DONATION_CENTRE", If(DonationCentreCode, ""))
        MyCommand.Parameters.AddWithValue("@COMPANY_CODE", If(company_code, ""))
        MyCommand.Parameters.AddWithValue("@MOB_NO1", If(MN1, ""))
        MyCommand.Parameters.AddWithValue("@MOB_NO2", If(MN2, ""))
        MyCommand.Parameters.AddWithValue("@REASON_CODE", If(FailedCode, ""))
        MyCommand.Parameters.AddWithValue("@STATUS", If(STATUS, ""))
        MyCommand.Parameters.AddWithValue("@TRANSACTION_ID", If(TRANSACTIONID, ""))
        MyCommand.Connection = ConSydaraBen
        MyCommand.CommandText = SQL
        MyCommand.CommandType = CommandType.Text
        MyCommand.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Sets CountryCodeVar from the first DISTRICT_MASTER row whose COUNTRY matches Lbl_Country, or
    ''' to an empty string when none matches. Because only the first row is read, all districts of
    ''' one country should carry the same code.
    ''' </summary>
    Private Sub CountryCode()

        SQL = "SELECT COUNTRY_CODE FROM DISTRICT_MASTER WHERE COUNTRY=@COUNTRY"
        Dim MyCommand As SqlDataAdapter = New SqlClient.SqlDataAdapter(SQL, ConSydaraBen)
        MyCommand.SelectCommand.Parameters.AddWithValue("@COUNTRY", Lbl_Country.Text)
        Dim MyDataSet As DataSet = New DataSet
        MyCommand.Fill(MyDataSet, "DISTRICT_MASTER")
        If MyDataSet.Tables("DISTRICT_MASTER").Rows.Count = 0 Then
            CountryCodeVar = ""

        Else
            CountryCodeVar = Trim(MyDataSet.Tables("DISTRICT_MASTER").Rows(0)("COUNTRY_CODE").ToString)

        End If
        MyCommand = Nothing
        MyDataSet = Nothing

    End Sub

    ''' <summary>
    ''' Sends one BEGIN...END batch on the caller's transaction Tr. The batch inserts a DONATION_DB
    ''' row and, when RdbYes is checked, a SADHU_BHOJAN_TABLE row, so both commit or roll back with
    ''' the caller's work. The receipt goes in as an integer literal: prefix "12" and text "045"
    ''' give 1245. A combined value above 2147483647 makes CInt throw before anything runs.
    ''' </summary>
    Private Sub savedonation(ByVal Tr As SqlTransaction)
        Dim MyCommand As New SqlClient.SqlCommand
        '-----------------------------------------------------------------first Insert Donation---------------------------------------------------
        SQL = "BEGIN INSERT INTO DONATION_DB(ID_NO,DONATION_DATE,ENTRY_DATE,RECIEPT_NO,DONATOR_NAME,DONATE_TO,DONATION_HEAD,REMARK,DONATION_KIND,AMOUNT," & _
              "DONATION_VIA,CHEQUE_DRAFT_NO,CHEQUE_DRAFT_DATE,BANK_NAME," & _
              "QTY,OPERATOR_CODE,DONATION_CENTRE,COMPANY_CODE,DONAR_NAME_IN_RECEIPT,IMPORTANT_DOD,IMPORTANT_DONATION_REMARK,SPECIFIC_PROJECT,SPECIFIC_PROJECT_NAME,OTHER_PROJECT,SPECIFIC_BUDGET,APROX_AMT1,APROX_AMT2)  VALUES(" &
              "@ID_NO,@DONATION_DATE,@ENTRY_DATE," & CInt(ReceiptNoPrefixCode & CInt(Trim(TxtRecieptNo.Text))) & ",@DONATOR_NAME,@DONATE_TO," & _
              "@DONATION_HEAD,@REMARK,'MONEY',@AMOUNT,@DONATION_VIA,@CHEQUE_DRAFT_NO,@CHEQUE_DRAFT_DATE," & _
              "@BANK_NAME,@QTY,@OPERATOR_CODE,@DONATION_CENTRE,@COMPANY_CODE,@DONAR_NAME_IN_RECEIPT,'"

        ' A "None" choice stores 1 January 1900 rather than an empty date; other choices are
        ' written as yyyyMMdd.
        If CmbImportantDateForDonation.Text.Trim = "None" Then
            SQL = SQL & "01/01/1900"
        Else
            SQL = SQL & DTPImportantDateForDanation.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture)
        End If

        ' SPECIFIC_PROJECT receives Boolean.ToString, which stores 'True' or 'False'.
        SQL = SQL & "',@IMPORTANT_DONATION_REMARK,'" & RDBSpecificProjectYes.Checked.ToString & "',@SPECIFIC_PROJECT_NAME," & _
            "@OTHER_PROJECT,'"

        ' The first checked radio button sets SPECIFIC_BUDGET, and 'None' is stored when none is
        ' checked.
        If RdbIndividual.Checked = True Then
            SQL = SQL & "Individual"
        ElseIf RdbCorporate.Checked = True Then
            SQL = SQL & "Corporate"
        ElseIf RdbCSR.Checked = True Then
            SQL = SQL & "CSR"
        Else
            SQL = SQL & "None"
        End If

        ' The trailing space keeps the next statement or END apart from the closing parenthesis.
        SQL = SQL & "',@APROX_AMT1,@APROX_AMT2) "

        ' The second row reuses the donation date, centre and company parameters. Its receipt goes
        ' in as quoted text, unlike the integer in DONATION_DB.
        If RdbYes.Checked = True Then
            SQL = SQL & "INSERT INTO SADHU_BHOJAN_TABLE(ID_NO,RECEIPT_NO,DONATION_DATE,BHOJAN_DATE,DONATION_CENTRE,COMPANY_CODE) VALUES(@BHOJAN_ID_NO,'" & ReceiptNoPrefixCode & CInt(Trim(TxtRecieptNo.Text)) & "',@DONATION_DATE,@BHOJAN_DATE,@DONATION_CENTRE,@COMPANY_CODE) END"

        Else
            SQL = SQL & "END"
        End If

        MyCommand.Connection = ConSydaraBen
        MyCommand.Transaction = Tr
        MyCommand.CommandText = SQL
        MyCommand.CommandType = CommandType.Text
        ' SqlClient matches parameters by name, so adding them in a different order than the SQL
        ' text is fine. The cheque date is sent even when the donation is not by cheque.
        MyCommand.Parameters.AddWithValue("@DONATION_DATE", DTP1.Value.Date).DbType = DbType.Date
        MyCommand.Parameters.AddWithValue("@ENTRY_DATE", Date.Today.Date).DbType = DbType.Date
        MyCommand.Parameters.AddWithValue("@CHEQUE_DRAFT_DATE", DTPCheckDate.Value.Date).DbType = DbType.Date
        ' These two parameters are added only when the batch text contains the second insert.
        If RdbYes.Checked = True Then
            MyCommand.Parameters.AddWithValue("@BHOJAN_DATE", DtpBhojanDate.Value.Date).DbType = DbType.Date
            MyCommand.Parameters.AddWithValue("@BHOJAN_ID_NO", Trim(LBL_ID.Text))
        End If
        MyCommand.Parameters.AddWithValue("@DONATOR_NAME", Trim(Txt_FName.Text)).DbType = DbType.String
        ' CDbl throws on a non-numeric amount before the command runs, so nothing is inserted.
        MyCommand.Parameters.AddWithValue("@AMOUNT", CDbl(Trim(TxtAmount.Text))).DbType = DbType.Double
        MyCommand.Parameters.AddWithValue("@QTY", 0).DbType = DbType.Int64
        MyCommand.Parameters.AddWithValue("@DONATION_CENTRE", DonationCentreCode).DbType = DbType.String
        ' DONATION_DB stores the ID upper-cased, while @BHOJAN_ID_NO above takes it only trimmed.
        MyCommand.Parameters.AddWithValue("@ID_NO", UCase(Trim(LBL_ID.Text)))
        MyCommand.Parameters.AddWithValue("@DONATE_TO", Trim(CmbDonateFor.Text))
        MyCommand.Parameters.AddWithValue("@DONATION_HEAD", Trim(CmbDonationHead.Text))
        MyCommand.Parameters.AddWithValue("@REMARK", Trim(TxtRemark.Text))
        MyCommand.Parameters.AddWithValue("@DONATION_VIA", Trim(CmbVia.Text))
        MyCommand.Parameters.AddWithValue("@CHEQUE_DRAFT_NO", Trim(TxtDraftCheckNo.Text))
        MyCommand.Parameters.AddWithValue("@BANK_NAME", Trim(CmbBankName.Text))
        MyCommand.Parameters.AddWithValue("@OPERATOR_CODE", If(USERCODE, ""))
        MyCommand.Parameters.AddWithValue("@COMPANY_CODE", If(company_code, ""))
        MyCommand.Parameters.AddWithValue("@DONAR_NAME_IN_RECEIPT", TxtRequiredReceiptName.Text.Trim)
        MyCommand.Parameters.AddWithValue("@IMPORTANT_DONATION_REMARK", CmbImportantDateForDonation.Text)
        MyCommand.Parameters.AddWithValue("@SPECIFIC_PROJECT_NAME", TxtSpecificProject.Text.Trim)
        MyCommand.Parameters.AddWithValue("@OTHER_PROJECT", TxtOtherProjectInformation.Text)
        MyCommand.Parameters.AddWithValue("@APROX_AMT1", TxtAproxAmount1.Text.Trim)
        MyCommand.Parameters.AddWithValue("@APROX_AMT2", TxtAproxAmount2.Text.Trim)
        MyCommand.ExecuteNonQuery()
        ' The totals change only after ExecuteNonQuery returns, so a failed insert leaves them
        ' unchanged.
        CurrentDonation = CurrentDonation + Trim(TxtAmount.Text)
        TodayDonation = TodayDonation + Trim(TxtAmount.Text)
        ' Both totals are shown on the MDI parent's status labels.
        AddressBookMDI.TSSLblTD.Text = TodayDonation
        AddressBookMDI.TSSLblCD.Text = CurrentDonation

    End Sub

#End Region

End Class
