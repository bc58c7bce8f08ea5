''' <summary>
''' Main MDI window of the application: it shows a live clock, reads the database server's date at
''' load, and turns each menu and toolbar click into opening another form. Most forms are the
''' project's default instances. Some entries attach one as an MDI child and show it; others show it
''' modally, a number of them disposing it first so a fresh instance is built. Several menu items
''' and toolbar buttons run identical steps, so a change to one path usually needs the same change
''' to its twin. Login, logout, database, backup and password actions first close every open child
''' through CloseChildrenforms, and logout then returns the menus to their logged-out state through
''' LogoutMenuSetting.
''' </summary>
Public Class MDIEHMS

    Private Sub MDIEHMS_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Developer.Close()
    End Sub

    Private Sub MDIEHMS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the clock at once so the status strip is not blank until Timer1's first tick.
        TSDateTime.Text = Now.ToString
        ' The query goes through the shared SQL variable rather than an argument, so it has to be
        ' assigned before ReturnQueryValue runs.
        SQL = "SELECT GETDATE()"
        ' GETDATE is evaluated on the database server, so ServerDate follows the server's clock,
        ' not this machine's; CDate turns the returned value into a Date and .Date drops the time,
        ' so a reading at 14:35 becomes midnight of the same day.
        ServerDate = CDate(ReturnQueryValue(ConSNC)).Date
    End Sub

    ''' <summary>
    ''' MDIEHMS_FormClosing closes Developer, so it is closed whichever way the window is shut.
    ''' </summary>
    Private Sub TSM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMExit.Click
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Now.ToString uses the current culture's general date and time format, so the text layout
        ' follows the machine's regional settings.
        TSDateTime.Text = Now.ToString
    End Sub

    Private Sub CloseChildrenforms()
        ' MdiChildren returns an array copy, so closing forms inside the loop does not disturb the
        ' enumeration.
        Dim chForms() As Form = Me.MdiChildren
        For Each chForm As Form In chForms
            ' Closing a modeless child disposes it, unless the child cancels its own closing, so
            ' the next reference to that default instance builds a new form.
            chForm.Close()
        Next chForm
    End Sub

    Private Sub TSMLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMLogin.Click
        CloseChildrenforms()
        ' LoginForm is the default form instance; it closes itself, which only hides a dialog, so
        ' it is disposed here: the next reference builds a new form, so every login starts from
        ' empty fields instead of the last user's entries, and no hidden form is left to the
        ' finalizer at exit.
        LoginForm.ShowDialog()
        LoginForm.Dispose()
    End Sub

    Public Sub LogoutMenuSetting()
        ' Public so code outside this form can return the menus to the logged-out state; it turns
        ' off the working entries and leaves only the login menu item and button usable.
        TSMChangePassword.Enabled = False
        TSMLogout.Enabled = False
        TSMNewPtsReg.Enabled = False
        TSMMenuAuthoritySetting.Enabled = False
        TSMMasterSetting.Enabled = False
        TSMSMSService.Enabled = False
        TSMProxySetting.Enabled = False
        TsmMREntry.Enabled = False
        TsmFUPEntry.Enabled = False
        TSMDataBaseSetting.Enabled = False
        TSMUpdatePtsRegistration.Enabled = False
        TSMBackUp.Enabled = False
        TSMDefaultSoftwareSetting.Enabled = False
        TSMSINewAdmission.Enabled = False
        TSMSICancelBill.Enabled = False
        TSMSIRefund.Enabled = False
        TSMAdmissionReport.Enabled = False
        ' The sub-items are disabled one by one as well as their parent, so they stay off even if
        ' the parent is later switched back on.
        For Each TSMI As ToolStripMenuItem In TSMAdmissionReport.DropDownItems
            TSMI.Enabled = False
        Next
        TSMChargeList.Enabled = False
        TSMChargeDescription.Enabled = False
        TSMReprint.Enabled = False
        TSMMasterSetting.Enabled = False
        TSMUserMaster.Enabled = False
        TSMUserMaster.Enabled = False
        TSMIChangePatientStatus.Enabled = False
        TSMIRoomTransfer.Enabled = False
        TSMIReceivePatient.Enabled = False
        TSMIReleaseRoom.Enabled = False
        TSMIHoldRoom.Enabled = False
        TSMIWardPanel.Enabled = False
        TSMCashDetail.Enabled = False
        TSMSIAdmissionOption.Enabled = False
        TSBAdmission.Enabled = False
        ' The collection label and value are hidden rather than disabled, so neither stays on
        ' screen after logout.
        TSCollectionLabel.Visible = False
        TSCollection.Visible = False
        TSNewPtsRegistration.Enabled = False
        TSMenuAuthoritySetting.Enabled = False
        TSDataBaseSetting.Enabled = False
        TSBackup.Enabled = False
        ' An empty user name leaves the status strip showing no one logged in.
        TSUserName.Text = ""
        ' Login is the only action switched back on, in both its menu and toolbar forms.
        TSMLogin.Enabled = True
        TSLogin.Enabled = True
        TSLogout.Enabled = False

        TSDischargePatient.Enabled = False
        TSMIDischargePatient.Enabled = False
        TSMIMedicineTemplate.Enabled = False
        TSMIAddMedicine.Enabled = False

        TSMIFallowupPlaceMaster.Enabled = False
    End Sub

    Private Sub TSMLogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMLogout.Click
        ''''''' Before logout remove all child forms. '''''''''''''
        CloseChildrenforms()
        ' Menus are reset only after the children are gone; the toolbar logout at TSLogout repeats
        ' the same two steps.
        LogoutMenuSetting()
    End Sub

    Private Sub TSMChangePassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMChangePassword.Click
        ' All other children are closed first, so the change-password form opens as the only
        ' child.
        CloseChildrenforms()
        ' FormName is a shared value; it is set before Show, so it already holds this window's
        ' name when the change-password form loads.
        FormName = "MDIEHMS"
        ChangePassword.MdiParent = Me
        ChangePassword.Show()
    End Sub

    Private Sub TSMDefaultSoftwareSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMDefaultSoftwareSetting.Click
        ' Disposing the default instance first makes the next reference build a new form, so each
        ' opening starts from freshly loaded values; when no instance exists yet, the reference
        ' creates one just to dispose it.
        DefaultSoftwareSetting.Dispose()
        ' ShowDialog blocks this handler until the settings dialog closes.
        DefaultSoftwareSetting.ShowDialog()
    End Sub

    Private Sub TSMMenuAuthoritySetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMMenuAuthoritySetting.Click
        ' The default instance is attached as a child; if it is already open, Show leaves it open
        ' and no second copy appears. The toolbar's TSMenuAuthoritySetting does the same.
        MenuAuthoritySetting.MdiParent = Me
        MenuAuthoritySetting.Show()
    End Sub

    Private Sub TSMNewPtsReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMNewPtsReg.Click
        NewPtsRegistration.MdiParent = Me
        NewPtsRegistration.Show()
    End Sub

    Private Sub TSMDataBaseSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMDataBaseSetting.Click
        ' Every other child closes first, so the database settings form is the only open child.
        CloseChildrenforms()
        DataBaseSetting.MdiParent = Me
        DataBaseSetting.Show()
        ' Show runs the form's Load handler on first display, so button states set after it
        ' override any set during load: opened from this menu, Close is usable and Exit is not.
        ' TSDataBaseSetting repeats these steps.
        DataBaseSetting.BtnClose.Enabled = True
        DataBaseSetting.BtnExit.Enabled = False
    End Sub

    Private Sub TSMRegistrationCashReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMRegistrationCashReport.Click
        OPDCashReport.MdiParent = Me
        OPDCashReport.Show()
    End Sub

    Private Sub TSMNewOPDDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMCategorisedOPDReport.Click
        CategorisedOPDReport.MdiParent = Me
        CategorisedOPDReport.Show()
    End Sub

    Private Sub TSMUpdatePtsRegistration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMUpdatePtsRegistration.Click
        UpdatePtsRegistration.MdiParent = Me
        UpdatePtsRegistration.Show()
    End Sub

    Private Sub TSMBackUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMBackUp.Click
        ' Backup also closes all children first and runs as the only child; the toolbar's TSBackup
        ' does the same.
        CloseChildrenforms()
        BackUp.MdiParent = Me
        BackUp.Show()
    End Sub

    Private Sub TSExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSExit.Click
        Me.Close()
    End Sub

    Private Sub TSNewPtsRegistration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSNewPtsRegistration.Click
        NewPtsRegistration.MdiParent = Me
        NewPtsRegistration.Show()
    End Sub

    Private Sub TSMenuAuthoritySetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMenuAuthoritySetting.Click
        MenuAuthoritySetting.MdiParent = Me
        MenuAuthoritySetting.Show()
    End Sub

    Private Sub TSDataBaseSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSDataBaseSetting.Click
        CloseChildrenforms()
        DataBaseSetting.MdiParent = Me
        DataBaseSetting.Show()
        DataBaseSetting.BtnClose.Enabled = True
        DataBaseSetting.BtnExit.Enabled = False
    End Sub

    Private Sub TSBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBackup.Click
        CloseChildrenforms()
        BackUp.MdiParent = Me
        BackUp.Show()
    End Sub

    Private Sub TSLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSLogin.Click
        CloseChildrenforms()
        ' Same steps as the menu login: children closed, modal login, then disposal so the next
        ' login gets a new form.
        LoginForm.ShowDialog()
        LoginForm.Dispose()
    End Sub

    Private Sub AboutTSM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutTSM.Click
        ' The about box is shown as a child window, not modally, so the main menus stay usable
        ' while it is open.
        AboutEHMS.MdiParent = Me
        AboutEHMS.Show()
    End Sub

    ''' <summary>
    ''' The admission and billing form is hidden before the modal MR number dialog opens. The
    ''' dialog closes itself, which only hides it, so it is disposed once ShowDialog returns and is
    ''' not left to the finalizer at exit. TSBAdmission repeats these steps.
    ''' </summary>
    Private Sub TSMSINewAdmission_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMSINewAdmission.Click
        AdmissionAndBilling.Hide()
        AdmissionMrNoEntering.ShowDialog()
        AdmissionMrNoEntering.Dispose()
    End Sub

    Private Sub TSBAdmission_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBAdmission.Click
        AdmissionAndBilling.Hide()
        AdmissionMrNoEntering.ShowDialog()
        AdmissionMrNoEntering.Dispose()
    End Sub

    Private Sub TSMSIAdmissionOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMSIAdmissionOption.Click
        ' Shown modally without disposing first, so a later opening reuses the same default
        ' instance that the previous closing only hid.
        AdmissionOptionSetting.ShowDialog()
    End Sub

    Private Sub TSMCashDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMCashDetail.Click
        ' Cash detail, refund and cancel-bill dialogs follow the same reuse: no Dispose, so the
        ' instance survives between openings.
        CashDetail.ShowDialog()
    End Sub

    Private Sub TSMSIRefund_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMSIRefund.Click
        RefundBill.ShowDialog()
    End Sub

    Private Sub TSMSICancelBill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMSICancelBill.Click
        CancelBill.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ' The three report items share one ReportGeneration form; disposing first gives a fresh
        ' instance, so the label and FormName set next are not mixed with the previous report's
        ' state.
        ReportGeneration.Dispose()
        ' The label is set on the new instance before ShowDialog, so the title is in place when
        ' the dialog appears.
        ReportGeneration.LblMessage.Text = "Cash Refund Report"
        ' Apart from the label text, FormName is the only value that differs between the
        ' ReportGeneration items: CashRefund here, CancelBill and Bill Detail in the others.
        FormName = "CashRefund"
        ReportGeneration.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ReportGeneration.Dispose()
        ReportGeneration.LblMessage.Text = "Cancel Bill Report"
        FormName = "CancelBill"
        ReportGeneration.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIAdmissionAnalysisReport.Click
        AdmissionAnalysisReport.MdiParent = Me
        AdmissionAnalysisReport.Show()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        BillingCashReport.MdiParent = Me
        BillingCashReport.Show()
    End Sub
    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        BillCategorywiseReport.MdiParent = Me
        BillCategorywiseReport.Show()
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ReportGeneration.Dispose()
        ReportGeneration.LblMessage.Text = "Cash Detail Report"
        ' Label and key differ here: the label reads Cash Detail Report while FormName is Bill
        ' Detail.
        FormName = "Bill Detail"
        ReportGeneration.ShowDialog()
    End Sub

    Private Sub TSMChargeList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMChargeList.Click
        ChargeList.MdiParent = Me
        ChargeList.Show()
    End Sub

    Private Sub TSMChargeDescription_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMChargeDescription.Click
        SurgeryChargeDescription.MdiParent = Me
        SurgeryChargeDescription.Show()
    End Sub

    Private Sub TSMRoomStatusReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMRoomStatusReport.Click
        RoomStatusReport.MdiParent = Me
        RoomStatusReport.Show()
    End Sub

    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        HeadwiseSubsidyFreeReport.MdiParent = Me
        HeadwiseSubsidyFreeReport.Show()
    End Sub

    Private Sub TSMReprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMReprint.Click
        ' Disposed before showing, so every reprint starts from a new form.
        AdmissionAndBillingReprint.Dispose()
        AdmissionAndBillingReprint.ShowDialog()
    End Sub

    Private Sub TSMSMSService_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMSMSService.Click
        ' SMS, proxy, printer, medicine and follow-up place settings all follow this
        ' dispose-then-ShowDialog pattern.
        SMS_Service.Dispose()
        SMS_Service.ShowDialog()
    End Sub
    Private Sub TSMProxySetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMProxySetting.Click
        ProxySetting.Dispose()
        ProxySetting.ShowDialog()
    End Sub

    Private Sub TSLogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSLogout.Click
        ''''''' Before logout remove all child forms. '''''''''''''
        CloseChildrenforms()
        LogoutMenuSetting()
    End Sub

    Private Sub TSMAdmittedPatientReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMAdmittedPatientReport.Click
        AdmittedPatientReport.MdiParent = Me
        AdmittedPatientReport.Show()
    End Sub

    Private Sub TSEnquiry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSEnquiry.Click
        PatientTracking.MdiParent = Me
        PatientTracking.Show()
    End Sub

    Private Sub TSPatientEnquiry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSPatientEnquiry.Click
        PatientTracking.MdiParent = Me
        PatientTracking.Show()
    End Sub

    Private Sub TSMRegistrationCashDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMRegistrationCashDetail.Click
        OPDCashDetail.MdiParent = Me
        OPDCashDetail.Show()
    End Sub

    Private Sub MDIEHMS_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Shown fires once, after the window is first displayed, so this runs with the main window
        ' visible and after Load has set ServerDate.
        SoftwareUpdateDetail("EHMS")
    End Sub

    Private Sub TSMUserMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMUserMaster.Click
        ' User master is modal and, with no Dispose first, reuses its default instance between
        ' openings.
        UserMaster.ShowDialog()
    End Sub

    Private Sub TSMSubsidyFreeReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMSubsidyFreeReport.Click
        SubsidyFreeReport.MdiParent = Me
        SubsidyFreeReport.Show()
    End Sub

    Private Sub TSMIChangePatientStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIChangePatientStatus.Click
        ChangePatientStatus.MdiParent = Me
        ChangePatientStatus.Show()
        ' BringToFront raises the child above the others when it was already open behind them,
        ' which Show alone does not do; the ward and room handlers below repeat this.
        ChangePatientStatus.BringToFront()
    End Sub

    Private Sub TSMIRoomTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIRoomTransfer.Click
        RoomTransfer.MdiParent = Me
        RoomTransfer.Show()
        RoomTransfer.BringToFront()
    End Sub

    Private Sub TSMIReleaseRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIReleaseRoom.Click
        ReleaseRoom.MdiParent = Me
        ReleaseRoom.Show()
        ReleaseRoom.BringToFront()
    End Sub

    Private Sub TSMIReceivePatient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIReceivePatient.Click
        ReceivePatient.MdiParent = Me
        ReceivePatient.Show()
        ReceivePatient.BringToFront()
    End Sub

    Private Sub TSMIReceivePatientReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIWardPatientReport.Click
        WardPatientsReport.MdiParent = Me
        WardPatientsReport.Show()
        WardPatientsReport.BringToFront()
    End Sub

    Private Sub TSMIHoldRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIHoldRoom.Click
        HoldRoom.MdiParent = Me
        HoldRoom.Show()
        HoldRoom.BringToFront()
    End Sub

    Private Sub TSMIDischargeReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIDischargeReport.Click
        OperatorWiseDischargeReport.MdiParent = Me
        OperatorWiseDischargeReport.Show()
    End Sub

    Private Sub TSMWardPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIWardPanel.Click
        WardPanel.MdiParent = Me
        WardPanel.Show()
        WardPanel.BringToFront()
    End Sub

    Private Sub TSMIPatientStatusReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIPatientStatusReport.Click
        PatientStatusReport.MdiParent = Me
        PatientStatusReport.Show()
    End Sub

    Private Sub TSMPrinterSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMPrinterSetting.Click
        PrinterSettingOption.Dispose()
        PrinterSettingOption.ShowDialog()
    End Sub

    Private Sub TSMIDischargePatient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIDischargePatient.Click
        ' Menu and toolbar discharge entries open the same default instance, so either one brings
        ' up a single shared form.
        DischargePatient.MdiParent = Me
        DischargePatient.Show()
    End Sub

    Private Sub TSDischargePatient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSDischargePatient.Click
        DischargePatient.MdiParent = Me
        DischargePatient.Show()
    End Sub

    Private Sub TSMIAddMedicine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIAddMedicine.Click
        MedicineMaster.Dispose()
        MedicineMaster.ShowDialog()
    End Sub

    Private Sub TSMIFallowupPlaceMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIFallowupPlaceMaster.Click
        FollowupPlaceMaster.Dispose()
        FollowupPlaceMaster.ShowDialog()
    End Sub

    Private Sub TSMIMedicineTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIMedicineTemplate.Click
        DesignDischargeMedicineTemplate.MdiParent = Me
        DesignDischargeMedicineTemplate.Show()
        DesignDischargeMedicineTemplate.BringToFront()
    End Sub

    Private Sub TSMOperatorwiseOPD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMOperatorwiseOPD.Click
        OperatorwiseOPDReport.MdiParent = Me
        OperatorwiseOPDReport.Show()
    End Sub

    Private Sub TSMIReferralPatientReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIReferralPatientReport.Click
        ReferralPatientReport.MdiParent = Me
        ReferralPatientReport.Show()
    End Sub

    Private Sub TSMICorporatewiseCreditReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMICorporatewiseCreditReport.Click
        CorporatewiseReport.MdiParent = Me
        CorporatewiseReport.Show()
    End Sub

    Private Sub TSMIPaymentModewiseReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIPaymentModewiseReport.Click
        PaymentModeWiseReport.MdiParent = Me
        PaymentModeWiseReport.Show()
        PaymentModeWiseReport.BringToFront()
    End Sub

    Private Sub TSMIAdmission_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIAdmission.Click

    End Sub

    Private Sub TsmMREntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsmMREntry.Click
        ' MR and follow-up entry open as children without closing others, so they can stay open
        ' beside other child forms.
        MREntry.MdiParent = Me
        MREntry.Show()
    End Sub

    Private Sub TsmFUPEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsmFUPEntry.Click
        FollowupEntry.MdiParent = Me
        FollowupEntry.Show()
    End Sub

    Private Sub OperatorWiseSurgicalFollowupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OperatorWiseSurgicalFollowupToolStripMenuItem.Click
        ' Opened as a child without BringToFront, so if it is already open behind other children
        ' it stays there.
        OperatorWiseSurFUP.MdiParent = Me
        OperatorWiseSurFUP.Show()
    End Sub
End Class
