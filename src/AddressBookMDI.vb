''' <summary>
''' Main MDI window of the donation program: it builds a window title from three database lookups
''' and scrolls it with a timer, shows today's donation total in the status bar, and opens every
''' other screen as a child window from its menus and toolbar. TITLE and Timer1_Elapsed share
''' strformtext and the tick counter c. TITLE fills the text that the timer then shifts one space
''' per tick and reloads after 170 ticks. Load runs TITLE, GetTodayDonation and NetLogin, in that
''' order, using codes held in shared globals. Login and logout handlers close all child windows and
''' switch menu and toolbar items on or off, with LogoutSetting holding the common logout steps.
''' </summary>
Public Class AddressBookMDI
    ''' <summary>
    ''' Current title text. Each timer tick prepends one space so the title appears to drift right;
    ''' TITLE replaces it with the trimmed text from the database.
    ''' </summary>
    Dim strformtext As String = ""
    ''' <summary>
    ''' Ticks since the title was last rebuilt; it runs from 0 up to 170 and then resets.
    ''' </summary>
    Dim c As Short = 0
    ''' <summary>
    ''' Reads company name, centre and receipt prefix title as one comma-joined string, e.g.
    ''' "X,Y,Z". The SELECT has no FROM, so it always yields exactly one row and Rows(0) exists. If
    ''' any subquery finds no match, SQL Server's default + concatenation gives NULL, ToString of
    ''' DBNull is an empty string, and the title becomes blank.
    ''' </summary>
    Sub TITLE()

        SQL = "SELECT (SELECT LTRIM(RTRIM(COMPANY_NAME)) FROM COMPANY_NAME_MASTER WHERE COMPANY_CODE=@COMPANY_CODE)+','+(SELECT CENTRE FROM DONATION_CENTRE_MASTER WHERE CENTRE_CODE=@CENTRE_CODE)+ ',' +(SELECT RECEIPT_NO_PREFIX_TITLE FROM RECEIPT_NO_PREFIX_MASTER WHERE RECEIPT_NO_PREFIX_CODE=@PREFIX_CODE) AS TITLE"
        Dim DA As New SqlClient.SqlDataAdapter(SQL, ConSydaraBen)
        ' The binary If turns a Nothing code into an empty string so the parameter always carries
        ' a value.
        DA.SelectCommand.Parameters.AddWithValue("@COMPANY_CODE", If(company_code, ""))
        DA.SelectCommand.Parameters.AddWithValue("@CENTRE_CODE", If(DonationCentreCode, ""))
        DA.SelectCommand.Parameters.AddWithValue("@PREFIX_CODE", CStr(ReceiptNoPrefixCode))
        Dim DS As New DataSet
        ' The table name is only a label for the single result row; no rows of that master table
        ' are loaded.
        DA.Fill(DS, "COMPANY_NAME_MASTER")
        strformtext = Trim(DS.Tables("COMPANY_NAME_MASTER").Rows(0).Item("TITLE").ToString)
        DA = Nothing
        DS = Nothing
    End Sub
    ''' <summary>
    ''' Scrolls the title: one space added per tick, so after n ticks the text carries n extra
    ''' leading spaces.
    ''' </summary>
    Private Sub Timer1_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer1.Elapsed
        strformtext = " " + strformtext
        Me.Text = strformtext
        c += 1
        ' On the 170th tick the title is reloaded from the database, which drops the accumulated
        ' spaces and restarts the drift from the left edge.
        If c = 170 Then
            TITLE()
            c = 0
        End If
    End Sub

    ''' <summary>
    ''' Closing the main window also closes the Developer form, whichever way the close starts
    ''' (Quit, TSExit or the window's close box).
    ''' </summary>
    Private Sub AddressBookMDI_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Developer.Close()
    End Sub
    ''' <summary>
    ''' TITLE runs first so strformtext holds text before the timer shifts it; the status label
    ''' shows the date in the current culture's format.
    ''' </summary>
    Private Sub AddressBookMDI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TITLE()
        GetTodayDonation()
        ToolStripStatusLabel5.Text = Date.Today
        NetLogin()
    End Sub
    ''' <summary>
    ''' Sums today's AMOUNT for the current centre and company, counting only rows whose STATUS is
    ''' NULL. SUM over no matching rows still returns one row holding NULL, which becomes an empty
    ''' string here, so TodayDonation is set to 0 instead.
    ''' </summary>
    Private Sub GetTodayDonation()
        SQL = "SELECT SUM(AMOUNT) AS AMOUNT FROM DONATION_DB WHERE STATUS IS NULL AND DONATION_DATE=@DONATION_DATE AND DONATION_CENTRE=@DONATION_CENTRE AND COMPANY_CODE=@COMPANY_CODE"
        Dim DA As New SqlClient.SqlDataAdapter(SQL, ConSydaraBen)
        ' The date goes as month/day/year text, which the server converts when comparing with
        ' DONATION_DATE.
        DA.SelectCommand.Parameters.AddWithValue("@DONATION_DATE", Date.Today.ToString("MM/dd/yyyy"))
        DA.SelectCommand.Parameters.AddWithValue("@DONATION_CENTRE", If(DonationCentreCode, ""))
        DA.SelectCommand.Parameters.AddWithValue("@COMPANY_CODE", If(company_code, ""))
        Dim DS As New DataSet
        DA.Fill(DS, "DONATION_DB")
        If Trim(DS.Tables("DONATION_DB").Rows(0).Item("AMOUNT").ToString) <> "" Then
            TodayDonation = DS.Tables("DONATION_DB").Rows(0).Item("AMOUNT").ToString
        Else
            TodayDonation = 0
        End If
        Me.TSSLblTD.Text = TodayDonation
        ' CurrentDonation is shown as it stands; this method does not change it.
        Me.TSSLblCD.Text = CurrentDonation
    End Sub
    ''' <summary>
    ''' Asks for confirmation, with Yes as the default button; only Yes closes the window and so
    ''' triggers the FormClosing handler.
    ''' </summary>
    Private Sub QuitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitToolStripMenuItem.Click
        Dim Message As String = "You Want To Exit"
        Dim Caption As String = "Quit ? "
        If MessageBox.Show(Message, Caption, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
            Me.Close()
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Like most menu handlers here, this uses the form's default instance, so repeated clicks
    ''' bring back the same window instead of opening another copy.
    ''' </summary>
    Private Sub AddNewPersonToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewPersonToolStripMenuItem.Click
        Sydara.MdiParent = Me
        Sydara.Show()

    End Sub

    Private Sub DonationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DonationToolStripMenuItem.Click
        Donation.MdiParent = Me
        Donation.Show()
    End Sub

    Private Sub DonationReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DonationReportToolStripMenuItem.Click
        FrmDonationReport.MdiParent = Me
        FrmDonationReport.Show()
    End Sub

    Private Sub GroupWiseReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupWiseReportToolStripMenuItem.Click
        GroupWiseDonator_Report.MdiParent = Me
        GroupWiseDonator_Report.Show()
    End Sub

    Private Sub DonationHeadMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DonationHeadMasterToolStripMenuItem.Click
        DonationHead.MdiParent = Me
        DonationHead.Show()
    End Sub

    Private Sub DonationTypeMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DonationTypeMasterToolStripMenuItem.Click
        DonationKindMaster.MdiParent = Me
        DonationKindMaster.Show()
    End Sub

    Private Sub CompanyNameMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompanyNameMasterToolStripMenuItem.Click
        Company_Name_Master.MdiParent = Me
        Company_Name_Master.Show()
    End Sub

    Private Sub DonateToMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DonateToMasterToolStripMenuItem.Click
        DonateTo.MdiParent = Me
        DonateTo.Show()
    End Sub

    Private Sub NameTitleMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameTitleMasterToolStripMenuItem.Click
        NameTitleMaster.MdiParent = Me
        NameTitleMaster.Show()
    End Sub

    Private Sub NOKMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NOKMasterToolStripMenuItem.Click
        NOK_Master.MdiParent = Me
        NOK_Master.Show()
    End Sub

    Private Sub ProfessionMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProfessionMasterToolStripMenuItem.Click
        ProfessionMaster.MdiParent = Me
        ProfessionMaster.Show()
    End Sub

    Private Sub QualificationMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QualificationMasterToolStripMenuItem.Click
        QualificationMaster.MdiParent = Me
        QualificationMaster.Show()
    End Sub

    Private Sub DonationRemarkMasfToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DonationRemarkMasfToolStripMenuItem.Click
        SydaraRemarkMaster.MdiParent = Me
        SydaraRemarkMaster.Show()
    End Sub

    Private Sub OtherMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtherMasterToolStripMenuItem.Click
        MoreMaster.MdiParent = Me
        MoreMaster.Show()
    End Sub

    Private Sub AmountWiseReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AmountWiseReportToolStripMenuItem.Click
        AmountByReport.MdiParent = Me
        AmountByReport.Show()
    End Sub

    Private Sub DistrictWiseReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DistrictWiseReportToolStripMenuItem.Click
        DistrictWiseReport.MdiParent = Me
        DistrictWiseReport.Show()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OptionForm.MdiParent = Me
        OptionForm.Show()
        OptionForm.Btn_Cancel.Enabled = False
        OptionForm.Btn_Save.Enabled = True

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OptionForm.MdiParent = Me
        OptionForm.Show()
        OptionForm.Btn_Cancel.Enabled = True
        OptionForm.Btn_Save.Enabled = False
    End Sub

    ''' <summary>
    ''' Opens the option form with Save and BtnEnable usable and Cancel disabled.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        OptionForm.MdiParent = Me
        OptionForm.Show()
        OptionForm.Btn_Cancel.Enabled = False
        OptionForm.Btn_Save.Enabled = True
        OptionForm.BtnEnable.Enabled = True
    End Sub

    ''' <summary>
    ''' Opens the option form with only Cancel usable; Save and BtnEnable are disabled.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        OptionForm.MdiParent = Me
        OptionForm.Show()
        OptionForm.Btn_Cancel.Enabled = True
        OptionForm.Btn_Save.Enabled = False
        OptionForm.BtnEnable.Enabled = False
    End Sub

    ''' <summary>
    ''' Opens the option form with Save, Cancel and BtnEnable all disabled.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        OptionForm.MdiParent = Me
        OptionForm.Show()
        OptionForm.Btn_Cancel.Enabled = False
        OptionForm.Btn_Save.Enabled = False
        OptionForm.BtnEnable.Enabled = False
    End Sub

    Private Sub HeadWiseReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeadWiseReportToolStripMenuItem.Click
        ReportHeadWise.MdiParent = Me
        ReportHeadWise.Show()

    End Sub

    ''' <summary>
    ''' The report lives under EVTELIO, so it receives its own copy of the centre and company codes
    ''' before it is created. Each click opens a new, separate window.
    ''' </summary>
    Private Sub TSMNamewiseReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMNamewiseReport.Click
        EVTELIO.ModuleClass.DonationCentreCode = DonationCentreCode
        EVTELIO.ModuleClass.company_code = company_code
        Dim NDR As New EVTELIO.NamewiseDonationReport
        NDR.MdiParent = Me
        NDR.Show()

    End Sub

    Private Sub TSMISendSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMISendSMS.Click
        SendMessage.MdiParent = Me
        SendMessage.Show()
    End Sub
    ''' <summary>
    ''' All child windows are closed and the operator group is set to "G" before the login form
    ''' opens inside this window.
    ''' </summary>
    Private Sub TSMLogin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMLogin.Click
        closeChildrenforms()
        OPERATOR_GROUP_CODE = "G"
        Login.MdiParent = Me
        Login.Show()
    End Sub
    ''' <summary>
    ''' Besides the shared logout steps, this re-enables menu login and disables menu logout and
    ''' password change; unlike TSLogout_Click it leaves the toolbar logout item as it is.
    ''' </summary>
    Private Sub TSMLogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMLogOut.Click
        LogoutSetting()
        Me.TSMLogin.Enabled = True
        Me.TSMLogOut.Enabled = False
        Me.TSMChangePassword.Enabled = False
    End Sub
    ''' <summary>
    ''' Returns the window to its logged-out state: the user label and USERCODE are cleared,
    ''' restricted menu and toolbar items are disabled, and every child window is closed. Child
    ''' windows close after USERCODE has already been cleared. TSLogin is the only toolbar item this
    ''' step enables.
    ''' </summary>
    Private Sub LogoutSetting()
        Me.ToolStripStatusLabel2.Text = ""
        Me.AddNewPersonToolStripMenuItem.Enabled = False
        Me.TSMISendSMS.Enabled = False
        Me.MasterToolStripMenuItem.Enabled = False
        Me.UtilityToolStripMenuItem.Enabled = False
        Me.TSMBackEndSetting.Enabled = False
        Me.TSMTools.Enabled = False
        Me.TSSMSServiceSetting.Enabled = False
        Me.TSProxyServiceSetting.Enabled = False
        USERCODE = ""
        closeChildrenforms()

        Me.TSNewDonation.Enabled = False
        Me.TSSMSSending.Enabled = False
        Me.TSDataBaseSetting.Enabled = False
        Me.TSBackup.Enabled = False
        Me.TSLogin.Enabled = True
    End Sub
    ''' <summary>
    ''' MdiChildren returns an array copy, so closing forms inside the loop does not disturb the
    ''' iteration; a child that cancels its own closing stays open.
    ''' </summary>
    Private Sub closeChildrenforms()
        Dim objForm As Form
        For Each objForm In Me.MdiChildren
            objForm.Close()
        Next
    End Sub
    ''' <summary>
    ''' Closes all children first, then opens the company title form with Exit disabled and Cancel
    ''' enabled.
    ''' </summary>
    Private Sub TSMConnection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMConnection.Click
        closeChildrenforms()
        CompanyTitle.MdiParent = Me
        CompanyTitle.BtnExit.Enabled = False
        CompanyTitle.BtnCancel.Enabled = True
        CompanyTitle.Show()
    End Sub

    Private Sub TSMReceiptNoPrefix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMReceiptNoPrefix.Click
        ReceiptNoPrefixMaster.MdiParent = Me
        ReceiptNoPrefixMaster.Show()
    End Sub

    Private Sub TSMChangePassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMChangePassword.Click
        ChangePassword.MdiParent = Me
        ChangePassword.Show()
    End Sub

    ''' <summary>
    ''' Backup runs with every other child window closed first; the toolbar backup handler does the
    ''' same.
    ''' </summary>
    Private Sub TSMDataBaseBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMDataBaseBackup.Click
        closeChildrenforms()
        BackUp.MdiParent = Me
        BackUp.Show()
    End Sub

    ''' <summary>
    ''' Same steps as the toolbar database-setting button: close children, show the form, allow
    ''' Close and block Exit.
    ''' </summary>
    Private Sub TSMDataBaseSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMDataBaseSetting.Click
        closeChildrenforms()
        DataBaseSetting.MdiParent = Me
        DataBaseSetting.Show()
        DataBaseSetting.BtnClose.Enabled = True
        DataBaseSetting.BtnExit.Enabled = False
    End Sub

    Private Sub TSMStateWiseReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMStateWiseReport.Click
        StateWiseReport.MdiParent = Me
        StateWiseReport.Show()
    End Sub

    Private Sub TSMHWR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMHWR.Click
        HeadWiseReport.MdiParent = Me
        HeadWiseReport.Show()
    End Sub

    ''' <summary>
    ''' SoftWareCode is set to "G" and LinkLabel1 is disabled on the operator form before it is
    ''' shown.
    ''' </summary>
    Private Sub TSMOperatorMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMOperatorMaster.Click
        closeChildrenforms()
        SoftWareCode = "G"
        Operator_Master.LinkLabel1.Enabled = False
        Operator_Master.MdiParent = Me
        Operator_Master.Show()
    End Sub

    ''' <summary>
    ''' Disposing the default instance first means the next reference creates a new form, so each
    ''' click opens a fresh modal dialog.
    ''' </summary>
    Private Sub TSMSoftwareAccount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMSoftwareAccount.Click
        DefaultSoftwareSetting.Dispose()
        DefaultSoftwareSetting.ShowDialog()
    End Sub
    Private Sub TSExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Toolbar shortcut to the same default Sydara instance the Add New Person menu item opens.
    ''' </summary>
    Private Sub TSNewDonation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSNewDonation.Click
        Sydara.MdiParent = Me
        Sydara.Show()
    End Sub

    Private Sub TSSMSSending_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSSMSSending.Click
        SendMessage.MdiParent = Me
        SendMessage.Show()
    End Sub

    Private Sub TSDataBaseSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSDataBaseSetting.Click
        closeChildrenforms()
        DataBaseSetting.MdiParent = Me
        DataBaseSetting.Show()
        DataBaseSetting.BtnClose.Enabled = True
        DataBaseSetting.BtnExit.Enabled = False
    End Sub

    Private Sub TSBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBackup.Click
        closeChildrenforms()
        BackUp.MdiParent = Me
        BackUp.Show()

    End Sub


    ''' <summary>
    ''' Toolbar twin of the menu login: it also closes children and sets the group code to "G".
    ''' </summary>
    Private Sub TSLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSLogin.Click
        closeChildrenforms()
        OPERATOR_GROUP_CODE = "G"
        Login.MdiParent = Me
        Login.Show()
    End Sub

    ''' <summary>
    ''' As with the other settings dialogs, dispose-then-ShowDialog gives a freshly built modal
    ''' window on every click.
    ''' </summary>
    Private Sub TSMSMSServiceSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMSMSServiceSetting.Click
        SMSServiceSetting.Dispose()
        SMSServiceSetting.ShowDialog()
    End Sub

    Private Sub TSMOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIProxySetting.Click
        ProxySetting.Dispose()
        ProxySetting.ShowDialog()
    End Sub

    Private Sub TSSMSServiceSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSSMSServiceSetting.Click
        SMSServiceSetting.Dispose()
        SMSServiceSetting.ShowDialog()
    End Sub

    Private Sub TSProxyServiceSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSProxyServiceSetting.Click
        ProxySetting.Dispose()
        ProxySetting.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same as the menu logout, and it also disables the toolbar logout item itself.
    ''' </summary>
    Private Sub TSLogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSLogout.Click
        LogoutSetting()
        Me.TSMLogin.Enabled = True
        Me.TSMLogOut.Enabled = False
        Me.TSLogout.Enabled = False
        Me.TSMChangePassword.Enabled = False
    End Sub

    ''' <summary>
    ''' Runs after the window is first displayed, passing "Donation" to SoftwareUpdateDetail.
    ''' </summary>
    Private Sub AddressBookMDI_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        SoftwareUpdateDetail("Donation")
    End Sub
End Class
