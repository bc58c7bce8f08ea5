<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDIEmailSmsSystem
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIEmailSmsSystem))
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSUserName = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSDateTime = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.TSMRecordEntry = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMAddNewPerson = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMUpdateRecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMSearchRecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMemberWiseReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMDefaultSoftwareSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMDataBaseSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMBackUp = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMEmailMessanger = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMSMSMessanger = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMProxySetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMMasterSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMPersonCategory = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMTitleMaster = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMIEmailSenderMaster = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMAccount = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMLogin = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMLogout = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMChangePassword = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutTSM = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.TSAddNewPerson = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSDataBaseSetting = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBackup = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSSmsService = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSEmailMessanger = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSSearchRecord = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSLogin = New System.Windows.Forms.ToolStripButton()
        Me.TSExit = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip
        '
        Me.StatusStrip.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel, Me.TSUserName, Me.ToolStripStatusLabel2, Me.TSDateTime, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 540)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(796, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(75, 17)
        Me.ToolStripStatusLabel.Text = "User Name : "
        '
        'TSUserName
        '
        Me.TSUserName.AutoSize = False
        Me.TSUserName.ForeColor = System.Drawing.Color.Blue
        Me.TSUserName.Name = "TSUserName"
        Me.TSUserName.Size = New System.Drawing.Size(250, 17)
        Me.TSUserName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel2.Text = "Date Time:"
        '
        'TSDateTime
        '
        Me.TSDateTime.AutoSize = False
        Me.TSDateTime.ForeColor = System.Drawing.Color.Blue
        Me.TSDateTime.Name = "TSDateTime"
        Me.TSDateTime.Size = New System.Drawing.Size(200, 17)
        Me.TSDateTime.Text = "Date Time"
        Me.TSDateTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(134, 17)
        Me.ToolStripStatusLabel3.Text = "Software Developed by:"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(148, 15)
        Me.ToolStripStatusLabel4.Text = "Example Software Team"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'MenuStrip
        '
        Me.MenuStrip.BackgroundImage = My.Resources.Resources.MenuTop
        Me.MenuStrip.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMRecordEntry, Me.TSMReport, Me.ToolsMenu, Me.TSMMasterSetting, Me.TSMAccount, Me.TSMExit, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(796, 26)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'TSMRecordEntry
        '
        Me.TSMRecordEntry.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMAddNewPerson, Me.TSMUpdateRecord, Me.TSMSearchRecord})
        Me.TSMRecordEntry.Name = "TSMRecordEntry"
        Me.TSMRecordEntry.Size = New System.Drawing.Size(130, 22)
        Me.TSMRecordEntry.Text = "&New Record Entry"
        '
        'TSMAddNewPerson
        '
        Me.TSMAddNewPerson.Enabled = False
        Me.TSMAddNewPerson.Name = "TSMAddNewPerson"
        Me.TSMAddNewPerson.Size = New System.Drawing.Size(217, 22)
        Me.TSMAddNewPerson.Text = "Add New Member"
        '
        'TSMUpdateRecord
        '
        Me.TSMUpdateRecord.Enabled = False
        Me.TSMUpdateRecord.Name = "TSMUpdateRecord"
        Me.TSMUpdateRecord.Size = New System.Drawing.Size(217, 22)
        Me.TSMUpdateRecord.Text = "Update Member Detail"
        '
        'TSMSearchRecord
        '
        Me.TSMSearchRecord.Image = My.Resources.Resources.preview
        Me.TSMSearchRecord.Name = "TSMSearchRecord"
        Me.TSMSearchRecord.Size = New System.Drawing.Size(217, 22)
        Me.TSMSearchRecord.Text = "Search Record"
        '
        'TSMReport
        '
        Me.TSMReport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMemberWiseReport})
        Me.TSMReport.Name = "TSMReport"
        Me.TSMReport.Size = New System.Drawing.Size(62, 22)
        Me.TSMReport.Text = "&Report"
        '
        'TSMemberWiseReport
        '
        Me.TSMemberWiseReport.Name = "TSMemberWiseReport"
        Me.TSMemberWiseReport.Size = New System.Drawing.Size(229, 22)
        Me.TSMemberWiseReport.Text = "Membershipwise Report"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMDefaultSoftwareSetting, Me.TSMDataBaseSetting, Me.TSMBackUp, Me.TSMEmailMessanger, Me.TSMSMSMessanger, Me.TSMProxySetting})
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(52, 22)
        Me.ToolsMenu.Text = "&Tools"
        '
        'TSMDefaultSoftwareSetting
        '
        Me.TSMDefaultSoftwareSetting.Enabled = False
        Me.TSMDefaultSoftwareSetting.Name = "TSMDefaultSoftwareSetting"
        Me.TSMDefaultSoftwareSetting.Size = New System.Drawing.Size(226, 22)
        Me.TSMDefaultSoftwareSetting.Text = "Default Software Setting"
        '
        'TSMDataBaseSetting
        '
        Me.TSMDataBaseSetting.Enabled = False
        Me.TSMDataBaseSetting.Name = "TSMDataBaseSetting"
        Me.TSMDataBaseSetting.Size = New System.Drawing.Size(226, 22)
        Me.TSMDataBaseSetting.Text = "Data Base Setting"
        '
        'TSMBackUp
        '
        Me.TSMBackUp.Enabled = False
        Me.TSMBackUp.Name = "TSMBackUp"
        Me.TSMBackUp.Size = New System.Drawing.Size(226, 22)
        Me.TSMBackUp.Text = "Backup"
        '
        'TSMEmailMessanger
        '
        Me.TSMEmailMessanger.Enabled = False
        Me.TSMEmailMessanger.Name = "TSMEmailMessanger"
        Me.TSMEmailMessanger.Size = New System.Drawing.Size(226, 22)
        Me.TSMEmailMessanger.Text = "Email Messanger"
        '
        'TSMSMSMessanger
        '
        Me.TSMSMSMessanger.Enabled = False
        Me.TSMSMSMessanger.Name = "TSMSMSMessanger"
        Me.TSMSMSMessanger.Size = New System.Drawing.Size(226, 22)
        Me.TSMSMSMessanger.Text = "SMS Messanger"
        '
        'TSMProxySetting
        '
        Me.TSMProxySetting.Enabled = False
        Me.TSMProxySetting.Name = "TSMProxySetting"
        Me.TSMProxySetting.Size = New System.Drawing.Size(226, 22)
        Me.TSMProxySetting.Text = "Proxy Server Setting"
        '
        'TSMMasterSetting
        '
        Me.TSMMasterSetting.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMPersonCategory, Me.TSMTitleMaster, Me.TSMIEmailSenderMaster})
        Me.TSMMasterSetting.Enabled = False
        Me.TSMMasterSetting.Name = "TSMMasterSetting"
        Me.TSMMasterSetting.Size = New System.Drawing.Size(109, 22)
        Me.TSMMasterSetting.Text = "&Master Setting"
        '
        'TSMPersonCategory
        '
        Me.TSMPersonCategory.Name = "TSMPersonCategory"
        Me.TSMPersonCategory.Size = New System.Drawing.Size(203, 22)
        Me.TSMPersonCategory.Text = "Member Category"
        '
        'TSMTitleMaster
        '
        Me.TSMTitleMaster.Name = "TSMTitleMaster"
        Me.TSMTitleMaster.Size = New System.Drawing.Size(203, 22)
        Me.TSMTitleMaster.Text = "Title Master"
        '
        'TSMIEmailSenderMaster
        '
        Me.TSMIEmailSenderMaster.Name = "TSMIEmailSenderMaster"
        Me.TSMIEmailSenderMaster.Size = New System.Drawing.Size(203, 22)
        Me.TSMIEmailSenderMaster.Text = "Email Sender Master"
        '
        'TSMAccount
        '
        Me.TSMAccount.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMLogin, Me.TSMLogout, Me.TSMChangePassword})
        Me.TSMAccount.Name = "TSMAccount"
        Me.TSMAccount.Size = New System.Drawing.Size(101, 22)
        Me.TSMAccount.Text = "&User Account"
        '
        'TSMLogin
        '
        Me.TSMLogin.Name = "TSMLogin"
        Me.TSMLogin.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.TSMLogin.Size = New System.Drawing.Size(184, 22)
        Me.TSMLogin.Text = "Login"
        '
        'TSMLogout
        '
        Me.TSMLogout.Enabled = False
        Me.TSMLogout.Name = "TSMLogout"
        Me.TSMLogout.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.TSMLogout.Size = New System.Drawing.Size(184, 22)
        Me.TSMLogout.Text = "Logout"
        '
        'TSMChangePassword
        '
        Me.TSMChangePassword.Enabled = False
        Me.TSMChangePassword.Name = "TSMChangePassword"
        Me.TSMChangePassword.Size = New System.Drawing.Size(184, 22)
        Me.TSMChangePassword.Text = "Change Password"
        '
        'TSMExit
        '
        Me.TSMExit.Name = "TSMExit"
        Me.TSMExit.Size = New System.Drawing.Size(43, 22)
        Me.TSMExit.Text = "E&xit"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutTSM})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(49, 22)
        Me.HelpMenu.Text = "&Help"
        '
        'AboutTSM
        '
        Me.AboutTSM.Name = "AboutTSM"
        Me.AboutTSM.Size = New System.Drawing.Size(129, 22)
        Me.AboutTSM.Text = "&About ..."
        '
        'ToolStrip
        '
        Me.ToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSAddNewPerson, Me.ToolStripSeparator3, Me.TSDataBaseSetting, Me.ToolStripSeparator1, Me.TSBackup, Me.ToolStripSeparator4, Me.TSSmsService, Me.ToolStripSeparator2, Me.TSEmailMessanger, Me.ToolStripSeparator5, Me.TSSearchRecord, Me.ToolStripSeparator6, Me.TSLogin, Me.TSExit})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 26)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(796, 39)
        Me.ToolStrip.TabIndex = 11
        Me.ToolStrip.Text = "ToolStrip"
        '
        'TSAddNewPerson
        '
        Me.TSAddNewPerson.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSAddNewPerson.Enabled = False
        Me.TSAddNewPerson.Image = CType(resources.GetObject("TSAddNewPerson.Image"), System.Drawing.Image)
        Me.TSAddNewPerson.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSAddNewPerson.ImageTransparentColor = System.Drawing.Color.Black
        Me.TSAddNewPerson.Name = "TSAddNewPerson"
        Me.TSAddNewPerson.Size = New System.Drawing.Size(36, 36)
        Me.TSAddNewPerson.ToolTipText = "New Person"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 39)
        '
        'TSDataBaseSetting
        '
        Me.TSDataBaseSetting.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSDataBaseSetting.Enabled = False
        Me.TSDataBaseSetting.Image = CType(resources.GetObject("TSDataBaseSetting.Image"), System.Drawing.Image)
        Me.TSDataBaseSetting.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSDataBaseSetting.ImageTransparentColor = System.Drawing.Color.Black
        Me.TSDataBaseSetting.Name = "TSDataBaseSetting"
        Me.TSDataBaseSetting.Size = New System.Drawing.Size(23, 36)
        Me.TSDataBaseSetting.ToolTipText = "Data Base Setting"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'TSBackup
        '
        Me.TSBackup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBackup.Enabled = False
        Me.TSBackup.Image = My.Resources.Resources.download_database
        Me.TSBackup.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSBackup.ImageTransparentColor = System.Drawing.Color.Black
        Me.TSBackup.Name = "TSBackup"
        Me.TSBackup.Size = New System.Drawing.Size(36, 36)
        Me.TSBackup.ToolTipText = "Data Base Backup"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 39)
        '
        'TSSmsService
        '
        Me.TSSmsService.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSSmsService.Enabled = False
        Me.TSSmsService.Image = My.Resources.Resources.SmsService
        Me.TSSmsService.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSSmsService.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSSmsService.Name = "TSSmsService"
        Me.TSSmsService.Size = New System.Drawing.Size(36, 36)
        Me.TSSmsService.Text = "SMS Messanger"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'TSEmailMessanger
        '
        Me.TSEmailMessanger.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSEmailMessanger.Enabled = False
        Me.TSEmailMessanger.Image = My.Resources.Resources.Mail
        Me.TSEmailMessanger.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSEmailMessanger.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSEmailMessanger.Name = "TSEmailMessanger"
        Me.TSEmailMessanger.Size = New System.Drawing.Size(36, 36)
        Me.TSEmailMessanger.Text = "Email Messanger"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 39)
        '
        'TSSearchRecord
        '
        Me.TSSearchRecord.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSSearchRecord.Image = My.Resources.Resources.preview
        Me.TSSearchRecord.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSSearchRecord.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSSearchRecord.Name = "TSSearchRecord"
        Me.TSSearchRecord.Size = New System.Drawing.Size(36, 36)
        Me.TSSearchRecord.Text = "ToolStripButton1"
        Me.TSSearchRecord.ToolTipText = "Search Records"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 39)
        '
        'TSLogin
        '
        Me.TSLogin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSLogin.Image = My.Resources.Resources.Login
        Me.TSLogin.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSLogin.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSLogin.Name = "TSLogin"
        Me.TSLogin.Size = New System.Drawing.Size(26, 36)
        Me.TSLogin.ToolTipText = "Login"
        '
        'TSExit
        '
        Me.TSExit.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSExit.Image = My.Resources.Resources.Close
        Me.TSExit.ImageTransparentColor = System.Drawing.Color.Black
        Me.TSExit.Name = "TSExit"
        Me.TSExit.Size = New System.Drawing.Size(45, 36)
        Me.TSExit.Text = "Exit"
        Me.TSExit.ToolTipText = "Close Software"
        '
        'MDIEmailSmsSystem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.ESAS
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(796, 562)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MDIEmailSmsSystem"
        Me.Text = "Email & SMS Alert System"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutTSM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMRecordEntry As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMAccount As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMDefaultSoftwareSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMLogin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMLogout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMChangePassword As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSUserName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSDateTime As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TSMDataBaseSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMBackUp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents TSAddNewPerson As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSDataBaseSetting As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSBackup As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSLogin As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSMAddNewPerson As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMMasterSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMPersonCategory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMTitleMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMemberWiseReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMEmailMessanger As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMSMSMessanger As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSSmsService As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSEmailMessanger As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMSearchRecord As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSSearchRecord As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMUpdateRecord As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMProxySetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMIEmailSenderMaster As System.Windows.Forms.ToolStripMenuItem
End Class
