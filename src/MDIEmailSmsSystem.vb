''' <summary>
''' Main MDI window that hosts the program's forms and switches its menus between logged-in and
''' logged-out states. Menu and toolbar items come in pairs whose handlers do the same thing: most
''' attach a default form instance as an MDI child and show it, and several first close every open
''' child so only one tool is open at a time. Login and logout go through shared state:
''' OPERATOR_GROUP_CODE is set before the login dialog opens, and LogoutMenuSetting disables the
''' guarded items again. A timer keeps the status-bar clock current.
''' </summary>
Public Class MDIEmailSmsSystem
    Private Sub MDIEHMS_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing the main window also closes the separate Developer form.
        Developer.Close()
    End Sub

    Private Sub MDIEHMS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the clock at load so the status bar isn't blank until the timer's first tick.
        TSDateTime.Text = Now.ToString
    End Sub

    Private Sub TSM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMExit.Click
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each tick overwrites the status text with the current local date and time, so its
        ' accuracy depends on the timer interval.
        TSDateTime.Text = Now.ToString
    End Sub

    ''' <summary>
    ''' Closes every form currently parented to this window; forms shown without an MdiParent are
    ''' not in MdiChildren and stay open.
    ''' </summary>
    Private Sub CloseChildrenforms()
        For Each ChildForm As Form In Me.MdiChildren
            ChildForm.Close()
        Next
    End Sub

    Private Sub TSMLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMLogin.Click
        ' The shared operator group code is set to "S" before each login dialog opens; the toolbar
        ' login handler does the same.
        OPERATOR_GROUP_CODE = "S"
        Login.ShowDialog()
        ' Disposing the default instance after the modal dialog returns means the next access
        ' creates a fresh Login form with reset fields.
        Login.Dispose()
    End Sub

    ''' <summary>
    ''' Returns the menus to the logged-out state: every guarded menu and toolbar item is disabled,
    ''' the user name label is cleared, and only the login entries stay enabled.
    ''' </summary>
    Sub LogoutMenuSetting()
        TSMChangePassword.Enabled = False
        TSMLogout.Enabled = False
        TSMDataBaseSetting.Enabled = False
        TSMBackUp.Enabled = False
        TSMDefaultSoftwareSetting.Enabled = False
        TSMAddNewPerson.Enabled = False
        TSAddNewPerson.Enabled = False
        TSMMasterSetting.Enabled = False
        TSMEmailMessanger.Enabled = False
        TSMSMSMessanger.Enabled = False
        TSEmailMessanger.Enabled = False
        TSSmsService.Enabled = False
        TSMUpdateRecord.Enabled = False
        TSMProxySetting.Enabled = False
        TSDataBaseSetting.Enabled = False
        TSBackup.Enabled = False
        TSUserName.Text = ""
        TSMLogin.Enabled = True
        TSLogin.Enabled = True
    End Sub

    Private Sub TSMLogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMLogout.Click
        Call CloseChildrenforms()
        ' EmailMessanger is shown without an MdiParent, so CloseChildrenforms does not reach it
        ' and it has to be closed here explicitly.
        EmailMessanger.Close()
        Call LogoutMenuSetting()
    End Sub

    Private Sub TSMChangePassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMChangePassword.Click
        Call CloseChildrenforms()
        ' FormName is cleared before ChangePassword opens, which tells the shared state that this
        ' form was opened from the main menu.
        FormName = ""
        ChangePassword.MdiParent = Me
        ChangePassword.Show()
    End Sub

    Private Sub TSMDefaultSoftwareSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMDefaultSoftwareSetting.Click
        ' Disposing first makes the default instance rebuild on the next access, so each
        ' ShowDialog starts from a new form instead of a reused, closed one.
        DefaultSoftwareSetting.Dispose()
        DefaultSoftwareSetting.ShowDialog()
    End Sub

    Private Sub TSMDataBaseSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMDataBaseSetting.Click
        Call CloseChildrenforms()
        DataBaseSetting.MdiParent = Me
        DataBaseSetting.Show()
        ' Opened from the menu as a child, the settings form gets its Close button and not its
        ' Exit button; the toolbar handler below applies the same pair.
        DataBaseSetting.BtnClose.Enabled = True
        DataBaseSetting.BtnExit.Enabled = False
    End Sub

    Private Sub TSMBackUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMBackUp.Click
        Call CloseChildrenforms()
        BackUp.MdiParent = Me
        BackUp.Show()
    End Sub

    Private Sub TSExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSExit.Click
        Me.Close()
    End Sub

    Private Sub TSDataBaseSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSDataBaseSetting.Click
        Call CloseChildrenforms()
        DataBaseSetting.MdiParent = Me
        DataBaseSetting.Show()
        DataBaseSetting.BtnClose.Enabled = True
        DataBaseSetting.BtnExit.Enabled = False
    End Sub

    Private Sub TSBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBackup.Click
        Call CloseChildrenforms()
        BackUp.MdiParent = Me
        BackUp.Show()
    End Sub

    Private Sub TSLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSLogin.Click
        OPERATOR_GROUP_CODE = "S"
        Login.ShowDialog()
        Login.Dispose()
    End Sub

    Private Sub AboutTSM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutTSM.Click
        AboutESAS.MdiParent = Me
        AboutESAS.Show()
    End Sub

    Private Sub TSAddNewPerson_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSAddNewPerson.Click
        AddNewPerson.MdiParent = Me
        AddNewPerson.Show()
    End Sub

    Private Sub TSMAddNewPerson_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMAddNewPerson.Click
        AddNewPerson.MdiParent = Me
        AddNewPerson.Show()
    End Sub

    Private Sub TSMTitleMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMTitleMaster.Click
        NameTitleMaster.MdiParent = Me
        NameTitleMaster.Show()
    End Sub

    Private Sub TSMPersonCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMPersonCategory.Click
        MoreMaster.MdiParent = Me
        MoreMaster.Show()
        ' The tab and caption are set after Show, on the same default instance, so a MoreMaster
        ' that was already open is also switched to the group page.
        MoreMaster.TabControl1.SelectedTab = MoreMaster.TabPage_GroupMaster
        MoreMaster.Text = "Donator Group MASTER"
    End Sub

    Private Sub TSMemberWiseReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMemberWiseReport.Click
        MembershipwiseReport.MdiParent = Me
        MembershipwiseReport.Show()
    End Sub

    Private Sub TSSmsService_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSSmsService.Click
        SMSMessanger1.MdiParent = Me
        SMSMessanger1.Show()
    End Sub

    Private Sub TSMSMSMessanger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMSMSMessanger.Click
        SMSMessanger1.MdiParent = Me
        SMSMessanger1.Show()
    End Sub

    Private Sub TSMEmailMessanger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMEmailMessanger.Click
        ' Shown as a top-level window, not an MDI child, which is why logout closes it separately.
        EmailMessanger.Show()
    End Sub

    Private Sub TSEmailMessanger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSEmailMessanger.Click
        EmailMessanger.Show()
    End Sub

    Private Sub TSMSearchRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMSearchRecord.Click
        SearchRecord.MdiParent = Me
        SearchRecord.Show()
    End Sub

    Private Sub TSSearchRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSSearchRecord.Click
        SearchRecord.MdiParent = Me
        SearchRecord.Show()
    End Sub

    Private Sub TSMUpdateRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMUpdateRecord.Click
        UpdateMemberDetail.MdiParent = Me
        UpdateMemberDetail.Show()
    End Sub

    Private Sub TSMProxySetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMProxySetting.Click
        ' Same dispose-then-show order as the default settings dialog, so the proxy dialog always
        ' opens as a new instance.
        ProxySetting.Dispose()
        ProxySetting.ShowDialog()
    End Sub

    Private Sub MDIEmailSmsSystem_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Runs on Shown, not Load, so the update check for "ESAS" starts only after the main
        ' window is on screen.
        SoftwareUpdateDetail("ESAS")
    End Sub

    Private Sub TSMIEmailSenderMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIEmailSenderMaster.Click
        EmailSenderMaster.MdiParent = Me
        EmailSenderMaster.Show()
    End Sub
End Class
