' Runs the program's main MDI window: it shows the active company's name scrolling in the title
' bar, opens child forms under itself from menu and toolbar clicks, and switches menu and toolbar
' items on or off according to the operator's rights. The title text is kept in strformtext, which
' TITLE loads from the database at start and again every 170 timer ticks, while each tick pushes
' it one space further right. PROVIDE_AUTHORITY can only switch items on, from the
' OPTICAL_AUTHORITY_MASTER row for USERCODE. LogoutSetting switches them off, clears USERCODE and
' closes all children. Login, backup and the database-setting forms first close every open child
' through CloseChildrenforms.
Imports System.Data.SqlClient
Imports System.Math
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Public Class OpticalMDI
    ''' <summary>
    ''' Current title-bar text. TITLE resets it to the bare company name, and each timer tick adds
    ''' one leading space to it.
    ''' </summary>
    Dim strformtext As String = ""
    ''' <summary>
    ''' Counts timer ticks since the title was last reloaded. It is reset to 0 when it reaches 170,
    ''' so the Int16 never gets near its limit.
    ''' </summary>
    Dim c As Int16 = 0
    ''' <summary>
    ''' Scrolls the title to the right by prepending one space per tick. For example, "ABC" reads "
    ''' ABC" after three ticks. On the 170th tick TITLE replaces the padded text with the plain
    ''' name, so the scroll starts over and the title never grows past 170 spaces of padding.
    ''' </summary>
    Private Sub Timer1_Elapsed(ByVal sender As System.Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer1.Elapsed
        strformtext = " " & strformtext
        Me.Text = strformtext
        c += 1
        ' The reload happens inside the same tick that has just shown the 170-space version, so
        ' the reset appears on the next tick.
        If c = 170 Then
            Call TITLE()
            c = 0
        End If

    End Sub
    ''' <summary>
    ''' Loads the name of the company marked ACTIVE='Y' into strformtext, which drops any scroll
    ''' padding. Only the first returned row is read: with several active rows the order of the
    ''' result decides which name is used, and with none Rows(0) raises an exception. The caller
    ''' does not catch it, so it reaches Load or the timer handler.
    ''' </summary>
    Private Sub TITLE()
        Dim SDA As New SqlDataAdapter("SELECT COMPANY_NAME FROM COMPANY_MASTER WHERE ACTIVE='Y'", ConOptical)
        Dim DS As New DataSet
        SDA.Fill(DS, "COMPANY_MASTER")
        strformtext = DS.Tables("COMPANY_MASTER").Rows(0).Item("COMPANY_NAME")
    End Sub

    Private Sub OpticalMDI_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Developer.Close()
    End Sub
    ''' <summary>
    ''' TITLE runs before the first timer tick can scroll anything, so strformtext already holds the
    ''' name when scrolling begins.
    ''' </summary>
    Private Sub OpticalMDI_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Call TITLE()

        ' Date.Today is turned into text through the current culture, so the status bar shows the
        ' date in the machine's short date format.
        ToolStripStatusLabel6.Text = Date.Today

    End Sub
    ''' <summary>
    ''' Reads the rights row for the logged-in operator and enables the matching menu items and
    ''' toolbar buttons. It never disables anything, so an item that is already enabled stays
    ''' enabled whatever the row says. Turning items off is done only by LogoutSetting. If the
    ''' operator has no row, nothing changes.
    ''' </summary>
    Public Sub PROVIDE_AUTHORITY()
        SQL = "SELECT * FROM OPTICAL_AUTHORITY_MASTER WHERE OPERATOR_CODE=@OPERATOR_CODE"
        Dim SDA As New SqlDataAdapter(SQL, ConOptical)
        ' A Nothing USERCODE is sent as an empty string, so the parameter always carries a value
        ' instead of being left out of the command.
        SDA.SelectCommand.Parameters.AddWithValue("@OPERATOR_CODE", If(USERCODE, ""))
        Dim DS As New DataSet
        SDA.Fill(DS, "OPTICAL_AUTHORITY_MASTER")
        If DS.Tables("OPTICAL_AUTHORITY_MASTER").Rows.Count <> 0 Then
            ' Each right is read from the first row only, trimmed and compared as text with
            ' "True". A bit column holding true and a text column holding "True" both match. Any
            ' other value leaves that item as it was.
            If Trim(DS.Tables("OPTICAL_AUTHORITY_MASTER").Rows(0).Item("ORDER_BOOKING")) = "True" Then
                OrderBookingToolStripMenuItem.Enabled = True
                TSOrderBooking.Enabled = True
            End If
            If Trim(DS.Tables("OPTICAL_AUTHORITY_MASTER").Rows(0).Item("DELIVERY")) = "True" Then
                DeliveryToolStripMenuItem.Enabled = True
                TSDelivery.Enabled = True
            End If
            If Trim(DS.Tables("OPTICAL_AUTHORITY_MASTER").Rows(0).Item("ORDER_STATUS")) = "True" Then
            End If
            If Trim(DS.Tables("OPTICAL_AUTHORITY_MASTER").Rows(0).Item("STOCK_RECEIVE")) = "True" Then
                StockRecieveToolStripMenuItem.Enabled = True
            End If
            If Trim(DS.Tables("OPTICAL_AUTHORITY_MASTER").Rows(0).Item("DAMAGE_ENTRY")) = "True" Then
                DamageItemEntryToolStripMenuItem.Enabled = True
            End If

            If Trim(DS.Tables("OPTICAL_AUTHORITY_MASTER").Rows(0).Item("FEEDBACK_TAKING")) = "True" Then
                FeedbaToolStripMenuItem.Enabled = True
                TSFeedback.Enabled = True
            End If
            If Trim(DS.Tables("OPTICAL_AUTHORITY_MASTER").Rows(0).Item("PRINT_SLIP")) = "True" Then
                TSMPrintSlip.Enabled = True
            End If

        End If

    End Sub
    ''' <summary>
    ''' Unlike TSExit, this asks for confirmation first. Both routes end in Me.Close and so run
    ''' OpticalMDI_FormClosing.
    ''' </summary>
    Private Sub ExitToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIExit.Click
        If MessageBox.Show("You Want To Exit", "Quit ? ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
            Me.Close()
        End If
    End Sub


    ''' <summary>
    ''' Each of these handlers uses the form's default instance. While the form is open, a repeated
    ''' click reuses it and Show only activates it. After the user closes it, the next reference
    ''' creates a new instance with empty fields.
    ''' </summary>
    Private Sub OrderBookingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrderBookingToolStripMenuItem.Click
        Patient_Registration.MdiParent = Me
        Patient_Registration.Show()
    End Sub
    Private Sub DeliveryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeliveryToolStripMenuItem.Click
        Delevary.MdiParent = Me
        Delevary.Show()
    End Sub

    Private Sub OrderStatusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrderStatusToolStripMenuItem.Click
        OrderStatus.MdiParent = Me
        OrderStatus.Show()
    End Sub

    Private Sub StockRecieveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockRecieveToolStripMenuItem.Click
        StockEntry.MdiParent = Me
        StockEntry.Show()
    End Sub

    Private Sub DamageItemEntryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DamageItemEntryToolStripMenuItem.Click
        DamageEntry.MdiParent = Me
        DamageEntry.Show()

    End Sub

    Private Sub FeedbaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FeedbaToolStripMenuItem.Click
        FeedbackEntry.MdiParent = Me
        FeedbackEntry.Show()
        ' BringToFront raises an already open FeedbackEntry above the other MDI children, which
        ' Show alone may not do.
        FeedbackEntry.BringToFront()
    End Sub

    Private Sub CashReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMCashReport.Click
        OpticalCashReport.MdiParent = Me
        OpticalCashReport.Show()
    End Sub

    Private Sub StockReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockReportToolStripMenuItem.Click
        Monthaly_Stock_Report.MdiParent = Me
        Monthaly_Stock_Report.Show()
    End Sub

    Private Sub DetailedStockReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailedStockReportToolStripMenuItem.Click
        StockReport.MdiParent = Me
        StockReport.Show()
    End Sub

    Private Sub FeedbackReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FeedbackReportToolStripMenuItem.Click
        FEEDBACK_REPORT.MdiParent = Me
        FEEDBACK_REPORT.Show()

    End Sub

    Private Sub OpticalSellReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpticalSellReportToolStripMenuItem.Click
        Monthly_Optical_PatientDetail.MdiParent = Me
        Monthly_Optical_PatientDetail.Show()
    End Sub

    Private Sub FrameMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrameMasterToolStripMenuItem.Click
        FrameMaster.MdiParent = Me
        FrameMaster.Show()

    End Sub

    Private Sub ShopMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShopMasterToolStripMenuItem.Click
        ShopNameMaster.MdiParent = Me
        ShopNameMaster.Show()

    End Sub

    Private Sub PatientTypeMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PatientTypeMasterToolStripMenuItem.Click
        PTS_Master.MdiParent = Me
        PTS_Master.Show()
    End Sub

    Private Sub GlassMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlassMasterToolStripMenuItem.Click
        GlassMaster.MdiParent = Me
        GlassMaster.Show()

    End Sub

    Private Sub FittedMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FittedMasterToolStripMenuItem.Click
        FittedMaster.MdiParent = Me
        FittedMaster.Show()

    End Sub

    Private Sub GlassMasterToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlassMasterToolStripMenuItem1.Click
        Grade_Master.MdiParent = Me
        Grade_Master.Show()
    End Sub

    Private Sub RemarkMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemarkMasterToolStripMenuItem.Click
        Remark_Master.MdiParent = Me
        Remark_Master.Show()

    End Sub

    Private Sub AuthorityMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AuthorityMasterToolStripMenuItem.Click
        Authority_Master.MdiParent = Me
        Authority_Master.Show()

    End Sub

    Private Sub AxisMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxisMasterToolStripMenuItem.Click
        Axis_master.MdiParent = Me
        Axis_master.Show()
    End Sub

    Private Sub CompanyTitleMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompanyTitleMasterToolStripMenuItem.Click
        CompanyName_Master.MdiParent = Me
        CompanyName_Master.Show()
    End Sub

    Private Sub ItemTypeMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemTypeMasterToolStripMenuItem.Click
        Item_Master.MdiParent = Me
        Item_Master.Show()
    End Sub

    Private Sub VisionMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisionMasterToolStripMenuItem.Click
        Vision_Master.MdiParent = Me
        Vision_Master.Show()

    End Sub

    Private Sub OrderCancelReasonMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrderCancelReasonMasterToolStripMenuItem.Click
        FrmCancelReason_Master.MdiParent = Me
        FrmCancelReason_Master.Show()
    End Sub

    ''' <summary>
    ''' All open children are closed before Operator_Master opens. SoftWareCode is set to "O" before
    ''' the form is shown, so the value is in place by the time the form loads.
    ''' </summary>
    Private Sub OperatorMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OperatorMasterToolStripMenuItem.Click
        Call CloseChildrenforms()
        SoftWareCode = "O"
        Operator_Master.MdiParent = Me
        Operator_Master.Show()

    End Sub

    Private Sub RefundOpticalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefundOpticalToolStripMenuItem.Click
        RefundOrder.MdiParent = Me
        RefundOrder.Show()
    End Sub

    Private Sub UpdateOpticalRecordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateOpticalRecordToolStripMenuItem.Click
        UpdateOrder.MdiParent = Me
        UpdateOrder.Show()
    End Sub

    Private Sub ModuleAuthorityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModuleAuthorityToolStripMenuItem.Click
        MENU_ACCESSIBILITY.MdiParent = Me
        MENU_ACCESSIBILITY.Show()
    End Sub

    Private Sub OpeningStockBalanceBackupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpeningStockBalanceBackupToolStripMenuItem.Click
        ClosingStockBackUp.MdiParent = Me
        ClosingStockBackUp.Show()
    End Sub

    Private Sub SearchNotRegisteredToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchNotRegisteredToolStripMenuItem.Click
        SearchNotEntry.MdiParent = Me
        SearchNotEntry.Show()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        DispenseReport.MdiParent = Me
        DispenseReport.Show()
    End Sub

    Private Sub ReturnStockReportMenuItem_Click(sender As Object, e As System.EventArgs) Handles ReturnStockReportMenuItem.Click
        ReturnStockReport.MdiParent = Me
        ReturnStockReport.Show()
    End Sub

    ''' <summary>
    ''' Open children are closed and OPERATOR_GROUP_CODE is set to "O" before the modal Login runs.
    ''' Anything Login reads at load time therefore sees the new group code, and no child stays open
    ''' across a change of operator.
    ''' </summary>
    Private Sub TSMLogin_Click(sender As System.Object, e As System.EventArgs) Handles TSMLogin.Click
        Call CloseChildrenforms()
        OPERATOR_GROUP_CODE = "O"
        ' Login closes itself, which only hides a dialog, so it is disposed once ShowDialog returns:
        ' the next reference creates a new Login form with fresh fields, and no hidden form is left
        ' to the finalizer at exit.
        Login.ShowDialog()
        Login.Dispose()

    End Sub
    ''' <summary>
    ''' LogoutSetting handles the shared reset. This handler also restores the menu-bar login
    ''' entries, enabling Login and disabling Logout and Change Password, which LogoutSetting leaves
    ''' alone.
    ''' </summary>
    Private Sub TSMLogout_Click(sender As System.Object, e As System.EventArgs) Handles TSMLogout.Click
        Call LogoutSetting()
        TSMLogin.Enabled = True
        TSMLogout.Enabled = False
        TSMChangePassword.Enabled = False
    End Sub
    ''' <summary>
    ''' Returns the shell to its logged-out state. It disables the entry points that
    ''' PROVIDE_AUTHORITY may have enabled, plus the master, tools, backup, database and authority
    ''' items, and clears the status label and USERCODE. It finishes by closing all children, so no
    ''' form opened under the previous operator stays on screen.
    ''' </summary>
    Private Sub LogoutSetting()
        ToolStripStatusLabel2.Text = ""
        OrderBookingToolStripMenuItem.Enabled = False
        DeliveryToolStripMenuItem.Enabled = False
        StockRecieveToolStripMenuItem.Enabled = False
        DamageItemEntryToolStripMenuItem.Enabled = False
        FeedbaToolStripMenuItem.Enabled = False
        ' This goes through the OrderStatus default instance, so the form is created (not shown)
        ' if it did not already exist. When it is an open MDI child, CloseChildrenforms below
        ' closes it, and a later reference gets a fresh instance.
        OrderStatus.GrbPrepare.Enabled = False
        TSMMaster.Enabled = False
        ExitToolStripMenuItem1.Enabled = False
        TSMPrintSlip.Enabled = False
        TSMTools.Enabled = False
        TSMGlassPrescription.Enabled = False

        TSOrderBooking.Enabled = False
        TSDelivery.Enabled = False
        TSDataBaseSetting.Enabled = False
        TSBackup.Enabled = False
        TSMenuAuthoritySetting.Enabled = False
        ' The toolbar login and logout buttons are toggled here, while the menu-bar equivalents
        ' are toggled by the two logout handlers.
        TSLogin.Enabled = True
        TSLogout.Enabled = False
        TSGlassPrescription.Enabled = False
        TSFeedback.Enabled = False
        USERCODE = ""
        Call CloseChildrenforms()

    End Sub
    ''' <summary>
    ''' MdiChildren returns an array snapshot, so closing forms inside the loop does not change the
    ''' collection being walked. A child that cancels its own FormClosing stays open.
    ''' </summary>
    Private Sub CloseChildrenforms()
        For Each ChildForm As Form In Me.MdiChildren
            ChildForm.Close()
        Next
    End Sub

    Private Sub TSMDetailedDonationReport_Click(sender As System.Object, e As System.EventArgs) Handles TSMDetailedDonationReport.Click
        OpticalDonationReport.MdiParent = Me
        OpticalDonationReport.Show()
    End Sub

    Private Sub TSMRefundReport_Click(sender As System.Object, e As System.EventArgs) Handles TSMRefundReport.Click
        RefundReport.MdiParent = Me
        RefundReport.Show()
    End Sub

    Private Sub TSMPrintSlip_Click(sender As System.Object, e As System.EventArgs) Handles TSMPrintSlip.Click
        PrintingSlip.MdiParent = Me
        PrintingSlip.Show()
    End Sub

    Private Sub TSMGLASSAMOUNTMASTER_Click(sender As System.Object, e As System.EventArgs) Handles TSMGLASSAMOUNTMASTER.Click
        GlassAmountMaster.MdiParent = Me
        GlassAmountMaster.Show()
    End Sub

    Private Sub TSMChangePassword_Click(sender As System.Object, e As System.EventArgs) Handles TSMChangePassword.Click
        ChangePassword.MdiParent = Me
        ChangePassword.Show()
    End Sub
    ''' <summary>
    ''' Same steps as TSBackup_Click. The other children are closed before BackUp is shown.
    ''' </summary>
    Private Sub TSMBackup_Click(sender As System.Object, e As System.EventArgs)
        Call CloseChildrenforms()
        BackUp.MdiParent = Me
        BackUp.Show()
    End Sub
    Private Sub TSMDamageReport_Click(sender As System.Object, e As System.EventArgs) Handles TSMDamageReport.Click
        DamageReport.MdiParent = Me
        DamageReport.Show()
    End Sub

    Private Sub TSMDispenseAnalysisReport_Click(sender As System.Object, e As System.EventArgs) Handles TSMDispenseAnalysisReport.Click
        DispenseAnalysis.MdiParent = Me
        DispenseAnalysis.Show()
    End Sub
    ''' <summary>
    ''' The other children are closed first, so DataBaseSetting is the only child left. Its BtnClose
    ''' and BtnExit states are set after Show, once the instance exists and is displayed as a child.
    ''' </summary>
    Private Sub TSMDataBaseSetting_Click(sender As System.Object, e As System.EventArgs)
        Call CloseChildrenforms()
        DataBaseSetting.MdiParent = Me
        DataBaseSetting.Show()
        DataBaseSetting.BtnClose.Enabled = True
        DataBaseSetting.BtnExit.Enabled = False
    End Sub

    Private Sub TSMSoftwareAccount_Click(sender As System.Object, e As System.EventArgs)
        DefaultSoftwareSetting.MdiParent = Me
        DefaultSoftwareSetting.Show()
    End Sub
    Private Sub TSExit_Click(sender As System.Object, e As System.EventArgs) Handles TSExit.Click
        Me.Close()
    End Sub

    Private Sub TSMAbout_Click(sender As System.Object, e As System.EventArgs) Handles TSMAbout.Click
        AboutOMS.MdiParent = Me
        AboutOMS.Show()
    End Sub
    ''' <summary>
    ''' Toolbar copy of TSMLogin_Click. It closes the children, sets the group code, shows Login
    ''' modally and disposes it, so each login starts from a new Login instance.
    ''' </summary>
    Private Sub TSLogin_Click(sender As System.Object, e As System.EventArgs) Handles TSLogin.Click
        Call CloseChildrenforms()
        OPERATOR_GROUP_CODE = "O"
        Login.ShowDialog()
        Login.Dispose()
    End Sub

    ''' <summary>
    ''' All children are closed before BackUp opens, so it is the only form open under the shell
    ''' while it runs.
    ''' </summary>
    Private Sub TSBackup_Click(sender As System.Object, e As System.EventArgs) Handles TSBackup.Click
        Call CloseChildrenforms()
        BackUp.MdiParent = Me
        BackUp.Show()
    End Sub

    Private Sub TSDataBaseSetting_Click(sender As System.Object, e As System.EventArgs) Handles TSDataBaseSetting.Click
        Call CloseChildrenforms()
        DataBaseSetting.MdiParent = Me
        DataBaseSetting.Show()
        DataBaseSetting.BtnClose.Enabled = True
        DataBaseSetting.BtnExit.Enabled = False
    End Sub

    Private Sub TSMenuAuthoritySetting_Click(sender As System.Object, e As System.EventArgs) Handles TSMenuAuthoritySetting.Click
        MENU_ACCESSIBILITY.MdiParent = Me
        MENU_ACCESSIBILITY.Show()
    End Sub

    ''' <summary>
    ''' Third entry point with the same steps as TSDataBaseSetting_Click, including the
    ''' BtnClose/BtnExit settings applied after Show.
    ''' </summary>
    Private Sub TSDBSetting_Click(sender As System.Object, e As System.EventArgs) Handles TSDBSetting.Click
        Call CloseChildrenforms()
        DataBaseSetting.MdiParent = Me
        DataBaseSetting.Show()
        DataBaseSetting.BtnClose.Enabled = True
        DataBaseSetting.BtnExit.Enabled = False
    End Sub

    Private Sub TSDataBaseBackup_Click(sender As System.Object, e As System.EventArgs) Handles TSDataBaseBackup.Click
        Call CloseChildrenforms()
        BackUp.MdiParent = Me
        BackUp.Show()
    End Sub

    Private Sub TSUserAuthority_Click(sender As System.Object, e As System.EventArgs) Handles TSUserAuthority.Click
        MENU_ACCESSIBILITY.MdiParent = Me
        MENU_ACCESSIBILITY.Show()
    End Sub

    ''' <summary>
    ''' Disposing the default instance first means the DefaultSoftwareSetting reference on the next
    ''' line creates a new form. Every opening therefore starts with fresh fields. The form is shown
    ''' modally, not as an MDI child.
    ''' </summary>
    Private Sub TSDefatultSoftwareSetting_Click(sender As System.Object, e As System.EventArgs) Handles TSDefatultSoftwareSetting.Click
        DefaultSoftwareSetting.Dispose()
        DefaultSoftwareSetting.ShowDialog()
    End Sub

    Private Sub TSOrderStatus_Click(sender As System.Object, e As System.EventArgs) Handles TSOrderStatus.Click
        OrderStatus.MdiParent = Me
        OrderStatus.Show()
    End Sub

    Private Sub TSOrderBooking_Click(sender As System.Object, e As System.EventArgs) Handles TSOrderBooking.Click
        Patient_Registration.MdiParent = Me
        Patient_Registration.Show()
        Patient_Registration.BringToFront()
    End Sub

    Private Sub TSDelivery_Click(sender As System.Object, e As System.EventArgs) Handles TSDelivery.Click
        Delevary.MdiParent = Me
        Delevary.Show()
        Delevary.BringToFront()
    End Sub

    ''' <summary>
    ''' Toolbar copy of TSMLogout_Click. It needs the same three menu-bar lines after LogoutSetting
    ''' so that both bars agree.
    ''' </summary>
    Private Sub TSLogout_Click(sender As System.Object, e As System.EventArgs) Handles TSLogout.Click
        Call LogoutSetting()
        TSMLogin.Enabled = True
        TSMLogout.Enabled = False
        TSMChangePassword.Enabled = False
    End Sub

    Private Sub TSMUndeliveredSpectacleDetail_Click(sender As System.Object, e As System.EventArgs) Handles TSMUndeliveredSpectacleDetail.Click
        UndeliveredAmountReport.MdiParent = Me
        UndeliveredAmountReport.Show()
    End Sub

    Private Sub TSMSpectacleDeliveryAnalysis_Click(sender As System.Object, e As System.EventArgs) Handles TSMSpectacleDeliveryAnalysis.Click
        SpectacleDeliveryAnalysis.MdiParent = Me
        SpectacleDeliveryAnalysis.Show()
    End Sub

    ''' <summary>
    ''' Shown fires once, after Load has set the title and date and the window is first on screen,
    ''' so SoftwareUpdateDetail runs with the shell already visible.
    ''' </summary>
    Private Sub OpticalMDI_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        SoftwareUpdateDetail("OMS")
    End Sub

    Private Sub TSPrinterSetting_Click(sender As System.Object, e As System.EventArgs) Handles TSPrinterSetting.Click
        ' Same dispose-then-show pattern as TSDefatultSoftwareSetting_Click. Each click opens a
        ' new modal PrinterSettingOption that is not an MDI child.
        PrinterSettingOption.Dispose()
        PrinterSettingOption.ShowDialog()
    End Sub

    ''' <summary>
    ''' The menu item and the toolbar button below run the same three steps, so either one opens or
    ''' raises the single GlassPrescription instance.
    ''' </summary>
    Private Sub TSMGlassPrescription_Click(sender As System.Object, e As System.EventArgs) Handles TSMGlassPrescription.Click
        GlassPrescription.MdiParent = Me
        GlassPrescription.Show()
        GlassPrescription.BringToFront()
    End Sub

    Private Sub TSGlassPrescription_Click(sender As System.Object, e As System.EventArgs) Handles TSGlassPrescription.Click
        GlassPrescription.MdiParent = Me
        GlassPrescription.Show()
        GlassPrescription.BringToFront()
    End Sub

    Private Sub TSMISalesManMaster_Click(sender As System.Object, e As System.EventArgs) Handles TSMISalesManMaster.Click
        SalesManMaster.MdiParent = Me
        SalesManMaster.Show()
    End Sub

    Private Sub TSFeedback_Click(sender As System.Object, e As System.EventArgs) Handles TSFeedback.Click
        FeedbackEntry.MdiParent = Me
        FeedbackEntry.Show()
        FeedbackEntry.BringToFront()
    End Sub

    ''' <summary>
    ''' BringToFront raises the report if it is already open behind other children.
    ''' </summary>
    Private Sub TSMISalesManwiseReport_Click(sender As System.Object, e As System.EventArgs) Handles TSMISalesManwiseReport.Click
        SalesManwiseReport.MdiParent = Me
        SalesManwiseReport.Show()
        SalesManwiseReport.BringToFront()
    End Sub

    Private Sub TSMOrderDetail_Click(sender As System.Object, e As System.EventArgs) Handles TSMOrderDetail.Click
        OrderDetail.MdiParent = Me
        OrderDetail.Show()
    End Sub

    Private Sub TSMItemwiseDispenseReport_Click(sender As System.Object, e As System.EventArgs) Handles TSMItemwiseDispenseReport.Click
        ItemwiseDispenseReport.MdiParent = Me
        ItemwiseDispenseReport.Show()
    End Sub

    Private Sub TSMIFitterReport_Click(sender As System.Object, e As System.EventArgs) Handles TSMIFitterReport.Click
        FitterReport.MdiParent = Me
        FitterReport.Show()
    End Sub

    Private Sub TSMTimewiseOpticalBookingDeliveryReport_Click(sender As System.Object, e As System.EventArgs) Handles TSMTimewiseOpticalBookingDeliveryReport.Click
        TimewiseOpticalBookingDeliveryReport.MdiParent = Me
        TimewiseOpticalBookingDeliveryReport.Show()
    End Sub

    ''' <summary>
    ''' Like the other report handlers, this reuses the open RefractionVsBooked instance or creates
    ''' a new one after the previous one has been closed.
    ''' </summary>
    Private Sub RefractionVsBookedToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RefractionVsBookedToolStripMenuItem.Click
        RefractionVsBooked.MdiParent = Me
        RefractionVsBooked.Show()
    End Sub

End Class
